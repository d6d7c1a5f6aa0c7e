' Receives attendance punches from several kinds of clock and passes each one on for display and
' storage. Raw TCP data goes to Analysis, TW-IR102 records arrive through P_RECORD_CALLBACK,
' H-series log entries are drained by a timer, FPCLOCK server events and Ultra800 identify
' callbacks are handed to funcShowGeneralLogDataToGrid or SaveAttUltra800. P_RECORD_CALLBACK
' resolves the machine by MAC address, works out the direction, finds the employee by card, writes
' MachineRawPunch and MachineRawPunchAll, then may start a parallel copy and send an SMS before
' calling SetText. Common.servername equal to "Access" selects the OleDb path everywhere, and any
' other value selects the SqlClient path.
Imports System.Net.Sockets
Imports System.IO
Imports System.IO.Ports
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports AxFPCLOCK_SVRLib
Imports NetSDKCS
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Partial Public Class XtraRealTimePunches
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads only what is already buffered on the socket: one Read into an array sized from
    ''' client.Available, trimmed when fewer bytes come back. With 120 bytes available and a Read
    ''' that returns 80, the result is an 80-byte array. Returns Nothing when no data is pending or
    ''' anything throws.
    ''' </summary>
    Protected Function readStream(ByVal client As TcpClient) As Byte()
        Try
            Dim streamObj As NetworkStream = client.GetStream
            Dim bytesData As Byte()
            If streamObj.DataAvailable Then
                ' VB array bounds are upper indexes, so this array's length equals
                ' client.Available.
                Dim data(client.Available - 1) As Byte
                Dim bytesReaden As Integer = 0
                Try
                    ' If Read throws an IOException, bytesReaden stays 0, and the trim below then
                    ' yields an empty array.
                    bytesReaden = streamObj.Read(data, 0, data.Length)
                Catch ioex As IOException
                End Try
                If bytesReaden < data.Length Then
                    Dim trimData(bytesReaden - 1) As Byte
                    Array.ConstrainedCopy(data, 0, trimData, 0, bytesReaden)
                    bytesData = trimData
                Else
                    bytesData = data
                End If
                Return bytesData
            End If
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Sub tcpServer1_OnDataAvailable(ByVal connection As tcpServer.TcpServerConnection) Handles tcpServer1.OnDataAvailable
        Try
            ' Waits five seconds so that more of the device's message is buffered before the
            ' single read.
            System.Threading.Thread.Sleep(5000)
            Dim dataFromSvr As Byte()
            Try
                dataFromSvr = readStream(connection.Socket)
            Catch e As Exception
                Return
            End Try
            ' If readStream returned Nothing, GetString throws and the outer Catch ends the
            ' handler.
            Dim ss As String = System.Text.Encoding.ASCII.GetString(dataFromSvr)
            ' Payloads that are empty or only whitespace as ASCII text are not analysed.
            If ss.Trim <> "" Then
                If dataFromSvr.Length > 0 Then
                    Analysis(dataFromSvr, connection)
                End If
            End If
        Catch ex As Exception : End Try
    End Sub

    ''' <summary>
    ''' Resets the running count, its label, the log list, the photo and the text box together.
    ''' </summary>
    Private Sub SimpleButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonClear.Click
        fnCount = 0
        lblTotal.Text = "Total : 0"
        SetupLogListview()
        PictureEdit.Image = Nothing
        TextEdit1.Text = ""
    End Sub

    ''' <summary>
    ''' Builds one program for a 128 by 32 panel and sends it to the panel at LEDIP. An empty
    ''' VehicleNo shows the STOP screen; any other value shows two lines of text and restarts
    ''' TimerLEDStop, whose tick brings the STOP screen back. The program handle is deleted after
    ''' sending whatever the result.
    ''' </summary>
    Private Sub LEDPeDIkhana(VehicleNo As String, LEDIP As String)
        Dim lResult As Long
        Dim lProgramHandle As Long
        Dim rcArea As LedDll.AREARECT
        Dim sndFontProp As LedDll.FONTPROP
        Dim sndPlayProp As LedDll.PLAYPROP
        Dim ErrorInfo As String
        Dim devComInfo As LedDll.COMMUNICATIONINFO
        Dim Str As String


        Str = ""
        ' Str is set only for an empty vehicle number, and the Trim test below then picks the STOP
        ' layout.
        If VehicleNo = "" Then
            Str = "   STOP  "
        End If

        devComInfo = New LedDll.COMMUNICATIONINFO
        devComInfo.SendType = 0
        devComInfo.IpStr = LEDIP
        devComInfo.LedNumber = 1

        lProgramHandle = LedDll.LV_CreateProgram(128, 32, 2)
        LedDll.LV_AddProgram(lProgramHandle, 1, 0, 1)


        If Str.Trim = "STOP" Then
            sndFontProp.FontName = "Verdana"

            ' The STOP area starts 20 pixels in and is 90 wide, so it ends at pixel 110 of the
            ' 128-pixel width.
            rcArea.left = 20
            rcArea.top = 0
            rcArea.width = 90
            rcArea.height = 32

            LedDll.LV_AddImageTextArea(lProgramHandle, 1, 1, rcArea, 0)

            Str = "STOP"
            sndFontProp.FontColor = &HFF&
            sndFontProp.FontSize = 22
            sndFontProp.FontBold = -1
        Else
            Str = "WELCOME TO BRIGHTFIELD" + vbCrLf + VehicleNo.Trim
            sndFontProp.FontName = "Verdana"

            ' The text area starts at pixel 2 and is 125 wide, ending at pixel 127, the last
            ' column of the panel.
            rcArea.left = 2
            rcArea.top = 0
            rcArea.width = 125
            rcArea.height = 32

            LedDll.LV_AddImageTextArea(lProgramHandle, 1, 1, rcArea, 0)

            sndFontProp.FontColor = &HFF00
            sndFontProp.FontSize = 10
            sndFontProp.FontBold = -1
            TimerLEDStop.Enabled = True
            ' Stop then Start restarts the interval, so each new vehicle keeps the text on screen
            ' for a full period.
            TimerLEDStop.Stop()
            TimerLEDStop.Start()
        End If


        sndPlayProp.InStyle = 0
        sndPlayProp.DelayTime = 10
        sndPlayProp.Speed = 4

        LedDll.LV_AddMultiLineTextToImageTextArea(lProgramHandle, 1, 1, 0, Str, _
        sndFontProp, sndPlayProp, 2, 0)

        ' Send to the display
        lResult = LedDll.LV_Send(devComInfo, lProgramHandle)
        LedDll.LV_DeleteProgram(lProgramHandle)

        If lResult <> 0 Then
            ErrorInfo = Space(256)
            Call LedDll.LV_GetError(lResult, 256, ErrorInfo)
        End If
    End Sub

    Private Sub TimerLEDStop_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLEDStop.Tick
        ' Restores the STOP screen on the panel address held in TmpLED, then disables the timer so
        ' it does not fire again until the next vehicle restarts it.
        If TmpLED.Trim <> "" Then
            LEDPeDIkhana("", TmpLED)
        End If
        TimerLEDStop.Enabled = False
    End Sub

    ''' <summary>
    ''' Initialises the TW-IR102 SDK with the callbacks, starts its log when F_Init returns 0, then
    ''' opens record listening on the local IP at port 9999. A non-zero result from F_StartRecord
    ''' shows an error box.
    ''' </summary>
    Private Sub startTWIR()
        Dim ret As String
        Dim ret2 As Integer

        Try
            TWIR102Port = 9999

            ' The record callback goes on to update form controls through SetText, and this switch
            ' stops WinForms from raising on calls that arrive off the UI thread.
            System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False

            ' The delegate is kept in a field so it stays referenced for as long as the SDK may
            ' call it.
            _P_RECORD_CALLBACK = New B100Demo.B100API.P_RECORD_CALLBACK(AddressOf Me.P_RECORD_CALLBACK)

            Dim iret As Integer
            iret = B100Demo.B100API.F_Init(_P_ENROLL_CALLBACK, _P_MSG_CALLBACK, _P_RECORD_CALLBACK)
            If iret <> 0 Then
            Else
                B100Demo.B100API.F_StartLog(1)
            End If

            ret = GetIP()
            ret2 = B100Demo.B100API.F_StartRecord(ret, Integer.Parse(TWIR102Port))
            If ret2 = 0 Then
            Else
                XtraMessageBox.Show(ulf, "<size=10>Cannot Open Port For TW-IR102</size>", "<size=9>Error</size>")
            End If

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Handles one TW-IR102 record and returns -1 only when the work number is empty, otherwise 0.
    ''' Unknown cards are displayed as "Not registered" and nothing is stored for them.
    ''' </summary>
    Private Function P_RECORD_CALLBACK(ByVal ip As String, ByVal dev As String, ByVal userid As String, ByVal sWorksn As String, ByVal sName As String, _
    ByVal idCard As String, ByVal icCard As String, ByVal datetime As String, ByVal recogtype As String) As Integer

        Try
            Dim punchRec As New RecordCallbackPunch

            Dim con As SqlConnection
            Dim conA As OleDbConnection
            Dim sql, paycode, recogMode, machinerawpunchT As String
            Dim ds As DataSet
            Dim empId As Integer
            Dim LEDIP As String
            If Common.servername = "Access" Then
                conA = New OleDbConnection(Common.ConnectionString)
            Else
                con = New SqlConnection(Common.ConnectionString)
            End If

            punchRec.CardNo = sWorksn

            If punchRec.CardNo = "" Then
                Return -1
            End If

            punchRec.PunchTime = datetime


            paycode = ""
            recogMode = ""
            Try
                recogMode = recogtype.ToUpper
            Catch ex As Exception
                recogMode = ""
            End Try
            PunchTime = Convert.ToDateTime(punchRec.PunchTime.ToString)

            ' Numeric card numbers are padded to twelve digits, so "4521" and "0004521" both
            ' become "000000004521"; other card numbers are used as sent.
            If IsNumeric(punchRec.CardNo) = True Then
                machinerawpunchT = Convert.ToInt64(punchRec.CardNo).ToString("000000000000")
            Else
                machinerawpunchT = punchRec.CardNo
            End If

            punchRec.MachineNo = ""
            punchRec.InOut = ""

            LEDIP = ""
            machine = dev
            ' The device identifier is matched against MAC_ADDRESS; with no matching row
            ' MachineNo, InOut and LEDIP stay empty.
            sql = "SELECT ID_NO, IN_OUT, LEDIP from tblMachine where MAC_ADDRESS=@mac"
            ds = New DataSet
            If Common.servername = "Access" Then
                adapA = New OleDbDataAdapter(sql, Common.con1)
                adapA.SelectCommand.Parameters.AddWithValue("@mac", machine)
                adapA.Fill(ds)
            Else
                adap = New SqlDataAdapter(sql, con)
                adap.SelectCommand.Parameters.AddWithValue("@mac", machine)
                adap.Fill(ds)
            End If

            If ds.Tables(0).Rows.Count > 0 Then
                punchRec.MachineNo = ds.Tables(0).Rows(0)("ID_NO").ToString.Trim
                punchRec.InOut = ds.Tables(0).Rows(0)("IN_OUT").ToString.Trim
                LEDIP = ds.Tables(0).Rows(0)("LEDIP").ToString.Trim
            End If


            ' For a machine marked "B", the direction comes from how many punches the card already
            ' has that day: 0 or 2 gives "I", 1 or 3 gives "O".
            If punchRec.InOut = "B" Then
                Dim ds1 As DataSet = New DataSet

                Dim sSql As String
                If Common.servername = "Access" Then
                    ' Both dialects compare the day as a yyyy-MM-dd string, FORMAT in Access and
                    ' CONVERT style 23 in SQL Server.
                    sSql = "select count (CARDNO) from MachineRawPunch where CARDNO = @card and FORMAT(OFFICEPUNCH, 'yyyy-MM-dd') = @day"
                    Dim adp As New OleDbDataAdapter(sSql, Common.con1)
                    adp.SelectCommand.Parameters.AddWithValue("@card", machinerawpunchT)
                    adp.SelectCommand.Parameters.AddWithValue("@day", Convert.ToDateTime(punchRec.PunchTime.ToString).ToString("yyyy-MM-dd"))
                    adp.Fill(ds1)
                Else
                    sSql = "select count (CARDNO) from MachineRawPunch where CARDNO = @card and convert(varchar, OFFICEPUNCH, 23) = @day"
                    Dim adp As New SqlDataAdapter(sSql, con)
                    adp.SelectCommand.Parameters.AddWithValue("@card", machinerawpunchT)
                    adp.SelectCommand.Parameters.AddWithValue("@day", Convert.ToDateTime(punchRec.PunchTime.ToString).ToString("yyyy-MM-dd"))
                    adp.Fill(ds1)
                End If

                If ds1.Tables(0).Rows(0)(0) = 0 Then
                    punchRec.InOut = "I"
                Else
                    If ds1.Tables(0).Rows(0)(0) Mod 2 = 0 Then
                        punchRec.InOut = "I"
                    Else
                        punchRec.InOut = "O"
                    End If
                End If
            End If

            ' The employee row is found by PRESENTCARDNO joined to its group; only the first row
            ' is used.
            sql = "select * from tblemployee, EmployeeGroup where PRESENTCARDNO=@card and EmployeeGroup.GroupId=TblEmployee.EmployeeGroupId"
            ds = New DataSet
            If Common.servername = "Access" Then
                adapA = New OleDbDataAdapter(sql, Common.con1)
                adapA.SelectCommand.Parameters.AddWithValue("@card", machinerawpunchT)
                adapA.Fill(ds)
            Else
                adap = New SqlDataAdapter(sql, con)
                adap.SelectCommand.Parameters.AddWithValue("@card", machinerawpunchT)
                adap.Fill(ds)
            End If

            punchRec.Paycode = ""
            punchRec.EmpName = ""
            If ds.Tables(0).Rows.Count > 0 Then
                punchRec.EmpName = ds.Tables(0).Rows(0)("EMPNAME").ToString.Trim
                ' Falls back to the name sent by the device when the stored EMPNAME is blank.
                If punchRec.EmpName = "" Then punchRec.EmpName = sName
                punchRec.Paycode = ds.Tables(0).Rows(0)("Paycode").ToString.Trim
                empId = CInt(ds.Tables(0).Rows(0)("Id"))

                sql = "insert into MachineRawPunch ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE]) values(@card,@punch,'N', 'N','',@mcno,@inout,@paycode ) "
                ' MachineRawPunch always stores the minute with seconds set to 00, so 09:15:42 is
                ' stored as 09:15:00; MachineRawPunchAll keeps the seconds only when AllowSeconds
                ' is "Y".
                Dim punchValue As String = Convert.ToDateTime(punchRec.PunchTime.ToString).ToString("yyyy-MM-dd HH:mm:00")
                Dim sqlAll As String = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE]) values(@card,@punch,'N', 'N','',@mcno,@inout,@paycode ) "
                Dim punchAllValue As String = ""
                If Common.AllowSeconds = "Y" Then
                    punchAllValue = Convert.ToDateTime(punchRec.PunchTime.ToString).ToString("yyyy-MM-dd HH:mm:ss")
                Else
                    punchAllValue = Convert.ToDateTime(punchRec.PunchTime.ToString).ToString("yyyy-MM-dd HH:mm:00")
                End If
                Try


                    If Common.servername = "Access" Then
                        If Common.con1.State <> ConnectionState.Open Then
                            Common.con1.Open()
                        End If
                        ' Each insert has its own Try. A failure of the MachineRawPunch insert,
                        ' other than a punch already stored for that minute, closes the
                        ' connection and returns before the punch is shown, copied or texted.
                        Try
                            cmd1 = New OleDbCommand(sql, Common.con1)
                            AddRawPunchParameters(cmd1, machinerawpunchT, punchValue, punchRec.MachineNo, punchRec.InOut, punchRec.Paycode)
                            cmd1.ExecuteNonQuery()
                        Catch ex As Exception
                            If Not ex.ToString.Contains("duplicate values") Then
                                Common.con1.Close()
                                Return 0
                            End If
                        End Try
                        Try
                            ' A failed MachineRawPunchAll insert is ignored and processing carries
                            ' on to the parallel copy and SMS.
                            cmd1 = New OleDbCommand(sqlAll, Common.con1)
                            AddRawPunchParameters(cmd1, machinerawpunchT, punchAllValue, punchRec.MachineNo, punchRec.InOut, punchRec.Paycode)
                            cmd1.ExecuteNonQuery()
                        Catch ex As Exception
                        End Try

                        If Common.con1.State <> ConnectionState.Closed Then
                            Common.con1.Close()
                        End If
                    Else
                        If con.State <> ConnectionState.Open Then
                            con.Open()
                        End If
                        Try
                            cmd = New SqlCommand(sql, con)
                            AddRawPunchParameters(cmd, machinerawpunchT, punchValue, punchRec.MachineNo, punchRec.InOut, punchRec.Paycode)
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                            If Not ex.ToString.Contains("Violation of PRIMARY KEY constraint") Then
                                con.Close()
                                Return 0
                            End If
                        End Try
                        Try
                            cmd = New SqlCommand(sqlAll, con)
                            AddRawPunchParameters(cmd, machinerawpunchT, punchAllValue, punchRec.MachineNo, punchRec.InOut, punchRec.Paycode)
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                        End Try
                        If con.State <> ConnectionState.Closed Then
                            con.Close()
                        End If
                    End If

                    ' The parallel copy runs on its own thread, so the callback does not wait for
                    ' it.
                    If Common.IsParallel = "Y" Then
                        Dim FUN_CALL As New System.Threading.Thread(AddressOf punchRec.CopyToParallel)
                        FUN_CALL.Start()
                        FUN_CALL.IsBackground = True
                    End If

                    ' The SMS policy is loaded on first use, while g_SMSApplicable is still empty.
                    If Common.g_SMSApplicable = "" Then
                        Common.Load_SMS_Policy()
                    End If

                    If Common.g_SMSApplicable = "Y" Then
                        If Common.g_isAllSMS = "Y" Then
                            Try
                                ' ds still holds the employee row here, so the message goes to
                                ' that employee's TELEPHONE1 when it is not blank.
                                If ds.Tables(0).Rows(0)("TELEPHONE1").ToString.Trim <> "" Then
                                    Dim smsmessage As String = ""
                                    Dim smstemplate As String = ""

                                    ' With device-wise direction on, "I" and "O" pick the In or
                                    ' Out content and template; otherwise the general content and
                                    ' template are used.
                                    If Common.g_DeviceWiseInOut = "Y" Then
                                        If punchRec.InOut = "I" Then
                                            smsmessage = Common.g_InContent1 & " " & Convert.ToDateTime(punchRec.PunchTime.ToString).ToString("yyyy-MM-dd HH:mm") & " " & Common.g_InContent2
                                            smstemplate = Common.InTemplate
                                        ElseIf punchRec.InOut = "O" Then
                                            smsmessage = Common.g_OutContent1 & " " & Convert.ToDateTime(punchRec.PunchTime.ToString).ToString("yyyy-MM-dd HH:mm") & " " & Common.g_OutContent2
                                            smstemplate = Common.OutTemplate
                                        End If
                                    Else
                                        smsmessage = Common.g_AllContent1 & " " & Convert.ToDateTime(punchRec.PunchTime.ToString).ToString("yyyy-MM-dd HH:mm") & " " & Common.g_AllContent2
                                        smstemplate = Common.AllTemplate
                                    End If

                                    ' The employee name leads the message, followed by the first
                                    ' content part, the punch time as yyyy-MM-dd HH:mm and the
                                    ' second content part.
                                    smsmessage = punchRec.EmpName & " " & smsmessage


                                    Cn.sendSMS(ds.Tables(0).Rows(0)("TELEPHONE1").ToString.Trim, smsmessage, smstemplate)
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    End If

                Catch ex As Exception
                End Try
                ' The punch is shown for a registered card even when the storing steps inside the
                ' Try above threw.
                SetText(machinerawpunchT, punchRec.Paycode, punchRec.EmpName, recogMode, Convert.ToDateTime(punchRec.PunchTime.ToString), machine, punchRec.MachineNo, LEDIP, empId)
            Else
                SetText(machinerawpunchT, "", "Not registered", recogMode, Convert.ToDateTime(punchRec.PunchTime.ToString), machine, punchRec.MachineNo, LEDIP, empId)
            End If
        Catch ex As Exception
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Adds the five insert parameters through DbCommand so one routine serves both OleDbCommand
    ''' and SqlCommand. The order card, punch, mcno, inout, paycode matches the placeholders in both
    ''' inserts, which matters for OleDb because it binds parameters by position, not by name.
    ''' </summary>
    Private Shared Sub AddRawPunchParameters(ByVal command As System.Data.Common.DbCommand, ByVal cardNo As String, ByVal punch As String, ByVal machineNo As String, ByVal inOut As String, ByVal payCode As String)
        Dim names() As String = {"@card", "@punch", "@mcno", "@inout", "@paycode"}
        Dim values() As String = {cardNo, punch, machineNo, inOut, payCode}
        For idx As Integer = 0 To names.Length - 1
            Dim param As System.Data.Common.DbParameter = command.CreateParameter()
            param.ParameterName = names(idx)
            param.Value = values(idx)
            command.Parameters.Add(param)
        Next
    End Sub

    ''' <summary>
    ''' Drains the H-series log on each tick by calling CmdExtractLastDailyEntry until it returns
    ''' non-zero, sending each valid entry to the grid tagged "Bio1Eco".
    ''' </summary>
    Private Sub TimerBioEco_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBioEco.Tick
        Dim Dat As DateTime
        Dim m1_RetValue As Integer
        Dim count As UInt32 = 0
        Dim sylog As dralaVia.HSeriesSampleCSharp.SyLogRecordEX

        Dim p_year As UShort
        Dim p_month As Byte
        Dim p_day As Byte
        Dim p_hour As Byte
        Dim p_minuate As Byte
        Dim p_second As Byte

        Dim clockID As Byte
        Dim stateID As Byte
        Dim alarmStatue As Byte
        Dim antipassbackStatue As Byte
        Dim extraStatue As Byte

        Dim cardNumberS As String = ""

        Do While (m1_RetValue = 0)
            count = 0
            sylog = New dralaVia.HSeriesSampleCSharp.SyLogRecordEX
            m1_RetValue = dralaVia.HSeriesSampleCSharp.SyFunctions.CmdExtractLastDailyEntry(sylog, count)

            If (m1_RetValue = 0) Then
                ' User IDs 0 and above 65534 are skipped; Continue Do re-tests the loop condition,
                ' still 0, so the next entry is fetched.
                If sylog.wUserID = 0 Or sylog.wUserID > 65534 Then : Continue Do
                End If

                dralaVia.HSeriesSampleCSharp.SyFunctions.DecodeSyDailyEntryType(sylog.cLogType, clockID, stateID, alarmStatue, antipassbackStatue, extraStatue)
                dralaVia.HSeriesSampleCSharp.SyFunctions.DecodeSyDailyEntryTime(sylog.sRecordTime, p_second, p_minuate, p_hour, p_day, p_month, p_year)
                ' The record time is decoded into parts first because DateTime needs them
                ' separately.
                Dat = New DateTime(p_year, p_month, p_day, p_hour, p_minuate, p_second)
                ' Only the low 16 bits of count are kept, so 0x12345 becomes 0x2345, which is
                ' 9029.
                count = CStr(count And &HFFFFL)
                funcShowGeneralLogDataToGrid(CStr(sylog.wUserID), clockID, 0, Dat, True, "", 0, CStr(count), "", "", "Bio1Eco", "")
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Handles one FPCLOCK log event, acknowledging it to the device first and then showing it in
    ''' the grid tagged "TF-01" with a Fahrenheit value.
    ''' </summary>
    Private Sub AxFPCLOCK_Svr1_OnReceiveGLogData(ByVal sender As System.Object, ByVal e As AxFPCLOCK_SVRLib._DFPCLOCK_SvrEvents_OnReceiveGLogDataEvent) Handles AxFPCLOCK_Svr1.OnReceiveGLogData
        Try
            Dim TCode As Integer = 1
            Dim PCode As String = e.anSEnrollNumber.ToString.Trim
            Dim VCode As DateTime = Convert.ToDateTime(e.anLogDate.ToString.Trim)
            Dim ADC As String = e.astrDeviceIP.ToString.Trim.Replace(" ", "")
            Dim VDate As String = e.vnDeviceID.ToString.Trim
            Dim Mode As String = e.anInOutMode.ToString.Trim
            Dim vmode As String = e.anVerifyMode.ToString.Trim

            Dim MachinePrimary As Long = 0

            ' The acknowledgement is sent before the enroll-number check, so records that are then
            ' skipped are still acknowledged.
            AxFPCLOCK_Svr1.SendResultandTime(e.linkindex, e.vnDeviceID, e.anSEnrollNumber, TCode)
            If e.anSEnrollNumber = 0 Or e.anSEnrollNumber.ToString = "" Then
                Return
            End If

            Dim CardSrno As String = e.anSN.ToString.Trim

            Dim TF01HF As Double = 0
            Dim TF01CF As Double = 0

            Try
                ' A verify-mode value above 40 is turned into a reading: (250 + v) / 10, then
                ' converted with the Celsius-to-Fahrenheit formula. For v = 115 that gives 36.5,
                ' then 97.7.
                If CDbl(vmode) > 40 Then
                    TF01HF = CDbl(vmode)
                    TF01HF = (250 + TF01HF) / 10
                    TF01CF = Math.Round((TF01HF * 9) / 5 + 32, 2)
                End If
            Catch ex As Exception
            End Try

            If e.anSEnrollNumber.ToString.Trim <> "0" Then
                ' The grid receives the record's serial number as the card, with the verify and
                ' in/out modes as numbers and the device ID string.
                funcShowGeneralLogDataToGrid(CardSrno, CLng(vmode), CLng(Mode), VCode, False, ADC, TF01Port, VDate, "", "", "TF-01", CStr(TF01CF))
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message + "AxFPCLOCK_Svr1_OnReceiveGLogData")
        End Try
    End Sub

    ''' <summary>
    ''' Handles HTTP-style identify callbacks from the Ultra800: it collects the full body, replies
    ''' with a success JSON, then passes the body to SaveAttUltra800.
    ''' </summary>
    Private Sub TcpServerUltra800_OnDataAvailable(ByVal connection As tcpServer.TcpServerConnection) Handles TcpServerUltra800.OnDataAvailable
        Try
            ' This wait is shorter than the one in tcpServer1_OnDataAvailable. Only bytes present
            ' when it ends are read here; the rest of a callback body its Content-Length announces
            ' is read below.
            System.Threading.Thread.Sleep(500)
            Dim dataFromSvr As Byte()
            Try
                dataFromSvr = readStream(connection.Socket)
            Catch e As Exception
                Return
            End Try
            Dim ss As String = System.Text.Encoding.ASCII.GetString(dataFromSvr)
            If ss.Trim <> "" Then
                If dataFromSvr.Length > 0 Then
                    ' Only identify callbacks are handled; the body starts after the first blank
                    ' line that ends the headers.
                    If ss.Contains("/lan/IdentifyCallBack") Then
                        Dim s As String
                        Dim index As Integer = ss.IndexOf(vbCrLf + vbCrLf, 1)
                        s = ss.Substring(index + 4)
                        ' When the Content-Length header announces more body bytes than have arrived,
                        ' the rest is read from the connection before the body is used.
                        Dim length = System.Text.RegularExpressions.Regex.Match(ss.Substring(0, Math.Max(index, 0)), "(?im)^Content-Length:\s*(\d+)")
                        ' If Content-Length is 300 and 180 body characters have arrived, 120 more
                        ' bytes are read; the loop stops early if the stream ends and Read returns
                        ' 0.
                        If length.Success AndAlso CInt(length.Groups(1).Value) > s.Length Then
                            Dim rest(CInt(length.Groups(1).Value) - s.Length - 1) As Byte
                            Dim got As Integer = 0
                            Do While got < rest.Length
                                Dim n As Integer = connection.Socket.GetStream.Read(rest, got, rest.Length - got)
                                If n = 0 Then Exit Do
                                got += n
                            Loop
                            s &= System.Text.Encoding.ASCII.GetString(rest, 0, got)
                        End If

                        ' The reply is sent before the body is saved, so the device gets its
                        ' answer even if saving then throws. The JSON is plain ASCII, which gb2312
                        ' encodes to the same bytes.
                        Dim datatosend As String = "{""result"":1,""success"":true}"
                        Dim ub As Byte() = System.Text.Encoding.GetEncoding("gb2312").GetBytes(datatosend)
                        Dim i As Integer
                        If connection.Socket.Connected Then
                            i = connection.Socket.Client.Send(ub, ub.Length, SocketFlags.None)
                            If i = -1 Then
                            Else

                            End If
                        Else

                        End If

                        ' The saved body may be shorter than Content-Length announced if the
                        ' connection closed before all of it arrived.
                        SaveAttUltra800(s)

                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
