' Receives attendance records from a device that reports a temperature and stores them as raw
' punches. SaveAttUltra800 takes one record as JSON and converts its epoch-millisecond time and
' its temperature. It finds the machine by its device key and the employee by card number, then
' writes to MachineRawPunch and MachineRawPunchAll on an Access or SQL Server database, chosen by
' servername. After a stored punch it may start a parallel insert and send an SMS, then runs a
' display update on the form's UI thread through Invoke. RequestHelper and ResponseHelper wrap an
' HttpListener request and response, and AttLogData is the JSON shape of one record.
Imports System.IO.Ports
Imports System.Threading
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports System.IO
Imports System.Net
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports dralaVia.Common
Imports System.Runtime.CompilerServices

Partial Public Class XtraRealTimePunches
    Inherits DevExpress.XtraEditors.XtraForm

    '_______________________________________________THERMAL UNIT__________________________________________________________
#Region "Thermal Temp Machine Functions"

    ''' <summary>
    ''' Stores one punch from its JSON text and shows it on the form. It skips records with an empty
    ''' personId. Punches from cards with no employee row are displayed as "Not registered" but not
    ''' inserted. Database errors other than a duplicate first insert are rethrown to the caller
    ''' after the connection is closed.
    ''' </summary>
    Public Sub SaveAttUltra800(ByVal attstr As String)
        Dim sql As String = ""
        Dim att As AttLogData = New AttLogData()
        att = JsonConvert.DeserializeObject(Of AttLogData)(attstr)
        Dim microsec As Double = Double.Parse(att.time)
        ' The time field holds milliseconds since the Unix epoch and is added to the epoch to get
        ' a DateTime.
        Dim timeSpanValue = TimeSpan.FromMilliseconds(microsec)
        Dim timeInMilliseconds = New DateTime(1970, 1, 1).Add(timeSpanValue)
        ' Shifts the time forward by 330 minutes and zeroes the seconds. For example, 90000 ms is
        ' 00:01:30 after the epoch, which becomes 05:31:30 and is written as 05:31:00.
        Dim CurrentDate As String = timeInMilliseconds.AddMinutes(330).ToString("yyyy-MM-dd HH:mm:00")
        Dim image As Byte() = Nothing
        Dim Ftemperature As String = ""
        Dim Ctemperature As String = ""
        Try
            ' A Celsius reading of 36.6 gives 36.6*9/5+32 = 97.88 F, and 98.6 F gives
            ' (98.6-32)*5/9 = 37 C. An unknown unit leaves both strings empty. A null unit or a
            ' non-numeric temperature throws into the empty Catch, so one value may already be set
            ' and the other empty.
            If att.tempUnit.Trim = "celsius" Then
                Ctemperature = att.temperature
                Ftemperature = Math.Round(CDbl(att.temperature) * 9 / 5 + 32, 2)
            ElseIf att.tempUnit.Trim = "fahrenheit" Then
                Ftemperature = att.temperature
                Ctemperature = Math.Round((CDbl(att.temperature) - 32) * 5 / 9, 2)
            Else
                Ftemperature = ""
                Ctemperature = ""
            End If
        Catch ex As Exception

        End Try

        Dim conn As SqlConnection
        Dim connA As OleDbConnection


        ' Only one of the two connections is created, and every later branch tests servername the
        ' same way, so each branch uses only the connection it created.
        If servername = "Access" Then
            connA = New OleDbConnection(ConnectionString)
        Else
            conn = New SqlConnection(ConnectionString)
        End If

        Dim EnrNo As String
        Dim VerifyMode As String
        Dim DeviceLogId As String
        Dim CardNo As String
        Dim LocationCode As String
        Dim MachineNumber As String
        Dim inout As String
        Dim LEDIP As String
        Dim paycode As String
        Dim name As String
        Dim EmployeeGroupId As Integer

        EnrNo = att.personId
        ' An empty personId has no card to match, so nothing is stored or displayed.
        If EnrNo = "" Then
            Return
        End If
        VerifyMode = ""
        If VerifyMode = "0" Then
            VerifyMode = "PIN"
        ElseIf VerifyMode = "1" Then
            VerifyMode = "Fp"
        ElseIf VerifyMode = "2" Then
            VerifyMode = "Card"
        ElseIf VerifyMode = "3" Then
            VerifyMode = "PIN & PW"
        ElseIf VerifyMode = "4" Then
            VerifyMode = "PIN & FP"
        ElseIf VerifyMode = "5" Then
            VerifyMode = "FP & (PIN & PW)"
        ElseIf VerifyMode = "6" Then
            VerifyMode = "FP & Card"
        ElseIf VerifyMode = "7" Then
            VerifyMode = "(PIN & PW) & Card"
        ElseIf VerifyMode = "8" Then
            VerifyMode = "FP & PW & Card"
        ElseIf VerifyMode = "9" Then
            VerifyMode = "(PIN & PW) & FP"
        ElseIf VerifyMode = "101" Then
            VerifyMode = "Slave Device"
        ElseIf VerifyMode = "15" Then
            VerifyMode = "Face"
        End If

        LocationCode = ""

        DeviceLogId = ""
        If Not IsNumeric(DeviceLogId.Trim) Then
            DeviceLogId = "0"
        End If
        PunchTime = Convert.ToDateTime(CurrentDate.ToString)

        ' Numeric ids are padded to 12 digits to match PRESENTCARDNO, so "1234" becomes
        ' "000000001234". Other ids are used unchanged.
        If IsNumeric(EnrNo) Then
            CardNo = Convert.ToInt64(EnrNo).ToString("000000000000")
        Else
            CardNo = EnrNo
        End If
        MachineNumber = ""
        inout = ""
        LEDIP = ""
        Dim branchcode As String = ""
        Dim branch As String = ""
        sql = "SELECT ID_NO, IN_OUT, LEDIP from tblMachine where MAC_ADDRESS=@deviceKey"

        ' Joins the machine to its branch by name, so a machine whose branch has no tblbranch row
        ' is not found, and its number, direction and LED address stay empty.
        sql = "SELECT ID_NO, IN_OUT, branch, BRANCHCODE,LEDIP from tblMachine, tblbranch where MAC_ADDRESS=@deviceKey and tblMachine.branch=tblbranch.BRANCHNAME"

        Dim dsA As New DataSet
        If servername = "Access" Then
            adapA = New OleDbDataAdapter(sql, connA)
            adapA.SelectCommand.Parameters.AddWithValue("@deviceKey", If(att.deviceKey, ""))
            adapA.Fill(dsA)
        Else
            adap = New SqlDataAdapter(sql, conn)
            adap.SelectCommand.Parameters.AddWithValue("@deviceKey", If(att.deviceKey, ""))
            adap.Fill(dsA)
        End If

        If dsA.Tables(0).Rows.Count > 0 Then
            MachineNumber = dsA.Tables(0).Rows(0)("ID_NO").ToString.Trim
            inout = dsA.Tables(0).Rows(0)("IN_OUT").ToString.Trim
            LEDIP = dsA.Tables(0).Rows(0)("LEDIP").ToString.Trim
            branchcode = dsA.Tables(0).Rows(0)("BRANCHCODE").ToString.Trim
            branch = dsA.Tables(0).Rows(0)("branch").ToString.Trim
        End If

        ' Direction "B" is derived from the punches already stored for this card on the same day.
        ' This punch is not yet inserted, so an even count, zero included, gives "I" and an odd
        ' count gives "O". For example, three earlier punches make this one "O".
        If inout = "B" Then
            Dim dsAuto As New DataSet
            Dim sAuto As String
            If servername = "Access" Then
                ' Access and SQL Server need different date functions to compare only the date
                ' part of OFFICEPUNCH with the punch date.
                sAuto = "select count (CARDNO) from MachineRawPunch where CARDNO = @CardNo and FORMAT(OFFICEPUNCH, 'yyyy-MM-dd') = '" & Convert.ToDateTime(CurrentDate.ToString).ToString("yyyy-MM-dd") & "'"
                Dim adpAuto As New OleDbDataAdapter(sAuto, connA)
                adpAuto.SelectCommand.Parameters.AddWithValue("@CardNo", CardNo)
                adpAuto.Fill(dsAuto)
            Else
                sAuto = "select count (CARDNO) from MachineRawPunch where CARDNO = @CardNo and convert(varchar, OFFICEPUNCH, 23) = '" & Convert.ToDateTime(CurrentDate.ToString).ToString("yyyy-MM-dd") & "'"
                Dim adpAuto As New SqlDataAdapter(sAuto, conn)
                adpAuto.SelectCommand.Parameters.AddWithValue("@CardNo", CardNo)
                adpAuto.Fill(dsAuto)
            End If

            If dsAuto.Tables(0).Rows(0)(0) = 0 Then
                inout = "I"
            Else
                If dsAuto.Tables(0).Rows(0)(0) Mod 2 = 0 Then
                    inout = "I"
                Else
                    inout = "O"
                End If
            End If
        ElseIf inout = "D" Then
        End If

        ' The join drops employees whose EmployeeGroupId has no EmployeeGroup row, so such cards
        ' take the "Not registered" path.
        sql = "select * from tblemployee, EmployeeGroup where PRESENTCARDNO=@CardNo and EmployeeGroup.GroupId=TblEmployee.EmployeeGroupId"
        Dim ds As New DataSet
        If servername = "Access" Then
            adapA = New OleDbDataAdapter(sql, connA)
            adapA.SelectCommand.Parameters.AddWithValue("@CardNo", CardNo)
            adapA.Fill(ds)
        Else
            adap = New SqlDataAdapter(sql, conn)
            adap.SelectCommand.Parameters.AddWithValue("@CardNo", CardNo)
            adap.Fill(ds)
        End If
        name = ""
        paycode = ""
        If ds.Tables(0).Rows.Count > 0 Then
            name = ds.Tables(0).Rows(0)("EMPNAME").ToString.Trim
            paycode = ds.Tables(0).Rows(0)("Paycode").ToString.Trim
            EmployeeGroupId = ds.Tables(0).Rows(0)("Id")
            ' COMPANYCODE replaces the branch code read from the machine lookup.
            branchcode = ds.Tables(0).Rows(0)("COMPANYCODE").ToString.Trim

            ' OFFICEPUNCH carries seconds of zero, so two punches by one card in the same minute
            ' collide in this table. This is the duplicate case tolerated below.
            sql = "insert into MachineRawPunch ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[VerifyMode]) values(@CardNo,'" & Convert.ToDateTime(CurrentDate.ToString).ToString("yyyy-MM-dd HH:mm:ss") & "','" & "N" & "', '" & "N" & "','" & DeviceLogId & "','" & MachineNumber & "','" & inout & "','" & paycode & "','" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "','" & VerifyMode & "' ) "
            Dim sqlquery As String = ""
            ' With AllowSeconds set to "Y", MachineRawPunchAll keeps the real seconds of the
            ' punch. Otherwise it gets the same minute-rounded time as MachineRawPunch.
            If AllowSeconds = "Y" Then
                sqlquery = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[VerifyMode]) values(@CardNo,'" & timeInMilliseconds.AddMinutes(330).ToString("yyyy-MM-dd HH:mm:ss") & "','" & "N" & "', '" & "N" & "','" & DeviceLogId & "','" & MachineNumber & "','" & inout & "','" & paycode & "','" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "','" & VerifyMode & "' ) "
            Else
                sqlquery = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[VerifyMode]) values(@CardNo,'" & Convert.ToDateTime(CurrentDate.ToString).ToString("yyyy-MM-dd HH:mm:00") & "','" & "N" & "', '" & "N" & "','" & DeviceLogId & "','" & MachineNumber & "','" & inout & "','" & paycode & "','" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "','" & VerifyMode & "' ) "
            End If
            Try
                If servername = "Access" Then
                    If connA.State <> ConnectionState.Open Then connA.Open()

                    ' Each insert has its own handler. An error of the first, other than a
                    ' punch already stored for that minute, is passed on; errors of the second
                    ' are discarded.
                    Try

                        cmd1 = New OleDbCommand(sql, connA)
                        cmd1.Parameters.AddWithValue("@CardNo", CardNo)
                        cmd1.ExecuteNonQuery()
                    Catch ex As Exception
                        If Not ex.ToString.Contains("duplicate values") Then Throw
                    End Try
                    Try
                        cmd1 = New OleDbCommand(sqlquery, connA)
                        cmd1.Parameters.AddWithValue("@CardNo", CardNo)
                        cmd1.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try

                    If connA.State <> ConnectionState.Closed Then connA.Close()
                Else
                    If conn.State <> ConnectionState.Open Then conn.Open()

                    ' The SQL Server branch follows the same rule as the Access one, recognising a
                    ' duplicate by the primary-key violation text in the exception.
                    Try
                        cmd = New SqlCommand(sql, conn)
                        cmd.Parameters.AddWithValue("@CardNo", CardNo)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        If Not ex.ToString.Contains("Violation of PRIMARY KEY constraint") Then Throw
                    End Try

                    Try

                        cmd = New SqlCommand(sqlquery, conn)
                        cmd.Parameters.AddWithValue("@CardNo", CardNo)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try

                    If conn.State <> ConnectionState.Closed Then conn.Close()
                End If
                ' parallelInsert runs on its own thread, so this method does not wait for it, and
                ' errors raised there do not reach the Catch below.
                If IsParallel = "Y" Then
                    Dim regThread As New Thread(
                        Sub()
                            parallelInsert(EnrNo, paycode, Convert.ToDateTime(CurrentDate.ToString), inout, "N", name, MachineNumber, "")

                        End Sub)
                    regThread.Start()
                    regThread.IsBackground = True
                End If
                ' The SMS policy is loaded the first time it is needed, while g_SMSApplicable is
                ' still empty.
                If g_SMSApplicable = "" Then
                    Load_SMS_Policy()
                End If
                If g_SMSApplicable = "Y" Then
                    If g_isAllSMS = "Y" Then
                        Try

                            ' SMS is sent only to employees with a non-empty TELEPHONE1. Any
                            ' sending error is swallowed, so it cannot undo the stored punch.
                            If ds.Tables(0).Rows(0)("TELEPHONE1").ToString.Trim <> "" Then
                                Dim message As String = ""
                                Dim template As String = ""
                                ' Device-wise mode picks the In or Out text and template by
                                ' direction. For any other direction both stay empty, so the
                                ' message holds only the name.
                                If g_DeviceWiseInOut = "Y" Then
                                    If inout = "I" Then
                                        message = g_InContent1 & " " & Convert.ToDateTime(CurrentDate.ToString).ToString("yyyy-MM-dd HH:mm") & " " & g_InContent2
                                        template = InTemplate
                                    ElseIf inout = "O" Then
                                        message = g_OutContent1 & " " & Convert.ToDateTime(CurrentDate.ToString).ToString("yyyy-MM-dd HH:mm") & " " & g_OutContent2
                                        template = OutTemplate
                                    End If
                                Else
                                    message = g_AllContent1 & " " & Convert.ToDateTime(CurrentDate.ToString).ToString("yyyy-MM-dd HH:mm") & " " & g_AllContent2
                                    template = AllTemplate
                                End If
                                ' The employee name is put in front, giving "name content1
                                ' yyyy-MM-dd HH:mm content2".
                                message = name & " " & message
                                Cn.sendSMS(ds.Tables(0).Rows(0)("TELEPHONE1").ToString.Trim, message, template)
                            End If

                        Catch ex As Exception

                        End Try
                    End If
                End If
            Catch ex As Exception
                ' Closes whichever connection was opened before rethrowing, so a failed insert
                ' does not leave it open.
                If servername = "Access" Then
                    If connA.State <> ConnectionState.Closed Then connA.Close()
                Else
                    If conn.State <> ConnectionState.Closed Then conn.Close()
                End If
                Throw
            End Try
            ' Invoke runs SetText on the form's UI thread and blocks until it finishes. That lets
            ' this method be called from a listener thread.
            Dim setTextDelegate As New invokeDelegate(
                Sub()
                    SetText(CardNo, paycode, name, VerifyMode, Convert.ToDateTime(CurrentDate.ToString), machine, MachineNumber, LEDIP, EmployeeGroupId)
                End Sub)
            Me.Invoke(setTextDelegate)
        Else
            Dim SetText1 As New invokeDelegate(
                Sub()
                    SetText(CardNo, "", "Not registered", VerifyMode, Convert.ToDateTime(CurrentDate.ToString), machine, MachineNumber, LEDIP, EmployeeGroupId)
                End Sub)
            Me.Invoke(SetText1)
        End If
    End Sub

    ''' <summary>
    ''' Wraps one HttpListenerRequest. DispatchResources reports its outcome as a status code
    ''' through the callback it is given.
    ''' </summary>
    Class RequestHelper
        Private request As HttpListenerRequest
        Private label As Label
        Private recordDataGrid As DataGridView
        Private personDataGrid As DataGridView


        Public Sub New(request As HttpListenerRequest)
            Me.request = request
        End Sub

        Public Function stringToTimeStr(time As String) As String
            ' Turns a 14-digit stamp into a dash, space and colon form. Each position counts the
            ' characters already inserted, so "12345678901234" becomes "1234-56-78 90:12:34".
            ' Strings of any other length are returned as they are.
            If time.Length = 14 Then
                time = time.Insert(4, "-")
                time = time.Insert(7, "-")
                time = time.Insert(10, " ")
                time = time.Insert(13, ":")
                time = time.Insert(16, ":")
            End If
            Return time
        End Function


        ''' <summary>
        ''' Reads the body and, for "realtime_glog" requests, parses a MonitoringLogs record and
        ''' formats its time. Any exception invokes the callback with 405 and returns. Otherwise the
        ''' callback gets 404.
        ''' </summary>
        Public Sub DispatchResources(ByVal action As ExecutingDispatch)
            Dim path As String = request.RawUrl
            Dim sql As String
            Dim adap As SqlDataAdapter
            Dim adapA As OleDbDataAdapter
            Dim conn As SqlConnection
            Dim connA As OleDbConnection
            Dim cmd As SqlCommand = New SqlCommand
            Dim cmdA As OleDbCommand = New OleDbCommand
            Dim Cn As Common = New Common

            If servername = "Access" Then
                connA = New OleDbConnection(ConnectionString)
            Else
                conn = New SqlConnection(ConnectionString)
            End If
            Try
                Dim sn As String = request.Headers.Get("dev_id")
                Dim reader As StreamReader = New StreamReader(request.InputStream)
                Dim requestBody As String = reader.ReadToEnd()
                Dim EnrollNumber As String = ""
                Dim VerifyMode As Integer = 0
                Dim InOutMode As Integer = 0
                Dim WorkCode As Integer = 0
                Dim GPRS_Applicable As Boolean = False
                Dim getNextAttLog As Boolean = True
                ' A request without a request_code header gets Nothing here, so Contains throws
                ' and the request is answered with 405.
                If request.Headers.Get("request_code").Contains("realtime_glog") Then
                    Dim obj As MonitoringLogs = JsonConvert.DeserializeObject(Of MonitoringLogs)(requestBody)

                    Dim punchTime As String = stringToTimeStr(obj.time)

                End If
            Catch
                action.Invoke(405)
                Return
            End Try
            action.Invoke(404)
        End Sub
        Public Delegate Sub ExecutingDispatch(ByVal state As Integer)
        Public Delegate Sub invokeDelegate1()
    End Class

    ''' <summary>
    ''' Wraps one HttpListenerResponse and keeps its output stream so the writer below can close it.
    ''' </summary>
    Class ResponseHelper
        Private response As HttpListenerResponse
        Private OutputStream As Stream
        Public Property _OutputStream As Stream
            Get
                Return OutputStream
            End Get
            Set(value As Stream)
                OutputStream = value
            End Set
        End Property
        Public Sub New(response As HttpListenerResponse)
            Me.response = response
            OutputStream = response.OutputStream
        End Sub

        ''' <summary>
        ''' Sends status 200 with fixed response_code and trans_id headers, whatever state it
        ''' receives. Disposing the StreamWriter also closes the output stream, which completes the
        ''' response.
        ''' </summary>
        Public Sub WriteToClient(state As Integer)
            response.StatusCode = 200
            Try
                Using output = New StreamWriter(OutputStream)
                    response.Headers("response_code") = "OK"
                    response.Headers("trans_id") = "100"
                End Using
            Catch ex As Exception
                ' Failures are shown in a message box instead of being passed to the caller.
                MessageBox.Show(ex.Message)
            End Try
        End Sub


    End Class
    ''' <summary>
    ''' Fields are filled by Json.NET by name from the device's JSON. SaveAttUltra800 reads time,
    ''' personId, deviceKey, temperature and tempUnit.
    ''' </summary>
    Public Class AttLogData
        Public time As String
        Public aliveType As String
        Public data As String
        Public deviceKey As String
        Public idcardNum As String
        Public identifyType As String
        Public ip As String
        Public model As String
        Public passTimeType As String
        Public path As String
        Public permissionTimeType As String
        Public personId As String
        Public recModeType As String
        Public recType As Integer
        Public standard As Object
        ''' <summary>
        ''' These two start as empty strings, so a payload that omits them leads the unit check to
        ''' the branch that clears both temperatures.
        ''' </summary>
        Public temperature As String = ""
        Public tempUnit As String = ""
        Public temperatureState As String
        Public type As String
        Public base64 As String


    End Class


    Public Delegate Sub ExecutingDispatch(ByVal state As Integer)
    ''' <summary>
    ''' Matches the parameters of SetText, which shows a punch on the form.
    ''' </summary>
    Public Delegate Sub SetTextCallback(ByVal EnrNum As String, Paycode As String, name As String, verifymode As String, PunchDate As DateTime, machine As String, deviceId As String, LEDIP As String, EId As Integer)
    Public Delegate Sub delegateAddEvent(ByVal msg As String)

    Public Enum enumGLogDoorMode As Integer
        LOG_CLOSE_DOOR = 1
        LOG_OPEN_HAND = 2
        LOG_PROG_OPEN = 3
        LOG_PROG_CLOSE = 4
        LOG_OPEN_IREGAL = 5
        LOG_CLOSE_IREGAL = 6
        LOG_OPEN_COVER = 7
        LOG_CLOSE_COVER = 8
        LOG_OPEN_DOOR = 9
        LOG_OPEN_DOOR_THREAT = 10
    End Enum

    Public Enum enumGLogIOMode As Integer
        LOG_IOMODE_IO = 0
        LOG_IOMODE_IN1 = 1
        LOG_IOMODE_OUT1 = 2
        LOG_IOMODE_IN2 = 3
        LOG_IOMODE_OUT2 = 4
        LOG_IOMODE_IN3 = 5
        LOG_IOMODE_OUT3 = 6
        LOG_IOMODE_IN4 = 7
        LOG_IOMODE_OUT4 = 8
    End Enum

    ''' <summary>
    ''' The numbering jumps from 9 to 20 for the face-based modes.
    ''' </summary>
    Public Enum enumGLogVerifyMode As Integer
        LOG_FPVERIFY = 1
        LOG_PASSVERIFY = 2
        LOG_CARDVERIFY = 3
        LOG_FPPASS_VERIFY = 4
        LOG_FPCARD_VERIFY = 5
        LOG_PASSFP_VERIFY = 6
        LOG_CARDFP_VERIFY = 7
        LOG_JOB_NO_VERIFY = 8
        LOG_CARDPASS_VERIFY = 9
        LOG_FACEVERIFY = 20
        LOG_FACECARDVERIFY = 21
        LOG_FACEPASSVERIFY = 22
        LOG_CARDFACEVERIFY = 23
        LOG_PASSFACEVERIFY = 24
    End Enum

    Public Enum enumVerifyKind As Integer
        VK_NONE = 0
        VK_FP = 1
        VK_PASS = 2
        VK_CARD = 3
        VK_FACE = 4
        VK_VEIN = 5
        VK_IRIS = 6
    End Enum

    ''' <summary>
    ''' Parameterless delegate that wraps the lambdas passed to Me.Invoke.
    ''' </summary>
    Public Delegate Sub invokeDelegate()
#End Region


End Class
