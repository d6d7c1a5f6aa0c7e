' Records real-time punches, admin events, alarms and keep-alives that biometric terminals report
' through callbacks, and starts the network listeners that feed them. OnTimeLog does the main
' work: it builds a log line, looks up the terminal by serial number and the employee by padded
' card number, writes the punch to MachineRawPunch and MachineRawPunchAll, and may start
' processing, send an SMS and add a grid row. Each database step picks OleDb or SqlClient from
' Common.servername and works on a connection created for that call. UI updates go back through
' Invoke or BeginInvoke, because the callbacks reach the form through delegates rather than its
' own message loop.
Imports System.Threading
Imports System.Data.SqlClient
Imports dralaVia.HSeriesSampleCSharp
Imports Riss.Devices
Imports Newtonsoft.Json
Imports System.Net.Http
Imports AlraTo.UMXClient
Imports System.Net
Imports System.Data.OleDb
Imports System.Management
Imports DevExpress.XtraEditors


Partial Public Class XtraRealTimePunches
    Inherits DevExpress.XtraEditors.XtraForm



#Region "Callback events"
    ''' <summary>
    ''' Returns False only when building the log text fails or the MachineRawPunch insert fails with
    ''' an error other than a duplicate. Lookup, grid and SMS errors are caught inside and still
    ''' lead to True.
    ''' </summary>
    Public Function OnTimeLog(terminalType As String, terminalID As Integer, ByVal serialNumber As String, ByVal transactionID As Integer,
                             ByVal logTime As DateTime, ByVal userID As Long, ByVal doorID As Integer, ByVal attendanceStatus As String,
                             ByVal logVerifyMode As String, ByVal jobCode As Integer, ByVal antipass As String, ByVal photo As Byte(),
                             body_temperature_100 As Integer, ByVal mood As Integer) As Boolean
        ' Holds the human-readable summary passed to OnAddEvent at the end. Every callback in this
        ' region builds it with the same "[type:id SN=serial] Kind(txn) " prefix.
        Dim strAllArg As String
        Dim mConnection As OleDb.OleDbConnection
        Dim mconSQL As SqlConnection
        ' Only one of the two connections is created, so every later database step repeats the
        ' same servername test to pick the matching object.
        If Common.servername = "Access" Then
            mConnection = New OleDb.OleDbConnection(Common.ConnectionString)
        Else
            mconSQL = New SqlConnection(Common.ConnectionString)
        End If

        Try
            strAllArg = "[" + terminalType + ":"
            strAllArg += terminalID.ToString()
            strAllArg += " SN=" + serialNumber + "] "
            strAllArg += "TimeLog"
            strAllArg += "(" + transactionID.ToString() + ") "
            strAllArg += logTime.ToString() + ", "
            strAllArg += "UserID=" + String.Format("{0}, ", userID)

            ' The value comes in hundredths of a degree. For 3675, Int(3675/100)=36 and Int((3675
            ' Mod 100)/10)=Int(7.5)=7, giving "36.7'C", so the second decimal is dropped and not
            ' rounded. A zero or negative value leaves the temperature out.
            If body_temperature_100 > 0 Then
                strAllArg += "BodyTemperature=" + (Int(body_temperature_100 / 100)).ToString() + "." + (Int((body_temperature_100 Mod 100) / 10)).ToString() + "'C, "
            End If

            ' Only 1 to 3 get a label. Other positive values print the number alone, and zero or
            ' less omits the mood.
            If mood > 0 Then
                strAllArg += "Mood=" + Convert.ToString(mood)

                If mood = 1 Then
                    strAllArg += "(SAD)"
                ElseIf mood = 2 Then
                    strAllArg += "(NORMAL)"
                ElseIf mood = 3 Then
                    strAllArg += "(HAPPY)"
                End If

                strAllArg += ", "
            End If

            strAllArg += "Door=" + doorID.ToString() + ", "
            strAllArg += "AttendStat=" + attendanceStatus + ", "
            strAllArg += "VMode=" + logVerifyMode + ", "
            strAllArg += "JobCode=" + jobCode.ToString() + ", "
            strAllArg += "Antipass=" + antipass + ", "

            ' Only the photo's size is logged. The bytes themselves are not stored here.
            If photo Is Nothing Then
                strAllArg += "Photo=No"
            Else
                strAllArg += "Photo=Yes "
                strAllArg += "(" + Convert.ToString(photo.Length) + "bytes)"
            End If


            Try
                ' PunchTime and machine are form-level fields, so each punch overwrites the values
                ' the last one left.
                PunchTime = Convert.ToDateTime(logTime.ToString())

                Dim enrollNumber As String
                ' userID is a Long, so this branch is taken and the number is zero-padded to 12
                ' digits, for example 1234 becomes "000000001234". The same string is the card
                ' number used in both the count query and the employee lookup.
                If IsNumeric(userID) Then
                    enrollNumber = Convert.ToInt64(userID).ToString("000000000000")
                Else
                    enrollNumber = userID.ToString()
                End If

                Dim perMachineID As String = ""
                Dim InOut As String = ""
                Dim LedIP As String = ""
                Dim strCompany As String = ""
                Dim strbranch As String = ""
                Dim strCatagory As String = ""
                Dim CompanyCode As String = ""


                Dim SMachineNumber As String = ""
                machine = serialNumber.ToString()
                ' The terminal is matched by its serial number against MAC_ADDRESS and joined to
                ' its branch by name. Only the first matching row is read.
                Dim str As String = "SELECT ID_NO, IN_OUT, branch, BRANCHCODE,LEDIP from tblMachine, tblbranch where MAC_ADDRESS=@mac and tblMachine.branch=tblbranch.BRANCHNAME"


                Dim ds As New DataSet
                ' Fill opens and closes the connection itself when it is closed, so no explicit
                ' Open is needed before the lookups.
                If Common.servername = "Access" Then
                    adapA = New OleDbDataAdapter(str, mConnection)
                    adapA.SelectCommand.Parameters.AddWithValue("@mac", machine)
                    adapA.Fill(ds)
                Else
                    adap = New SqlDataAdapter(str, mconSQL)
                    adap.SelectCommand.Parameters.AddWithValue("@mac", machine)
                    adap.Fill(ds)
                End If
                ' If no terminal row matches, perMachineID and InOut stay empty. The punch is
                ' still stored, with an empty MC_NO and INOUT.
                If ds.Tables(0).Rows.Count > 0 Then
                    perMachineID = ds.Tables(0).Rows(0)("ID_NO").ToString().Trim()
                    InOut = ds.Tables(0).Rows(0)("IN_OUT").ToString().Trim()
                    LedIP = ds.Tables(0).Rows(0)("LEDIP").ToString().Trim()
                    CompanyCode = ds.Tables(0).Rows(0)("BRANCHCODE").ToString().Trim()
                    strbranch = ds.Tables(0).Rows(0)("branch").ToString().Trim()
                End If

                ' "B" terminals take the direction from how many punches this card already has
                ' that day. With 0 or 2 stored punches the new one is "I", and with 1 or 3 it is
                ' "O", so punches alternate in and out.
                If InOut = "B" Then
                    ' Fetch total Count

                    Dim dsC As New DataSet
                    If Common.servername = "Access" Then
                        ' Access compares the day through FORMAT and SQL Server through convert
                        ' style 23. Both produce yyyy-MM-dd text, matching the @punchDay string.
                        Dim str11 As String = "select count (CARDNO) from MachineRawPunch where CARDNO = @cardNo and FORMAT(OFFICEPUNCH, 'yyyy-MM-dd') = @punchDay"
                        Dim adapCount As New OleDbDataAdapter(str11, mConnection)
                        adapCount.SelectCommand.Parameters.AddWithValue("@cardNo", enrollNumber)
                        adapCount.SelectCommand.Parameters.AddWithValue("@punchDay", Convert.ToDateTime(logTime.ToString()).ToString("yyyy-MM-dd"))
                        adapCount.Fill(dsC)
                    Else
                        Dim str11 As String = "select count (CARDNO) from MachineRawPunch where CARDNO = @cardNo and convert(varchar, OFFICEPUNCH, 23) = @punchDay"
                        Dim adapCount As New SqlDataAdapter(str11, mconSQL)
                        adapCount.SelectCommand.Parameters.AddWithValue("@cardNo", enrollNumber)
                        adapCount.SelectCommand.Parameters.AddWithValue("@punchDay", Convert.ToDateTime(logTime.ToString()).ToString("yyyy-MM-dd"))
                        adapCount.Fill(dsC)
                    End If


                    If dsC.Tables(0).Rows(0)(0) = 0 Then
                        InOut = "I"
                    Else
                        If dsC.Tables(0).Rows(0)(0) Mod 2 = 0 Then
                            InOut = "I"
                        Else
                            InOut = "O"
                        End If
                    End If
                Else
                    If InOut = "D" Then
                        If strCatagory = "0" Then
                            InOut = "I"
                        ElseIf strCatagory = "1" Then
                            InOut = "O"
                        End If
                    End If
                End If


                ' Matches PRESENTCARDNO against the padded card number. The join to EmployeeGroup
                ' means an employee without a matching group row is treated as unknown.
                str = "select * from tblemployee, EmployeeGroup where PRESENTCARDNO=@cardNo and EmployeeGroup.GroupId=TblEmployee.EmployeeGroupId"

                ds = New DataSet
                If Common.servername = "Access" Then
                    adapA = New OleDbDataAdapter(str, mConnection)
                    adapA.SelectCommand.Parameters.AddWithValue("@cardNo", enrollNumber)
                    adapA.Fill(ds)
                Else
                    adap = New SqlDataAdapter(str, mconSQL)
                    adap.SelectCommand.Parameters.AddWithValue("@cardNo", enrollNumber)
                    adap.Fill(ds)
                End If
                Dim Empname As String = ""
                Dim paycode As String = ""
                Dim DeptId As Integer = 0
                ' Without an employee row nothing is written, and only Empnotavailable runs on the
                ' UI thread.
                If ds.Tables(0).Rows.Count > 0 Then
                    Empname = ds.Tables(0).Rows(0)("EMPNAME").ToString().Trim()
                    paycode = ds.Tables(0).Rows(0)("Paycode").ToString().Trim()
                    DeptId = ds.Tables(0).Rows(0)("Id")
                    ' The employee's company code replaces the branch code read from the terminal
                    ' row.
                    CompanyCode = ds.Tables(0).Rows(0)("COMPANYCODE").ToString().Trim()

                    ' The array order must follow @p0..@p6 in the column list. P_DAY and ISMANUAL
                    ' are fixed to 'N' and ReasonCode to an empty string. OFFICEPUNCH is cut to
                    ' the minute, so 08:15:42 is stored as 08:15:00.
                    str = "insert into MachineRawPunch ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[VerifyMode]) values(@p0,@p1,'N', 'N','',@p2,@p3,@p4,@p5,@p6 ) "
                    Dim punchValues As Object() = {enrollNumber, Convert.ToDateTime(logTime.ToString()).ToString("yyyy-MM-dd HH:mm:00"), perMachineID, InOut, paycode, Now.ToString("yyyy-MM-dd HH:mm:ss"), logVerifyMode}
                    Dim query As String = ""
                    Dim queryValues As Object()
                    ' MachineRawPunchAll keeps the seconds only when AllowSeconds is "Y". For
                    ' 08:15:42 it then stores 08:15:42, and otherwise 08:15:00 like
                    ' MachineRawPunch.
                    If Common.AllowSeconds = "Y" Then
                        query = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[VerifyMode]) values(@p0,@p1,'N', 'N','',@p2,@p3,@p4,@p5,@p6 ) "
                        queryValues = {enrollNumber, Convert.ToDateTime(logTime.ToString()).ToString("yyyy-MM-dd HH:mm:ss"), perMachineID, InOut, paycode, Now.ToString("yyyy-MM-dd HH:mm:ss"), logVerifyMode}
                    Else
                        query = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[VerifyMode]) values(@p0,@p1,'N', 'N','',@p2,@p3,@p4,@p5,@p6 ) "
                        queryValues = {enrollNumber, Convert.ToDateTime(logTime.ToString()).ToString("yyyy-MM-dd HH:mm:00"), perMachineID, InOut, paycode, Now.ToString("yyyy-MM-dd HH:mm:ss"), logVerifyMode}
                    End If

                    Try
                        If Common.servername = "Access" Then
                            ' The commands need an open connection, unlike the adapters above, so
                            ' it is opened here and closed after both inserts.
                            If mConnection.State <> ConnectionState.Open Then
                                mConnection.Open()
                            End If
                            ' Each insert has its own Try. A failure of the MachineRawPunch
                            ' insert, other than a punch already stored for that minute, closes
                            ' the connection and returns False.
                            Try
                                cmd1 = New OleDbCommand(str, mConnection)
                                ' Parameters are named "@p0".."@p6" in array order. The OleDb
                                ' provider binds them by position, so the order has to match the
                                ' placeholders in the SQL.
                                For i As Integer = 0 To punchValues.Length - 1
                                    cmd1.Parameters.AddWithValue("@p" & i, punchValues(i))
                                Next
                                cmd1.ExecuteNonQuery()
                            Catch ex As Exception
                                ' A second punch in the same minute is rejected by Access with a
                                ' "duplicate values" message. That case is tolerated, and
                                ' processing goes on to the MachineRawPunchAll insert, processing
                                ' and SMS.
                                If Not ex.ToString.Contains("duplicate values") Then
                                    mConnection.Close()
                                    Return False
                                End If
                            End Try
                            ' Any failure writing MachineRawPunchAll is ignored, so that table can
                            ' miss rows that MachineRawPunch has.
                            Try
                                cmd1 = New OleDbCommand(query, mConnection)
                                For i As Integer = 0 To queryValues.Length - 1
                                    cmd1.Parameters.AddWithValue("@p" & i, queryValues(i))
                                Next
                                cmd1.ExecuteNonQuery()
                            Catch ex As Exception
                            End Try
                            If mConnection.State <> ConnectionState.Closed Then
                                mConnection.Close()
                            End If
                        Else
                            If mconSQL.State <> ConnectionState.Open Then
                                mconSQL.Open()
                            End If
                            Try
                                cmd = New SqlCommand(str, mconSQL)
                                For i As Integer = 0 To punchValues.Length - 1
                                    cmd.Parameters.AddWithValue("@p" & i, punchValues(i))
                                Next
                                cmd.ExecuteNonQuery()
                            Catch ex As Exception
                                ' SQL Server reports the same-minute duplicate as a primary-key
                                ' violation. Only that text is tolerated, and any other error
                                ' closes the connection and returns False.
                                If Not ex.ToString.Contains("Violation of PRIMARY KEY constraint") Then
                                    mconSQL.Close()
                                    Return False
                                End If
                            End Try
                            Try
                                cmd = New SqlCommand(query, mconSQL)
                                For i As Integer = 0 To queryValues.Length - 1
                                    cmd.Parameters.AddWithValue("@p" & i, queryValues(i))
                                Next
                                cmd.ExecuteNonQuery()
                            Catch ex As Exception
                            End Try
                            If mconSQL.State <> ConnectionState.Closed Then
                                mconSQL.Close()
                            End If
                        End If
                        ' ProcessData runs on its own thread with the card number and original log
                        ' time, so the callback does not wait for it.
                        If Common.IsParallel = "Y" Then
                            Dim ThreadProcessData As New Thread(Sub() ProcessData(enrollNumber, logTime))
                            ThreadProcessData.Start()
                            ThreadProcessData.IsBackground = True
                        End If
                        ' An empty flag means the SMS policy has not been loaded yet, so it is
                        ' loaded on first use and reused after that.
                        If Common.g_SMSApplicable = "" Then
                            Common.Load_SMS_Policy()
                        End If
                        If Common.g_SMSApplicable = "Y" Then
                            If Common.g_isAllSMS = "Y" Then

                                Try
                                    ' ds still holds the employee lookup result here, so the phone
                                    ' number is the first matched employee's TELEPHONE1. A blank
                                    ' number sends nothing.
                                    If ds.Tables(0).Rows(0)("TELEPHONE1").ToString().Trim() <> "" Then
                                        Dim SMSContent As String = ""
                                        Dim SMSFormatID As String = ""
                                        ' With device-wise mode, "I" and "O" get their own text
                                        ' and template. Any other direction leaves the content
                                        ' empty, so only the name is sent, with an empty template
                                        ' ID.
                                        If Common.g_DeviceWiseInOut = "Y" Then
                                            If InOut = "I" Then
                                                SMSContent = Common.g_InContent1 + " " + Convert.ToDateTime(logTime.ToString()).ToString("yyyy-MM-dd HH:mm") + " " + Common.g_InContent2
                                                SMSFormatID = Common.InTemplate
                                            ElseIf InOut = "O" Then
                                                SMSContent = Common.g_OutContent1 + " " + Convert.ToDateTime(logTime.ToString()).ToString("yyyy-MM-dd HH:mm") + " " + Common.g_OutContent2
                                                SMSFormatID = Common.OutTemplate
                                            End If
                                        Else
                                            SMSContent = Common.g_AllContent1 + " " + Convert.ToDateTime(logTime.ToString()).ToString("yyyy-MM-dd HH:mm") + " " + Common.g_AllContent2
                                            SMSFormatID = Common.AllTemplate
                                        End If
                                        ' With content parts "Punched in at" and "." the message
                                        ' reads "<EmpName> Punched in at 2024-05-01 08:15 .". The
                                        ' time is to the minute.
                                        SMSContent = Empname + " " + SMSContent
                                        Cn.sendSMS(ds.Tables(0).Rows(0)("TELEPHONE1").ToString().Trim(), SMSContent, SMSFormatID)


                                    End If
                                Catch ex As Exception
                                End Try
                            End If
                        End If
                    Catch ex As Exception
                    End Try

                    ' Invoke blocks until the UI thread has added the row. It runs after the
                    ' database block even when that block failed silently.
                    Dim mi As New invokeDelegate(Sub() insertintogrid(enrollNumber, logTime))
                    Me.Invoke(mi)
                Else
                    ' Runs when the card number matches no employee, and no punch is written for
                    ' it.
                    Dim dd As New invokeDelegate(AddressOf Empnotavailable)
                    Me.Invoke(dd)
                End If


            Catch ex As Exception
            End Try


            ' The log line is queued with BeginInvoke whether or not the punch was stored, since
            ' other errors in the inner block are swallowed. False is returned when the
            ' MachineRawPunch insert fails or when building the log text itself fails.
            BeginInvoke(New delegateAddEvent(AddressOf OnAddEvent), strAllArg)
            ' The log line is queued with BeginInvoke, so the callback returns without waiting for
            ' the UI to show it.
            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Admin events are only logged to the UI and are not written to the database.
    ''' </summary>
    Public Function OnAdminLog(terminalType As String, terminalID As Integer, ByVal serialNumber As String, ByVal transactionID As Integer, ByVal logTime As DateTime, adminID As Long,
                               userID As Long, ByVal action As String, ByVal result As Integer) As Boolean
        Dim strAllArg As String
        Try
            strAllArg = "[" + terminalType + ":"
            strAllArg += terminalID.ToString()
            strAllArg += " SN=" + serialNumber + "] "
            strAllArg += "AdminLog"
            strAllArg += "(" + transactionID.ToString() + ") "
            strAllArg += logTime.ToString() + ", "
            strAllArg += "AdminID=" + String.Format("{0}, ", adminID)
            strAllArg += "UserID=" + String.Format("{0}, ", userID)
            strAllArg += "Action=" + action + ", "
            ' result is formatted as a plain decimal integer, so -3 shows as "-3".
            strAllArg += "Status=" + String.Format("{0:D}", result)

            BeginInvoke(New delegateAddEvent(AddressOf OnAddEvent), strAllArg)
            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Alarm events are only logged to the UI, with the same prefix format as the other callbacks.
    ''' </summary>
    Public Function OnAlarmLog(terminalType As String, terminalID As Integer, ByVal serialNumber As String, ByVal transactionID As Integer, ByVal logTime As DateTime, ByVal userID As Long,
                                ByVal doorID As Integer, ByVal alarmType As String) As Boolean
        Dim strAllArg As String
        Try
            strAllArg = "[" + terminalType + ":"
            strAllArg += terminalID.ToString()
            strAllArg += " SN=" + serialNumber + "] "
            strAllArg += "AlarmLog"
            strAllArg += "(" + transactionID.ToString() + ") "
            strAllArg += logTime.ToString() + ", "
            strAllArg += "UserID=" + String.Format("{0}, ", userID)
            strAllArg += "Door=" + doorID.ToString() + ", "
            strAllArg += "Type=" + alarmType
            BeginInvoke(New delegateAddEvent(AddressOf OnAddEvent), strAllArg)
            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Has no Try block, so an error here, such as a failed BeginInvoke before the form handle
    ''' exists, reaches the caller.
    ''' </summary>
    Public Sub OnPing(terminalType As String, terminalID As Integer, serialNumber As String, transactionID As Integer)
        Dim strAllArg As String
        strAllArg = "[" + terminalType + ":"
        strAllArg += terminalID.ToString()
        strAllArg += " SN=" + serialNumber + "] "
        strAllArg += "KeepAlive"
        strAllArg += "(" + transactionID.ToString() + ") "

        BeginInvoke(New delegateAddEvent(AddressOf OnAddEvent), strAllArg)
    End Sub
#End Region '/// Callback events

    ''' <summary>
    ''' Any error opening the TF01 port is swallowed, so a busy or invalid port gives no message.
    ''' </summary>
    Private Sub StartTF01()
        Try
            AxFPCLOCK_Svr1.OpenNetwork(TF01Port)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Configures the Bio1Eco listener on Bio1EcoPort, and on success enables TimerBioEco.
    ''' </summary>
    Private Sub startBioEco()

        Dim SynetCfg As New SyNetCfg
        Dim nResult As Integer

        ' Reads the bytes of the first address the host resolves to. AddressList(0) has to be IPv4
        ' for four bytes to be copied.
        Dim IPHostList As IPHostEntry = Dns.GetHostEntry(Dns.GetHostName())
        SynetCfg.mIPAddr = New Byte(3) {}
        Array.Copy(IPHostList.AddressList(0).GetAddressBytes(), 0, SynetCfg.mIPAddr, 0, 4)
        SynetCfg.mPortNo = CUShort(Bio1EcoPort)
        SynetCfg.mIPAddr(0) = 0
        SynetCfg.mIPAddr(1) = 0
        SynetCfg.mIPAddr(2) = 0
        SynetCfg.mIPAddr(3) = 0

        ' Without xfic2.dll (other systems) the Bio1Eco listener is left out and the other listeners still start.
        Try
            ' Only a missing native library is caught. Other exceptions from this call reach the
            ' caller.
            nResult = SyFunctions.CmdStartDetectionNewDailyEntryRecord(SynetCfg)
        Catch ex As DllNotFoundException
            Exit Sub
        End Try
        ' Any nonzero result is shown through util.ErrorPrint, and the timer is left off.
        If nResult <> 0 Then
            XtraMessageBox.Show(ulf, "<size=10> Bio1Eco " + util.ErrorPrint(nResult) + "</size>", "<size=9>Error</size>")
            Exit Sub
        End If

        TimerBioEco.Enabled = True


    End Sub


    Private Sub SetupLogListview()
        ' Rebuilds both the DevExpress grid and the list view from scratch, so calling it again
        ' clears the rows shown.
        GridControl1.DataSource = Nothing
        Dim dt As DataTable = New DataTable
        dt.Columns.Add("No")
        dt.Columns.Add("EnrollNo")
        dt.Columns.Add("Paycode")
        dt.Columns.Add("Name")
        dt.Columns.Add("VerifyMode")
        dt.Columns.Add("Punch Date")
        dt.Columns.Add("Punch Time")
        dt.Columns.Add("IP/Serial No")
        dt.Columns.Add("DevID")
        dt.Columns.Add("Temperature")
        Dim ds As DataSet = New DataSet
        ds.Tables.Add(dt)
        ' The grid is bound straight to dt. Its ten columns set the fields and order that rows
        ' added later must follow.
        GridControl1.DataSource = dt

        ' Widths are set by index, so the indexes follow the order of the Columns.Add calls above,
        ' with index 7 being "IP/Serial No".
        GridView1.Columns(0).Width = 40
        GridView1.Columns(1).Width = 100
        GridView1.Columns(7).Width = 100
        ' The list view headings differ from the grid columns. It shows InOut, Port and RouterIP,
        ' which the grid does not have.
        Dim strHeadings As String() = {"No", "EnrollNo", "VerifyMode", "InOut", "DateTime", "IP", "Port", "DevID", "SerialNo", "RouterIP"}
        lvwLogList.Items.Clear()
        lvwLogList.Columns.Clear()
        For Each strHead As String In strHeadings
            lvwLogList.Columns.Add(strHead, 80, HorizontalAlignment.Center)
        Next
        lvwLogList.Columns(0).Width = 60
        lvwLogList.Columns(0).TextAlign = HorizontalAlignment.Right
        lvwLogList.Columns(1).Width = 120
        lvwLogList.Columns(2).Width = 120
        lvwLogList.Columns(4).Width = 140

    End Sub
   
    ''' <summary>
    ''' Turns a device result code into text, where 1 means success and negative values are errors.
    ''' </summary>
    Public Function ReturnResultPrint(ByVal anResultCode As Integer) As String
        Dim strResultCode As String = Nothing
        Select Case (anResultCode)
            Case 1
                strResultCode = "Successful!"
            Case 0
                strResultCode = "No support"
            Case -1
                strResultCode = "Unknown error"
            Case -2
                strResultCode = "Cannot Open Connection"
            Case -3
                strResultCode = "Write Error"
            Case -4
                strResultCode = "Read Error"
            Case -5
                strResultCode = "Parameter Error"
            Case -6
                strResultCode = "execution of command failed"
            Case -7
                strResultCode = "End of data"
            Case -8
                strResultCode = "Nonexistence data"
            Case -9
                strResultCode = "Memory Allocating Error"
            Case -10
                strResultCode = "License Error"
            Case -11
                strResultCode = "full enrolldata & can`t put enrolldata"
            Case -12
                strResultCode = "this ID is already  existed."
            Case -14
                strResultCode = "full manager & can`t put manager."
            Case -15
                strResultCode = "mistake fp data version."
            ' Codes not listed, including -13 and any value above 1, give "Unknown error".
            Case Else
                strResultCode = "Unknown error"
        End Select
        Return strResultCode
    End Function

    ''' <summary>
    ''' Converts the buffer to bytes and returns early when the result is empty. Conversion errors
    ''' are caught and ignored.
    ''' </summary>
    Private Sub showLogImage(ByVal astrBuffer As String)
        Dim aBtyeData As Byte() = Nothing
        Try
            aBtyeData = StringToByteArray(astrBuffer)
            If aBtyeData.Length < 1 Then
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
