Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports dralaVia.Smackbio
Imports System.IO
Imports System.Threading
Imports System.Net
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Partial Public Class XtraRealTimePunches
    Inherits DevExpress.XtraEditors.XtraForm



    'for smackbio


    Private Sub Dispather(ByVal context As HttpListenerContext)
        Dim req As HttpListenerRequest = context.Request

        Dim conn As SqlConnection
        Dim connA As OleDbConnection

        If Common.servername = "Access" Then
            connA = New OleDbConnection(Common.ConnectionString)
        Else
            conn = New SqlConnection(Common.ConnectionString)
        End If
        Try
            Dim m_deviceSerialNo As String = req.Headers.Get("dev_id")

            Dim reader As StreamReader = New StreamReader(req.InputStream)
            Dim requestData As String = reader.ReadToEnd()

            Dim attDirection As String = ""
            Dim userId As String = ""
            Dim verifyModeNo As Integer = 0
            Dim b_inOut As Integer = 0

            Dim execute As Boolean = False

            Dim Paycode As String = ""

            Dim execute_fail As Boolean = True

            If req.Headers.Get("request_code").Contains("realtime_glog") Then

                Dim monitoringLog As MonitoringLogs = JsonConvert.DeserializeObject(Of MonitoringLogs)(requestData)

                Dim punchtime As String = stringToTimeStr(monitoringLog.time)

                Try
                    Dim OfficePunch As DateTime = Convert.ToDateTime(punchtime)

                    If IsNumeric(monitoringLog.userId) Then
                        userId = Convert.ToInt64(monitoringLog.userId).ToString("000000000000")
                    Else
                        userId = monitoringLog.userId.ToString()
                    End If

                    attDirection = ""
                    Dim punchType As String = ""

                    Dim deviceId As String = m_deviceSerialNo.ToString()
                    Dim bizzCode As String = ""
                    Dim bizzName As String = ""

                    Dim machineIP As String = ""

                    Dim attDT As String

                    attDT = "SELECT ID_NO, IN_OUT, LEDIP from tblMachine where MAC_ADDRESS=@mac"
                    attDT = "SELECT ID_NO, IN_OUT, branch, BRANCHCODE,LEDIP from tblMachine, tblbranch where MAC_ADDRESS=@mac and tblMachine.branch=tblbranch.BRANCHNAME"

                    Dim dtMC As DataSet = New DataSet


                    If Common.servername = "Access" Then
                        adapA = New OleDbDataAdapter(attDT, connA)
                        AddNamedTextParameters(adapA.SelectCommand, "@mac", m_deviceSerialNo)
                        adapA.Fill(dtMC)
                    Else
                        adap = New SqlDataAdapter(attDT, conn)
                        AddNamedTextParameters(adap.SelectCommand, "@mac", m_deviceSerialNo)
                        adap.Fill(dtMC)
                    End If

                    If (dtMC.Tables(0).Rows.Count > 0) Then
                        deviceId = dtMC.Tables(0).Rows(0)("ID_NO").ToString.Trim
                        attDirection = dtMC.Tables(0).Rows(0)("IN_OUT").ToString.Trim
                        machineIP = dtMC.Tables(0).Rows(0)("LEDIP").ToString.Trim
                        bizzCode = dtMC.Tables(0).Rows(0)("BRANCHCODE").ToString.Trim
                        bizzName = dtMC.Tables(0).Rows(0)("branch").ToString.Trim
                    End If

                    If attDirection = "B" Then
                        Dim dtBio As DataSet = New DataSet
                        Dim attMachineQuery As String
                        If Common.servername = "Access" Then
                            attMachineQuery = "select count (CARDNO) from MachineRawPunch where CARDNO = @cardno and FORMAT(OFFICEPUNCH, 'yyyy-MM-dd') = '" & Convert.ToDateTime(punchtime.ToString()).ToString("yyyy-MM-dd") & "'"
                        Else
                            attMachineQuery = "select count (CARDNO) from MachineRawPunch where CARDNO = @cardno and convert(varchar, OFFICEPUNCH, 23) = '" & Convert.ToDateTime(punchtime.ToString()).ToString("yyyy-MM-dd") & "'"
                        End If


                        If Common.servername = "Access" Then
                            Dim adapBio As OleDbDataAdapter = New OleDbDataAdapter(attMachineQuery, connA)
                            AddNamedTextParameters(adapBio.SelectCommand, "@cardno", userId)
                            adapBio.Fill(dtBio)
                        Else
                            Dim adapBio As SqlDataAdapter = New SqlDataAdapter(attMachineQuery, conn)
                            AddNamedTextParameters(adapBio.SelectCommand, "@cardno", userId)
                            adapBio.Fill(dtBio)
                        End If

                        If (dtBio.Tables(0).Rows(0)(0) = 0) Then
                            attDirection = "I"
                        Else
                            If dtBio.Tables(0).Rows(0)(0) Mod 2 = 0 Then
                                attDirection = "I"
                            Else
                                attDirection = "O"
                            End If
                        End If
                    ElseIf attDirection = "D" Then
                        If punchType = "0" Then
                            attDirection = "I"
                        ElseIf punchType = "1" Then
                            attDirection = "O"
                        End If
                    End If


                    Dim empDS As String
                    Dim dtEmployee As DataSet

                    empDS = "select * from tblemployee, EmployeeGroup where PRESENTCARDNO=@cardno and EmployeeGroup.GroupId=TblEmployee.EmployeeGroupId"


                    dtEmployee = New DataSet
                    If Common.servername = "Access" Then
                        adapA = New OleDbDataAdapter(empDS, connA)
                        AddNamedTextParameters(adapA.SelectCommand, "@cardno", userId)
                        adapA.Fill(dtEmployee)
                    Else
                        adap = New SqlDataAdapter(empDS, conn)
                        AddNamedTextParameters(adap.SelectCommand, "@cardno", userId)
                        adap.Fill(dtEmployee)
                    End If

                    Dim dbUserId As Integer = 0

                    Dim PresentCardNo As String = ""
                    Dim empName As String = ""
                    Dim companycode As String = ""


                    If dtEmployee.Tables(0).Rows.Count > 0 Then
                        empName = dtEmployee.Tables(0).Rows(0)("EMPNAME").ToString.Trim

                        PresentCardNo = dtEmployee.Tables(0).Rows(0)("Paycode").ToString.Trim
                        dbUserId = CInt(dtEmployee.Tables(0).Rows(0)("Id"))
                        companycode = dtEmployee.Tables(0).Rows(0)("COMPANYCODE").ToString.Trim

                        attDT = "insert into MachineRawPunch ([CARDNO],[OFFICEPUNCH]," &
                                                "[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[VerifyMode]) " &
                                                "values(@cardno,'" & Convert.ToDateTime(punchtime.ToString()).ToString("yyyy-MM-dd HH:mm:00") & "'," &
                                                "'N', 'N',''," &
                                                "@mcno,@inout,@paycode,'" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "',@verifymode ) "

                        Dim attMachineRawAllQuery As String = ""

                        If Common.AllowSeconds = "Y" Then
                            attMachineRawAllQuery = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH]," &
                                                        "[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[VerifyMode]) " &
                                                        "values(@cardno,'" & Convert.ToDateTime(punchtime.ToString()).ToString("yyyy-MM-dd HH:mm:ss") & "'," &
                                                        "'N', 'N',''," &
                                                        "@mcno,@inout,@paycode,'" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "',@verifymode ) "
                        Else
                            attMachineRawAllQuery = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH]," &
                                                       "[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[VerifyMode]) " &
                                                       "values(@cardno,'" & Convert.ToDateTime(punchtime.ToString()).ToString("yyyy-MM-dd HH:mm:00") & "'," &
                                                       "'N', 'N',''," &
                                                       "@mcno,@inout,@paycode,'" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "',@verifymode ) "
                        End If

                        Dim punchValues As Object() = {"@cardno", userId, "@mcno", deviceId, "@inout", attDirection, "@paycode", PresentCardNo, "@verifymode", monitoringLog.verifyMode}


                        Try

                            If Common.servername = "Access" Then
                                If connA.State <> ConnectionState.Open Then
                                    connA.Open()
                                End If
                                ' A failure of the MachineRawPunch insert, other than a punch
                                ' already stored for that minute, closes the connection and skips
                                ' the parallel copy, the SMS, the display and the reply.
                                Try
                                    cmd1 = New OleDbCommand(attDT, connA)
                                    AddNamedTextParameters(cmd1, punchValues)
                                    cmd1.ExecuteNonQuery()
                                Catch ex As Exception
                                    If Not ex.ToString.Contains("duplicate values") Then
                                        connA.Close()
                                        Throw
                                    End If
                                End Try

                                Try
                                    cmd1 = New OleDbCommand(attMachineRawAllQuery, connA)
                                    AddNamedTextParameters(cmd1, punchValues)
                                    cmd1.ExecuteNonQuery()
                                Catch ex As Exception

                                End Try

                                If connA.State <> ConnectionState.Closed Then
                                    connA.Close()
                                End If
                            Else
                                If conn.State <> ConnectionState.Open Then
                                    conn.Open()
                                End If
                                Try
                                    cmd = New SqlCommand(attDT, conn)
                                    AddNamedTextParameters(cmd, punchValues)
                                    cmd.ExecuteNonQuery()
                                Catch ex As Exception
                                    If Not ex.ToString.Contains("Violation of PRIMARY KEY constraint") Then
                                        conn.Close()
                                        Throw
                                    End If
                                End Try

                                Try
                                    cmd = New SqlCommand(attMachineRawAllQuery, conn)
                                    AddNamedTextParameters(cmd, punchValues)
                                    cmd.ExecuteNonQuery()
                                Catch ex As Exception

                                End Try

                                If conn.State <> ConnectionState.Closed Then
                                    conn.Close()
                                End If
                            End If

                            If Common.IsParallel = "Y" Then
                                Dim p_thread As New Thread(Sub() WorkingthreadBackground(userId, OfficePunch))
                                p_thread.Start()
                                p_thread.IsBackground = True
                            End If

                            If Common.g_SMSApplicable = "" Then
                                Common.Load_SMS_Policy()
                            End If

                            If Common.g_SMSApplicable = "Y" Then
                                If Common.g_isAllSMS = "Y" Then
                                    Try
                                        If dtEmployee.Tables(0).Rows(0)("TELEPHONE1").ToString.Trim <> "" Then
                                            Dim content As String = ""
                                            Dim template As String = ""
                                            If Common.g_DeviceWiseInOut = "Y" Then
                                                If attDirection = "I" Then
                                                    content = Common.g_InContent1 & " " & Convert.ToDateTime(punchtime.ToString()).ToString("yyyy-MM-dd HH:mm") & " " & Common.g_InContent2
                                                    template = Common.InTemplate
                                                ElseIf attDirection = "O" Then
                                                    content = Common.g_OutContent1 & " " & Convert.ToDateTime(punchtime.ToString()).ToString("yyyy-MM-dd HH:mm") & " " & Common.g_OutContent2
                                                    template = Common.OutTemplate
                                                End If
                                            Else
                                                content = Common.g_AllContent1 & " " & Convert.ToDateTime(punchtime.ToString()).ToString("yyyy-MM-dd HH:mm") & " " & Common.g_AllContent2
                                                template = Common.AllTemplate
                                            End If
                                            content = empName & " " & content
                                            Cn.sendSMS(dtEmployee.Tables(0).Rows(0)("TELEPHONE1").ToString.Trim, content, template)
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If
                            End If
                        Catch ex As Exception
                            Throw
                        End Try

                        Dim d_showData As New invokeDelegate(Sub() showData(userId, OfficePunch))
                        Invoke(d_showData)
                    Else

                        Dim d_nonshowData As New invokeDelegate(AddressOf nonshowData)
                        Invoke(d_nonshowData)

                    End If

                    ' A punch that can't be read or stored is logged, and the terminal gets an error
                    ' status instead of the reply that acknowledges it.
                Catch ex As Exception
                    Common.LogPost("Device Real Time Log Save Error: " & ex.Message)
                    context.Response.StatusCode = 500
                    context.Response.Close()
                    Exit Sub
                End Try
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Dim response As HttpListenerResponse = context.Response
        RQH = New RequestHelper(req)
        RSH = New ResponseHelper(response)
        Dim requestW = req.RawUrl
        RQH.DispatchResources(Sub(ByVal state As Integer)
                                  RSH.WriteToClient(state)
                              End Sub)
    End Sub


    Private Shared Sub AddNamedTextParameters(ByVal command As IDbCommand, ByVal ParamArray namesAndValues As Object())
        For i As Integer = 0 To namesAndValues.Length - 2 Step 2
            Dim p As IDbDataParameter = command.CreateParameter()
            p.ParameterName = CStr(namesAndValues(i))
            p.Value = If(namesAndValues(i + 1) Is Nothing, "", namesAndValues(i + 1).ToString())
            command.Parameters.Add(p)
        Next
    End Sub

    Public Function stringToTimeStr(ByVal time As String) As String
        If time.Length = 14 Then
            time = time.Insert(4, "-")
            time = time.Insert(7, "-")
            time = time.Insert(10, " ")
            time = time.Insert(13, ":")
            time = time.Insert(16, ":")
        End If
        Return time
    End Function

    Private Sub StartBio2()
        Try
            m_Running = True
            m_StopEvent = New ManualResetEvent(False)
            ThreadPool.QueueUserWorkItem(AddressOf MonitoringThread)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MonitoringThread(ByVal state As Object)
        Dim port As Short = CShort(Bio2Port)
        m_LogServer = New LogServer( _
            CUShort(port), _
            New TimeLogCallback(AddressOf OnTimeLog), _
            New AdminLogCallback(AddressOf OnAdminLog), _
            New AlarmLogCallback(AddressOf OnAlarmLog), _
            New PingCallback(AddressOf OnPing), _
            New VerifyRequestCallback(AddressOf VerifyRequestCallback) _
            )

        While m_Running
            Thread.Sleep(100)
        End While
        m_LogServer.Dispose()

        m_StopEvent.Set()
    End Sub

    Public Sub OnAddEvent(ByVal msg As String)
    End Sub

    Public Function VerifyRequestCallback(ByVal terminalType As String, ByVal terminalID As Integer, ByVal serialNumber As String,
        ByVal transactionID As Integer, ByVal userID As Long) As Boolean

        If m_userIdList.Contains(userID) Then Return True Else Return False
    End Function

End Class
