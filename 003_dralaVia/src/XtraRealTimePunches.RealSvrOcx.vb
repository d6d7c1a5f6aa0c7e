' Takes attendance punches from the RealSvrOcx device control, shows them on this form and stores
' them for attendance processing. The event handlers turn each device log into one call that shows
' the punch. threadPrecess writes a punch to MachineRawPunch and MachineRawPunchAll, decides in or
' out, may send an SMS and then starts processing for the employee. attlog and attlogprocess store
' the latest log stamp for each device serial and then pass each log line to saveattlog. Every
' database step branches on servername: "Access" uses OleDb, and anything else uses SqlClient
' through the shared adap, adapA, cmd and cmd1 fields.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraGrid.Views.Base
Imports dralaVia.Common
Partial Public Class XtraRealTimePunches
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Stores one punch from the device whose serial is astrSerialNo. Only one of Con and Con1 is
    ''' created, chosen by servername, and every later branch uses that same one. DataAdapter.Fill
    ''' opens and closes the connection itself, so the lookups need no explicit Open.
    ''' </summary>
    Private Sub threadPrecess(ByVal adtLog As Date, ByVal astrSerialNo As String, ByVal aEnrollNumber As Double, ByVal astrRemoteIP As String)
        ' The device is found by matching its MAC_ADDRESS column to the serial. If there is no
        ' match, MachineNumber and InOut stay empty and are stored that way.
        Dim sSql As String = "SELECT ID_NO, IN_OUT from tblMachine where MAC_ADDRESS=@SerialNo"
        Dim Con As SqlConnection
        Dim Con1 As OleDb.OleDbConnection
        Dim MachineDs As New DataSet
        If servername = "Access" Then
            Con1 = New OleDb.OleDbConnection(ConnectionString)
        Else
            Con = New SqlConnection(ConnectionString)
        End If
        If servername = "Access" Then
            adapA = New OleDb.OleDbDataAdapter(sSql, Con1)
            ' OleDb binds parameters by position, not by name, so each AddWithValue order in the
            ' Access branches must follow the order in which the @ names appear in the SQL.
            adapA.SelectCommand.Parameters.AddWithValue("@SerialNo", If(astrSerialNo, ""))
            adapA.Fill(MachineDs)
        Else
            adap = New SqlDataAdapter(sSql, Con)
            adap.SelectCommand.Parameters.AddWithValue("@SerialNo", If(astrSerialNo, ""))
            adap.Fill(MachineDs)
        End If

        Dim MachineNumber As String = ""
        Dim InOut As String = ""
        If MachineDs.Tables(0).Rows.Count > 0 Then
            MachineNumber = MachineDs.Tables(0).Rows(0)("ID_NO").ToString.Trim
            InOut = MachineDs.Tables(0).Rows(0)("IN_OUT").ToString.Trim
        End If
        ' Card numbers are zero-padded to twelve digits, for example 4521 becomes "000000004521".
        ' The same form is used for CARDNO in every insert and count below.
        Dim sSql1 As String = "select * from tblemployee, EmployeeGroup where PRESENTCARDNO='" + aEnrollNumber.ToString("000000000000") + "' and EmployeeGroup.GroupId=TblEmployee.EmployeeGroupId"

        Dim EmployeeDs As New DataSet
        If servername = "Access" Then
            adapA = New OleDb.OleDbDataAdapter(sSql1, Con1)
            adapA.Fill(EmployeeDs)
        Else
            adap = New SqlDataAdapter(sSql1, Con)
            adap.Fill(EmployeeDs)
        End If

        Dim PayCode As String = ""
        Dim sEmployeeName As String = ""
        Dim nEmpId As Integer
        If EmployeeDs.Tables(0).Rows.Count > 0 Then
            sEmployeeName = EmployeeDs.Tables(0).Rows(0)("EMPNAME").ToString.Trim
            PayCode = EmployeeDs.Tables(0).Rows(0)("PAYCODE").ToString.Trim
            ' nEmpId stays 0 when no employee matches, and that 0 is still passed on to the calls
            ' after the If.
            nEmpId = EmployeeDs.Tables(0).Rows(0)("Id")

            'added on 30/11/2017
            If InOut = "B" Then
                Dim dsBio As New DataSet
                Dim dsBioAdp As SqlDataAdapter
                Dim sBio As String
                If servername = "Access" Then
                    sBio = "select count (CARDNO) from MachineRawPunch where CARDNO = '" + aEnrollNumber.ToString("000000000000") + "' and FORMAT(OFFICEPUNCH, 'yyyy-MM-dd') = '" + adtLog.ToString("yyyy-MM-dd") + "'"
                    Dim dsBioAdpA = New OleDb.OleDbDataAdapter(sBio, Con1)
                    dsBioAdpA.Fill(dsBio)
                Else
                    sBio = "select count (CARDNO) from MachineRawPunch where CARDNO = '" + aEnrollNumber.ToString("000000000000") + "' and convert(varchar, OFFICEPUNCH, 23) = '" + adtLog.ToString("yyyy-MM-dd") + "'"
                    dsBioAdp = New SqlDataAdapter(sBio, Con)
                    dsBioAdp.Fill(dsBio)
                End If
                ' Zero or an even count gives "I" and an odd count gives "O". For example, 3
                ' earlier punches make this punch "O", and 4 make it "I".
                If dsBio.Tables(0).Rows(0)(0) = 0 Then
                    InOut = "I"
                Else
                    If (dsBio.Tables(0).Rows(0)(0) Mod 2) = 0 Then
                        InOut = "I"
                    Else
                        InOut = "O"
                    End If
                End If
            End If
            ' MachineRawPunch keeps the time only to the minute, because seconds are written as
            ' 00. A second punch within the same minute therefore hits the duplicate check in the
            ' catch blocks below.
            sSql1 = "insert into MachineRawPunch ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE]) values('" + aEnrollNumber.ToString("000000000000") + "','" + adtLog.ToString("yyyy-MM-dd HH:mm:00") + "','N', 'N','',@MachineNumber,@InOut,@PayCode ) "

            ' With AllowSeconds "Y", MachineRawPunchAll keeps the real seconds. Otherwise it is
            ' zeroed to the minute the same way as MachineRawPunch.
            If AllowSeconds = "Y" Then
                sSql = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE]) values('" + aEnrollNumber.ToString("000000000000") + "','" + adtLog.ToString("yyyy-MM-dd HH:mm:ss") + "','N', 'N','',@MachineNumber,@InOut,@PayCode ) "
            Else
                sSql = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE]) values('" + aEnrollNumber.ToString("000000000000") + "','" + adtLog.ToString("yyyy-MM-dd HH:mm:00") + "','N', 'N','',@MachineNumber,@InOut,@PayCode ) "
            End If

            Try
                If servername = "Access" Then
                    If Con1.State <> ConnectionState.Open Then Con1.Open()
                    Try
                        cmd1 = New OleDb.OleDbCommand(sSql1, Con1)
                        cmd1.Parameters.AddWithValue("@MachineNumber", MachineNumber)
                        cmd1.Parameters.AddWithValue("@InOut", InOut)
                        cmd1.Parameters.AddWithValue("@PayCode", PayCode)
                        cmd1.ExecuteNonQuery()
                    Catch ex As Exception
                        If Not ex.ToString.Contains("duplicate values") Then
                            XtraMessageBox.Show(ex.Message)
                            Con1.Close()
                            Exit Sub
                        End If
                    End Try
                    ' Each insert has its own Try. A failure of the first, other than a punch
                    ' already stored for that minute, is shown and ends the call; a failure of
                    ' the second is shown and does not stop the rest.
                    Try
                        cmd1 = New OleDb.OleDbCommand(sSql, Con1)
                        cmd1.Parameters.AddWithValue("@MachineNumber", MachineNumber)
                        cmd1.Parameters.AddWithValue("@InOut", InOut)
                        cmd1.Parameters.AddWithValue("@PayCode", PayCode)
                        cmd1.ExecuteNonQuery()
                    Catch ex As Exception
                        XtraMessageBox.Show(ex.Message)
                    End Try

                    If Con1.State <> ConnectionState.Closed Then Con1.Close()
                Else
                    If Con.State <> ConnectionState.Open Then Con.Open()
                    Try
                        cmd = New SqlCommand(sSql1, Con)
                        cmd.Parameters.AddWithValue("@MachineNumber", MachineNumber)
                        cmd.Parameters.AddWithValue("@InOut", InOut)
                        cmd.Parameters.AddWithValue("@PayCode", PayCode)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        If Not ex.ToString.Contains("Violation of PRIMARY KEY constraint") Then
                            XtraMessageBox.Show(ex.Message)
                            Con.Close()
                            Exit Sub
                        End If
                    End Try
                    Try
                        cmd = New SqlCommand(sSql, Con)
                        cmd.Parameters.AddWithValue("@MachineNumber", MachineNumber)
                        cmd.Parameters.AddWithValue("@InOut", InOut)
                        cmd.Parameters.AddWithValue("@PayCode", PayCode)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        XtraMessageBox.Show(ex.Message)
                    End Try

                    If Con.State <> ConnectionState.Closed Then Con.Close()
                End If

                ' An empty g_SMSApplicable means the SMS policy has not been loaded yet, so it is
                ' loaded lazily on the first punch that needs it.
                If g_SMSApplicable = "" Then
                    Load_SMS_Policy()
                End If
                If g_SMSApplicable = "Y" Then
                    If g_isAllSMS = "Y" Then
                        Try
                            ' The phone number comes from the employee row read earlier. An empty
                            ' TELEPHONE1 skips the SMS.
                            If EmployeeDs.Tables(0).Rows(0)("TELEPHONE1").ToString.Trim <> "" Then
                                Dim sSMSContent As String = ""
                                Dim sSMSTemplate As String = ""
                                ' With device-wise in/out, the in or out wording is chosen from
                                ' InOut. Any other InOut value, such as an empty one from an
                                ' unknown device, leaves the content empty, so only the employee
                                ' name is sent.
                                If g_DeviceWiseInOut = "Y" Then
                                    If InOut = "I" Then
                                        sSMSContent = g_InContent1 + " " + adtLog.ToString("yyyy-MM-dd HH:mm") + " " + g_InContent2
                                        sSMSTemplate = InTemplate
                                    ElseIf InOut = "O" Then
                                        sSMSContent = g_OutContent1 + " " + adtLog.ToString("yyyy-MM-dd HH:mm") + " " + g_OutContent2
                                        sSMSTemplate = OutTemplate
                                    End If
                                Else
                                    sSMSContent = g_AllContent1 + " " + adtLog.ToString("yyyy-MM-dd HH:mm") + " " + g_AllContent2
                                    sSMSTemplate = AllTemplate
                                End If
                                sSMSContent = sEmployeeName + " " + sSMSContent
                                ' Any error while building or sending the SMS is swallowed, so the
                                ' punches already stored are not affected.
                                Cn.sendSMS(EmployeeDs.Tables(0).Rows(0)("TELEPHONE1").ToString.Trim, sSMSContent, sSMSTemplate)
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If
            Catch ex As Exception

            End Try
            XtraMasterTest.LabelControlStatus.Text = ""
            ' DoEvents lets the form repaint after the status label is cleared, because this
            ' method runs on the UI thread.
            System.Windows.Forms.Application.DoEvents()
        Else
            ' An unknown card stores nothing, but the calls below still run with an empty PayCode
            ' and nEmpId 0.
            sEmployeeName = "Not registered"
            PayCode = ""
        End If

        'Added for all punches
        Cn.Remove_Duplicate_Punches(adtLog, PayCode, nEmpId)

        ' The shift-master row decides which processing path runs. The query matches only an
        ' active employee whose PAYCODE equals the one found above.
        Dim sSql2 As String = "select TblEmployee.PAYCODE, tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK from TblEmployee, tblEmployeeShiftMaster where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE and TblEmployee.ACTIVE = 'Y' and TblEmployee.PAYCODE = @PayCode"
        EmployeeDs = New DataSet
        If servername = "Access" Then
            adapA = New OleDb.OleDbDataAdapter(sSql2, Con1)
            adapA.SelectCommand.Parameters.AddWithValue("@PayCode", PayCode)
            adapA.Fill(EmployeeDs)
        Else
            adap = New SqlDataAdapter(sSql2, Con)
            adap.SelectCommand.Parameters.AddWithValue("@PayCode", PayCode)
            adap.Fill(EmployeeDs)
        End If

        If EmployeeDs.Tables(0).Rows.Count > 0 Then
            If EmployeeDs.Tables(0).Rows(0)("ISROUNDTHECLOCKWORK").ToString = "Y" Then
                ' Round-the-clock processing starts one day before the punch, so a shift that
                ' began the previous day is covered, and it runs through today.
                Cn.Process_AllRTC(adtLog.AddDays(-1), Now.Date, PayCode, PayCode.ToLower, nEmpId)
            Else
                Cn.Process_AllnonRTC(adtLog, Now.Date, PayCode, PayCode, nEmpId)
                ' EmpGrpArr is indexed by the employee Id. A SHIFTTYPE of "M" adds a multi-punch
                ' pass after the normal non-round-the-clock pass.
                If EmpGrpArr(nEmpId).SHIFTTYPE = "M" Then
                    Cn.Process_AllnonRTCMulti(adtLog, Now.Date, PayCode, PayCode, nEmpId)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds one punch to the list view and the grid, looks up the machine number and updates the
    ''' picture. It returns True on every path that reaches the end.
    ''' </summary>
    Private Function ShowGeneralLogDataToGrid(ByVal anCount As Integer, ByVal astrLogId As String, ByVal astrEnrollNumber As String,
                                              ByVal astrVerifyMode As String, ByVal astrInOutMode As String, ByVal adtLog As String, ByVal abDrawFlag As Boolean, ByVal astrRemoteIP As String, ByVal anRemotePort As Long, ByVal astrDeviceID As String) As Boolean

        Dim lvwItem As ListViewItem
        Dim nRowHandle As Integer
        Dim status As String = Nothing
        Dim Count As Integer = 0
        Dim Finger As Integer = 0

        lvwItem = New ListViewItem()
        ' List rows are numbered from 1 in arrival order, and this number also goes into grid
        ' column 0.
        lvwItem.Text = Convert.ToString(lvwLogList.Items.Count + 1)
        lvwItem.SubItems.Add(astrEnrollNumber)
        lvwItem.SubItems.Add(astrVerifyMode)
        lvwItem.SubItems.Add(astrInOutMode)
        lvwItem.SubItems.Add(adtLog)
        lvwItem.SubItems.Add(astrRemoteIP)
        lvwItem.SubItems.Add(Convert.ToString(anRemotePort))
        lvwItem.SubItems.Add(astrDeviceID)
        lvwItem.SubItems.Add(astrLogId)
        lvwLogList.Items.Add(lvwItem)


        ' This keeps the newest rows in view. With 20 items, item 8 is made visible, so roughly
        ' the last twelve rows show.
        If (lvwLogList.Items.Count > 12) Then
            lvwLogList.EnsureVisible(lvwLogList.Items.Count - 12)
        End If
        'Check Machine Table
        Dim MachineDS As New DataSet
        ' The machine is looked up here by LOCATION matched to the remote IP, unlike
        ' threadPrecess, which matches on MAC_ADDRESS.
        Dim sSql As String = "SELECT ID_NO from tblMachine where LOCATION=@RemoteIP"
        If servername = "Access" Then
            adapA = New OleDb.OleDbDataAdapter(sSql, con1)
            adapA.SelectCommand.Parameters.AddWithValue("@RemoteIP", If(astrRemoteIP, ""))
            adapA.Fill(MachineDS)
        Else
            adap = New SqlDataAdapter(sSql, con)
            adap.SelectCommand.Parameters.AddWithValue("@RemoteIP", If(astrRemoteIP, ""))
            adap.Fill(MachineDS)
        End If

        Dim nDeviceID As Long
        If MachineDS.Tables(0).Rows.Count > 0 Then
            nDeviceID = MachineDS.Tables(0).Rows(0)("ID_NO").ToString.Trim
        Else
            ' With no matching machine, the device ID sent with the event is used. It is converted
            ' implicitly into the Long.
            nDeviceID = astrDeviceID
        End If
        If IsNumeric(astrEnrollNumber) Then
            ' A numeric enroll number is padded to twelve digits so it matches the stored CARDNO
            ' form. A non-numeric one is shown as received.
            astrEnrollNumber = Convert.ToDouble(astrEnrollNumber).ToString("000000000000")
        End If
        GridView1.AddNewRow()
        Dim DeviceLogId As String = ""
        ' After AddNewRow, the handle at DataRowCount is the new-item row. The values are set only
        ' if that handle really is the new-item row.
        nRowHandle = GridView1.GetRowHandle(GridView1.DataRowCount)
        If GridView1.IsNewItemRow(nRowHandle) Then
            GridView1.SetRowCellValue(nRowHandle, GridView1.Columns(0), lvwItem.Text)
            GridView1.SetRowCellValue(nRowHandle, GridView1.Columns(1), astrEnrollNumber)
            GridView1.SetRowCellValue(nRowHandle, GridView1.Columns(2), DeviceLogId)
            GridView1.SetRowCellValue(nRowHandle, GridView1.Columns(3), Me.Name)
            ' Columns 4 to 6 take the class fields VerifyMode, PunchDate and PunchTime, not this
            ' method's parameters.
            GridView1.SetRowCellValue(nRowHandle, GridView1.Columns(4), VerifyMode)
            GridView1.SetRowCellValue(nRowHandle, GridView1.Columns(5), PunchDate)
            GridView1.SetRowCellValue(nRowHandle, GridView1.Columns(6), PunchTime)
            GridView1.SetRowCellValue(nRowHandle, GridView1.Columns(7), astrRemoteIP)
            GridView1.SetRowCellValue(nRowHandle, GridView1.Columns(8), nDeviceID)
        End If
        lblTotal.Text = "Total : " & lvwLogList.Items.Count

        ' The picture file is named after DeviceLogId. The picture is cleared when no such file
        ' exists.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\EmpImages\" & DeviceLogId & ".jpg") = True Then
            PictureEdit.LoadAsync(My.Application.Info.DirectoryPath & "\EmpImages\" & DeviceLogId & ".jpg")
        Else
            PictureEdit.Image = Nothing
        End If

        ' Once the list passes 500 items, the total label is reset and SetupLogListview is called.
        If (lvwLogList.Items.Count > 500) Then
            lblTotal.Text = "Total : 0"
            SetupLogListview()
        End If
        Return True
    End Function

    Private Sub AxRealSvrOcxTcp1_OnReceiveGLogDataExtend(ByVal sender As System.Object, ByVal e As AxRealSvrOcxTcpLib._DRealSvrOcxTcpEvents_OnReceiveGLogDataExtendEvent)
        ' Passes the extended log fields straight through, tagged "Bio", with an empty last
        ' argument.
        funcShowGeneralLogDataToGrid(e.anSEnrollNumber, e.anVerifyMode, e.anInOutMode, e.anLogDate, True, e.astrDeviceIP, e.anDevicePort, e.anDeviceID, e.astrSerialNo, e.astrRootIP, "Bio", "")
    End Sub

    ''' <summary>
    ''' Handles a JSON text log. It parses the log, shows it, and replies to the device with the
    ''' log_id so the device can mark it as received.
    ''' </summary>
    Private Sub AxRealSvrOcxTcp1_OnReceiveGLogTextOnDoorOpen(ByVal sender As System.Object, ByVal e As AxRealSvrOcxTcpLib._DRealSvrOcxTcpEvents_OnReceiveGLogTextOnDoorOpenEvent)
        TextEdit1.Text = e.astrLogText
        Dim _SearchItem1 As String = e.astrLogText
        Dim str As String = _SearchItem1
        Dim charToCheck As Char = str(str.Length - 1)
        ' A trailing double quote is removed before parsing, because JObject.Parse would reject
        ' it.
        If charToCheck = """" Then _SearchItem1 = str.Substring(0, str.Length - 1)
        Dim logJson As JObject = JObject.Parse(_SearchItem1)
        Dim log_id = logJson("log_id").ToString
        Dim enroll_id As String
        Dim device_id As String
        Try
            ' A missing JSON key makes the indexer return Nothing, so ToString throws. The catch
            ' then reads the alternate key name, and the same fallback is used for device_id and
            ' io_time.
            enroll_id = logJson("user_id").ToString
        Catch ex As Exception
            enroll_id = logJson("enroll_id").ToString
        End Try
        Try
            device_id = logJson("fk_device_id").ToString
        Catch ex As Exception
            device_id = logJson("device_id").ToString
        End Try
        Dim verify_mode = logJson("verify_mode").ToString
        ' Text modes become numeric codes: fp gives 1, card gives 3 and face gives 20. Any other
        ' text is passed on unchanged, except that exactly "IDCARD" is mapped to 3 further down.
        If verify_mode.ToLower = "fp" Then
            verify_mode = 1
        ElseIf verify_mode.ToLower = "card" Then
            verify_mode = 3
        ElseIf verify_mode.ToLower = "face" Then
            verify_mode = 20
        End If
        Dim io_mode = logJson("io_mode").ToString
        Dim io_time As String
        Try
            io_time = logJson("io_time").ToString
        Catch ex As Exception
            io_time = logJson("log_time").ToString
        End Try
        ' io_time must hold at least fourteen digits in year, month, day, hour, minute, second
        ' order. They are sliced into the "yyyy-MM-dd HH:mm:ss" form that Convert.ToDateTime reads
        ' below.
        Dim punch_time As String = io_time.Substring(0, 4) & "-" & io_time.Substring(4, 2) & "-" & io_time.Substring(6, 2) & " " & io_time.Substring(8, 2) & ":" & io_time.Substring(10, 2) & ":" & io_time.Substring(12, 2)

        fnCount += 1
        showLogImage(e.astrLogImage)

        Dim jObjectSend As New JObject()
        jObjectSend.Add("log_id", log_id)
        jObjectSend.Add("result", "OK")
        If verify_mode = "IDCARD" Then
            verify_mode = 3
        End If
        ' The in/out mode, port and device ID are fixed at 1, 1 and "1" here, because this log
        ' format does not supply them.
        Dim saved As Boolean = funcShowGeneralLogDataToGrid(enroll_id, verify_mode, 1, Convert.ToDateTime(punch_time), True, e.astrClientIP, 1, "1", "", "", "Bio", "")
        Dim _SearchResult1 As String = jObjectSend.ToString()
        ' The reply echoes log_id with result "OK". It is sent only after the punch has gone
        ' through funcShowGeneralLogDataToGrid, and not when it could not be stored.
        If saved Then
            AxRealSvrOcxTcp1.SendRtLogResponseV3(e.astrClientIP, e.anClientPort, _SearchResult1)
        End If

    End Sub
    Private Sub AxRealSvrOcxTcp1_OnReceiveGLogTextAndImage(ByVal sender As System.Object, ByVal e As AxRealSvrOcxTcpLib._DRealSvrOcxTcpEvents_OnReceiveGLogTextAndImageEvent)

    End Sub
    ''' <summary>
    ''' Handles a device log upload whose headers carry "Stamp=". It saves that stamp for the device
    ''' serial and then processes the log lines that follow the headers.
    ''' </summary>
    Public Sub attlog(ByVal sBuffer As String, ByVal machine As String)
        'update latest attlogstamp to database
        Dim Con As SqlConnection
        Dim Con1 As OleDb.OleDbConnection

        If servername = "Access" Then
            Con1 = New OleDb.OleDbConnection(ConnectionString)
        Else
            Con = New SqlConnection(ConnectionString)
        End If

        Dim ss As String
        ' The offset of 6 skips the six characters of "Stamp=", so the text starts right at the
        ' value.
        ss = sBuffer.Substring(sBuffer.IndexOf("Stamp=") + 6)
        Dim sStr As String = ""
        getnumber(ss, sStr)

        'update or insert ATTLOGStamp to ZKATTLOGStamp table
        Dim sSql As String = "select * from ZKATTLOGStamp where SN=@SN"
        Dim adapA As OleDb.OleDbDataAdapter
        Dim adap As SqlDataAdapter
        Dim MachineDs As New DataSet
        If servername = "Access" Then
            adapA = New OleDb.OleDbDataAdapter(sSql, Con1)
            adapA.SelectCommand.Parameters.AddWithValue("@SN", If(machine, ""))
            adapA.Fill(MachineDs)
        Else
            adap = New SqlDataAdapter(sSql, Con)
            adap.SelectCommand.Parameters.AddWithValue("@SN", If(machine, ""))
            adap.Fill(MachineDs)
        End If

        If MachineDs.Tables(0).Rows.Count > 0 Then
            sSql = "Update ZKATTLOGStamp set ATTLOGStamp = @Stamp where SN=@SN"
        Else
            sSql = "insert into ZKATTLOGStamp (ATTLOGStamp,SN) values (@Stamp,@SN)"
        End If

        ' There is no Catch, so a failed write closes the connection in Finally and then
        ' propagates. In that case the log lines below are not processed.
        If servername = "Access" Then
            Try
                If Con1.State <> ConnectionState.Open Then Con1.Open()
                cmd1 = New OleDb.OleDbCommand(sSql, Con1)
                cmd1.Parameters.AddWithValue("@Stamp", If(sStr, ""))
                cmd1.Parameters.AddWithValue("@SN", If(machine, ""))
                cmd1.ExecuteNonQuery()
            Finally
                If Con1.State <> ConnectionState.Closed Then Con1.Close()
            End Try
        Else
            Try
                If Con.State <> ConnectionState.Open Then Con.Open()
                cmd = New SqlCommand(sSql, Con)
                cmd.Parameters.AddWithValue("@Stamp", If(sStr, ""))
                cmd.Parameters.AddWithValue("@SN", If(machine, ""))
                cmd.ExecuteNonQuery()
            Finally
                If Con.State <> ConnectionState.Closed Then Con.Close()
            End Try
        End If

        Dim nl As Integer
        ' The log body starts after the first blank line, CRLF CRLF. Adding 4 skips those four
        ' characters.
        nl = sBuffer.IndexOf(vbCrLf + vbCrLf, 1)
        Dim str As String
        str = sBuffer.Substring(nl + 4)
        attlogprocess(str, machine)
    End Sub

    ''' <summary>
    ''' Sends each log line to saveattlog. Any exception ends the loop silently, so the lines after
    ''' a failing one are not saved.
    ''' </summary>
    Public Sub attlogprocess(ByVal sBuffer As String, ByVal machine As String)
        Try
            Dim str As String = ""
            Dim sEnNo As String = ""
            Dim mn As String = ""
            Dim ss As String()
            Dim nrt As Integer
            Dim i As Integer
            ' The split is on LF only, so each line from CRLF text keeps a trailing CR. A trailing
            ' newline also adds a final empty line: "a" LF "b" LF gives three calls, the last one
            ' with "".
            ss = sBuffer.Split((vbLf))
            nrt = ss.Length - 1
            For i = 0 To nrt
                saveattlog(ss(i), machine)
            Next i
        Catch ex As Exception

        End Try
    End Sub
End Class
