' Downloads attendance punches from every device selected in GridView1 and turns them into
' processed attendance. The loop picks a branch by the row's DeviceType text. Each branch talks to
' its device through its own SDK, socket or HTTP client and hands each punch to a Common routine
' together with the shared File_Name, pur, OPERATION_TYPE and location values. Most branches then
' stamp tblMachine with the download time and re-run attendance processing for each distinct
' employee seen. Devices that fail are collected in failedDevices and reported in one message
' after the splash form closes. The grid is reloaded only when no device failed.
Imports System.ComponentModel
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports AlraTo.UMXClient
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen
Imports dralaVia.AcsDemo
Imports dralaVia.AscDemo
Imports dralaVia.HSeriesSampleCSharp
Imports luxand
Imports Newtonsoft
Imports Newtonsoft.Json
Imports System.Runtime.InteropServices
Imports dralaVia.sbxpc
Imports System.Management
Imports System.Security.Cryptography
Imports Oracle.ManagedDataAccess.Types
Imports NetSDKCS

Partial Public Class XtraDevice
    Inherits XtraUserControl

    ''' <summary>
    ''' type selects the download mode: "A" requests all stored logs and "N" requests only logs the
    ''' device has not yet handed out. The method needs at least one selected grid row and
    ''' XtraDownloadLogs.IsDownload set to True, and it runs on the UI thread, using
    ''' Application.DoEvents to keep labels repainting.
    ''' </summary>
    Private Sub downloadLogs(ByVal type As Char)
        ' With no row selected, nothing is contacted and the only effect is the warning box.
        If GridView1.SelectedRowsCount = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select device</size>", "Failed")
            Return
        End If
        ' The flag is read from XtraDownloadLogs; when it is False the method returns silently,
        ' without a message or splash form.
        If Not XtraDownloadLogs.IsDownload Then
            Return
        End If
        ' new_val feeds the Common download functions and all feeds the AI Series command. Both
        ' are 0 for "A" and 1 for "N". Any other character skips both branches and leaves them at
        ' their default of 0, which is the "all logs" value.
        Dim all As Byte
        Dim new_val As Integer
        If type = "A" Then
            new_val = 0
            all = 0
        ElseIf type = "N" Then
            new_val = 1
            all = 1
        End If

        Dim snCn As Integer
        Dim IP_ As String
        Dim Port_ As Integer
        Dim timeOut_ As Integer
        Dim timeZone_ As Long
        Dim clrF As Boolean = False
        Dim snCard As Long
        Dim enScore As Long
        Dim errorCode As Integer
        ' Row handles of the selected rows. Devices are visited in this order, one after another,
        ' and a failure in one device does not stop the others.
        Dim indxs() As Integer = GridView1.GetSelectedRows()
        Dim co As Common = New Common()
        ' Holds the ID value, taken from the LOCATION column, of each device that could not be
        ' downloaded. These entries are joined into the final failure message.
        Dim failedDevices As New List(Of String)
        Dim TranDate As DateTime = Now

        ' One text file per run, named from the run start time with the pattern yyyyMMddHHmmss
        ' under Data in the current working directory. For example, a run started at 14:05:09
        ' writes to a file whose name ends in 140509.txt. The TrueFace, HKSeries and IriGoPlus
        ' branches replace this path with a fresh timestamp for their own device.
        Dim File_Name As String = System.Environment.CurrentDirectory & "\Data\" & TranDate.ToString("yyyyMMddHHmmss") & ".txt"

        ' The wait form stays up for the whole loop. Branches that show a message box close it
        ' first and show it again afterwards, so the box is not hidden behind it.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        For Each _editedRow As Integer In indxs
            ' ID comes from the LOCATION column and is used as the device's network address.
            ' location comes from the ID_NO column and is used as the machine key in tblMachine
            ' updates and in the LogPost text.
            Dim ID As Object = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("LOCATION"))
            Dim OPERATION_TYPE As String = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("IN_OUT")).ToString.Trim
            ' Application.DoEvents lets the label repaint, because the device calls below block
            ' the UI thread.
            XtraMasterTest.LabelControlStatus.Text = "Connecting " & ID & "..."
            Application.DoEvents()

            Dim location As Object = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("ID_NO"))
            Dim deviceType As Object = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("DeviceType"))
            Dim inout As Object = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("A_R"))
            Dim pur As Object = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("Purpose"))
            Dim HLogin As String
            Dim HPwd As String
            ' Any failure while reading or converting the cell, such as a DBNull value assigned to
            ' a String, leaves the login empty instead of aborting the device.
            Try
                HLogin = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("HLogin"))
            Catch e As Exception
                HLogin = ""
            End Try
            Try
                HPwd = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("HPassword"))
            Catch e As Exception
                HPwd = ""
            End Try
            ' Each device type string must match exactly after trimming; a row whose type matches
            ' no branch only reaches the LogPost call at the end of the iteration.
            If deviceType.ToString.Trim = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then
                snCn = location.ToString
                IP_ = ID.ToString
                Port_ = 5005
                timeOut_ = 0
                timeZone_ = 5000
                snCard = 0
                enScore = 1261
                ' The Common routine performs the whole download for this device family and
                ' reports its outcome as text. Only the exact string "Success" counts as success.
                Dim res As String = co.funcGetGeneralLogData(snCn, IP_, Port_, timeZone_, snCard, timeOut_, enScore, new_val, clrF, inout, pur, OPERATION_TYPE, location, File_Name, False)

                If res <> "Success" Then
                    ' A serial-number rejection is shown to the user at once and is not added to
                    ' failedDevices, so it does not appear in the summary message.
                    If res.Contains("Invalid Serial number") Then
                        SplashScreenManager.CloseForm(False)
                        XtraMessageBox.Show(ulf, "<size=10>" & res & "</size>", "<size=9>Error</size>")
                        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                        Continue For
                    Else
                        failedDevices.Add(ID.ToString)
                    End If
                End If
            ElseIf deviceType.ToString.Trim = "ZK(TFT)" Or deviceType.ToString.Trim = "Bio-1Pro/ATF305Pro/ATF686Pro" Then

                ' ZK-protocol devices are driven directly through the zkemkeeper COM object.
                ' Punches are pulled record by record, then attendance is reprocessed here for
                ' each employee seen.
                Dim iMachineNumber As Integer
                Dim EnrollNo As String = ""
                Dim ValidateSerial As Boolean
                ' For this family the commkey column holds the device communication password, and
                ' it must be set before Connect_Net. Other branches read the same column as an
                ' address (AI Series) or a port (TrueFace).
                Dim commKey As Integer = Convert.ToInt32(GridView1.GetRowCellValue(_editedRow, GridView1.Columns("commkey")))
                Dim objZK As CommonZK = New CommonZK
                Dim data_saved As Boolean
                Dim dtprevDate As DateTime

                Dim Process22 As Common = New Common
                Dim cz1 As zkemkeeper.CZKEM = New zkemkeeper.CZKEM
                Dim bIsConnected As Boolean = False
                cz1.SetCommPassword(Convert.ToInt32(commKey))
                ' The device address comes from the LOCATION value, and the port is fixed at 4370.
                bIsConnected = cz1.Connect_Net(ID.ToString, 4370)
                If bIsConnected = True Then
                    iMachineNumber = 1
                    cz1.RegEvent(iMachineNumber, 65535)
                    ' The device is disabled while its log is read and enabled again after
                    ' reading, before Disconnect. The serial-rejection path also re-enables it
                    ' before leaving.
                    cz1.EnableDevice(iMachineNumber, False)
                    Dim SerialNo1 As String = ""
                    ValidateSerial = cz1.GetSerialNumber(iMachineNumber, SerialNo1)
                    ' The serial number reported by the device must be found in
                    ' license.DeviceSerialNo. Otherwise the device is released, the user is told,
                    ' and the loop moves to the next device without recording a failure.
                    If license.DeviceSerialNo.Contains(SerialNo1.Trim) Then
                        'proceed
                    Else
                        SplashScreenManager.CloseForm(False)
                        cz1.EnableDevice(iMachineNumber, True)
                        cz1.Disconnect()
                        XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " & SerialNo1 & "</size>", "<size=9>Error</size>")
                        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                        Continue For
                    End If
                    ' These calls load the log into the SDK's buffer, either the whole log or only
                    ' new entries. A False result sends control to the error-code branch below.
                    If type = "A" Then
                        data_saved = cz1.ReadGeneralLogData(iMachineNumber)
                    ElseIf type = "N" Then
                        data_saved = cz1.ReadNewGLogData(iMachineNumber)
                    End If
                    If data_saved Then

                        XtraMasterTest.LabelControlStatus.Text = "Downloading from " & ID.ToString & "..."
                        Application.DoEvents()

                        Dim Gverifymode As Integer
                        Dim Ginoutmode As Integer
                        Dim dwYear As Integer
                        Dim dwMonth As Integer
                        Dim dwDay As Integer
                        Dim dwHour As Integer
                        Dim dwMinute As Integer
                        Dim dwSecond As Integer
                        Dim idwErrorCode As Integer
                        ' Counts the records read so far. Only record number 0 sets dtprevDate, so
                        ' the first punch the device returns becomes the start of the reprocessing
                        ' window.
                        Dim iGLCount As Integer = 0
                        Dim Paycodes As List(Of String) = New List(Of String)
                        ' SSR_GetGeneralLogData returns True once per buffered record and fills
                        ' the ByRef outputs each time. The loop ends when it returns False.
                        While (cz1.SSR_GetGeneralLogData(iMachineNumber, EnrollNo, Gverifymode, Ginoutmode, dwYear, dwMonth, dwDay,
                                                  dwHour, dwMinute, dwSecond, idwErrorCode))
                            Paycodes.Add(EnrollNo)
                            Dim ds As String
                            ' Builds the time as yyyy-MM-dd HH:mm:ss with two-digit padding, so
                            ' month 3 and minute 5 become "03" and "05". CDate below and the
                            ' Common routine both receive this string.
                            ds = dwYear.ToString & "-" & dwMonth.ToString("00") & "-" & dwDay.ToString("00") _
                                    & " " & dwHour.ToString("00") & ":" & dwMinute.ToString("00") & ":" & dwSecond.ToString("00")

                            If iGLCount = 0 Then
                                dtprevDate = CDate(ds)
                            End If
                            ' Each punch is passed to the Common routine together with the
                            ' purpose, the IN_OUT value, the machine key and the run's text file.
                            ' The last argument is an empty string.
                            Process22.funcGetGeneralLogDataZK(EnrollNo, Gverifymode, Ginoutmode, ds, idwErrorCode, pur, OPERATION_TYPE, location, File_Name, "")
                            iGLCount = iGLCount + 1
                        End While
                        ' The timestamp is built into the SQL text and the machine key is bound as
                        ' a parameter. The same statement appears after every successful download
                        ' branch.
                        Dim Sql As String = "UPDATE tblMachine set  [LastDownloaded] ='" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "', Status ='Online' where ID_NO=@ID_NO"
                        ' Common.servername chooses between the OleDb connection con1 (Access) and
                        ' the SqlClient connection con. Both are shared static connections, opened
                        ' here if needed and closed after the command.
                        If Common.servername = "Access" Then
                            If Not (Common.con1.State = ConnectionState.Open) Then
                                Common.con1.Open()
                            End If
                            Dim cmd_1 As OleDb.OleDbCommand
                            cmd_1 = New OleDb.OleDbCommand(Sql, Common.con1)
                            cmd_1.Parameters.AddWithValue("@ID_NO", Convert.ToString(location))
                            cmd_1.ExecuteNonQuery()
                            If Common.con1.State <> ConnectionState.Closed Then
                                Common.con1.Close()
                            End If
                        Else
                            If Not (Common.con.State = ConnectionState.Open) Then
                                Common.con.Open()
                            End If
                            Dim cmd_1 As SqlClient.SqlCommand
                            cmd_1 = New SqlClient.SqlCommand(Sql, Common.con)
                            cmd_1.Parameters.AddWithValue("@ID_NO", Convert.ToString(location))
                            cmd_1.ExecuteNonQuery()
                            If Common.con.State <> ConnectionState.Closed Then
                                Common.con.Close()
                            End If
                        End If
                        ' Employees with many punches are reprocessed only once. Distinct keeps
                        ' the first occurrence of each enroll number.
                        Dim DISTINCT_PAYCODES() As String = Paycodes.Distinct().ToArray()
                        Dim SQL_PAYCODE_CARDNO As String
                        Dim ds1 As DataSet = New DataSet

                        For i As Integer = 0 To DISTINCT_PAYCODES.Length - 1
                            Dim card As String
                            ' Numeric enroll numbers are zero-padded to twelve digits to match
                            ' PRESENTCARDNO. For example, "1234" becomes "000000001234".
                            ' Non-numeric values are used as they are.
                            If IsNumeric(DISTINCT_PAYCODES(i)) Then
                                card = Convert.ToInt64(DISTINCT_PAYCODES(i)).ToString("000000000000")
                            Else
                                card = DISTINCT_PAYCODES(i)
                            End If
                            ' Only active employees that have a shift-master row and a matching
                            ' employee group are returned. The group Id chooses the processing
                            ' rules.
                            SQL_PAYCODE_CARDNO = "select TblEmployee.PAYCODE, tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK, EmployeeGroup.Id" _
                                            & " from TblEmployee, tblEmployeeShiftMaster, EmployeeGroup" _
                                            & " where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE" _
                                            & " and TblEmployee.ACTIVE = 'Y' and TblEmployee.PRESENTCARDNO = @CARDNO  and TblEmployee.EmployeeGroupId=EmployeeGroup.GroupId "
                            ds1 = New DataSet
                            If Common.servername = "Access" Then
                                Dim da_PAYCODE_CARDNO As OleDb.OleDbDataAdapter
                                da_PAYCODE_CARDNO = New OleDb.OleDbDataAdapter(SQL_PAYCODE_CARDNO, Common.con1)
                                da_PAYCODE_CARDNO.SelectCommand.Parameters.AddWithValue("@CARDNO", card)
                                da_PAYCODE_CARDNO.Fill(ds1)
                            Else
                                Dim da_PAYCODE_CARDNO As SqlClient.SqlDataAdapter
                                da_PAYCODE_CARDNO = New SqlClient.SqlDataAdapter(SQL_PAYCODE_CARDNO, Common.con)
                                da_PAYCODE_CARDNO.SelectCommand.Parameters.AddWithValue("@CARDNO", card)
                                da_PAYCODE_CARDNO.Fill(ds1)
                            End If
                            ' When no active employee matches the card, that enroll number is
                            ' skipped. Otherwise only the first returned row is used, and
                            ' duplicate punches from dtprevDate onward are removed before
                            ' processing.
                            If ds1.Tables(0).Rows.Count > 0 Then
                                co.Remove_Duplicate_Punches(dtprevDate, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("Id"))
                                ' Round-the-clock employees are reprocessed from one day before
                                ' the first downloaded punch, so a shift that started the previous
                                ' day is covered. For example, a first punch at 02:00 starts
                                ' processing at 02:00 the day before.
                                If ds1.Tables(0).Rows(0).Item("ISROUNDTHECLOCKWORK").ToString = "Y" Then
                                    Process22.Process_AllRTC(dtprevDate.AddDays(-1), Now, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("Id"))
                                Else
                                    Process22.Process_AllnonRTC(dtprevDate, Now, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("Id"))

                                    ' Groups whose SHIFTTYPE is "M" get an extra multi-shift pass
                                    ' after the normal non-round-the-clock pass. The group is
                                    ' looked up in Common.EmpGrpArr by the same Id.
                                    If Common.EmpGrpArr(ds1.Tables(0).Rows(0).Item("Id")).SHIFTTYPE = "M" Then
                                        Process22.Process_AllnonRTCMulti(dtprevDate, Now, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("Id"))
                                    End If
                                End If
                            End If
                        Next
                    Else
                        Me.Cursor = Cursors.Default
                        ' When the read call fails with an error code of 0, the device is not
                        ' counted as failed and the summary still reports success for it.
                        cz1.GetLastError(errorCode)
                        If errorCode <> 0 Then
                            failedDevices.Add(ID.ToString)
                        End If
                    End If
                    cz1.EnableDevice(iMachineNumber, True)
                    If clrF Then
                        cz1.ClearGLog(iMachineNumber)
                    End If
                Else
                    ' Connection failure: the device is recorded as failed, and Continue For skips
                    ' the Rawdata cleanup and the LogPost call.
                    cz1.GetLastError(errorCode)
                    failedDevices.Add(ID.ToString)
                    Continue For
                End If

                cz1.Disconnect()
                ' Every ZK device that connected and passed the serial check clears the whole
                ' Rawdata table after disconnecting, whether or not logs were read.
                If Common.servername = "Access" Then
                    If Not (Common.con1.State = ConnectionState.Open) Then
                        Common.con1.Open()
                    End If
                    Dim cmd As OleDb.OleDbCommand
                    cmd = New OleDb.OleDbCommand("delete from Rawdata", Common.con1)
                    cmd.ExecuteNonQuery()
                    If Common.con1.State <> ConnectionState.Closed Then
                        Common.con1.Close()
                    End If
                Else
                    If Not (Common.con.State = ConnectionState.Open) Then
                        Common.con.Open()
                    End If
                    Dim cmd As SqlClient.SqlCommand
                    cmd = New SqlClient.SqlCommand("delete from Rawdata", Common.con)
                    cmd.ExecuteNonQuery()
                    If Common.con.State <> ConnectionState.Closed Then
                        Common.con.Close()
                    End If
                End If
            ElseIf deviceType = "Bio1Eco" Then
                ' The SyFunctions SDK keeps one open device at a time. The machine number comes
                ' from ID_NO, and inout chooses TCP ("T") or USB ("S").
                Dim commKey As Integer = Convert.ToInt32(GridView1.GetRowCellValue(_editedRow, GridView1.Columns("commkey")))
                ' Starts at a non-zero value, so an inout value other than "T" or "S" never opens
                ' a device and the row is counted as failed below.
                Dim Result As Integer = 5
                Dim iMachineNumber As UInt32 = Convert.ToUInt32(location)
                Dim StrSerial_Port As UInt32 = iMachineNumber
                Dim dtprevDate As DateTime
                If inout = "T" Then
                    Dim Safecode As UInt32 = 0
                    Dim SafeStr As String = Convert.ToString(commKey)
                    ' A key of "0" becomes "FFFFFFFF". Every key is then parsed as hexadecimal, so
                    ' commKey 1234 becomes 0x1234, which is 4660, and "FFFFFFFF" becomes
                    ' 4294967295.
                    If SafeStr = "0" Then
                        SafeStr = "FFFFFFFF"
                    End If
                    Try
                        Safecode = System.UInt32.Parse(SafeStr, System.Globalization.NumberStyles.HexNumber)
                    Catch errExp As Exception
                        XtraMessageBox.Show(ulf, "<size=10>Incorrect Comm Key</size>", "Failed")
                        ' The value 19 marks a key that could not be parsed and stops the network
                        ' settings below from being filled in.
                        Result = 19
                    End Try
                    Dim SetupInfo As HSeriesSampleCSharp.SyNetCfg
                    If Result <> 19 Then
                        SetupInfo.mIsTCP = HSeriesSampleCSharp.EM_SwitchOnOff.SY_ON
                        SetupInfo.mPortNo = 8000
                        SetupInfo.mIPAddr = New Byte(3) {}

                        ' Splits the dotted address into at most four bytes. A part that does not
                        ' parse as 0–255 becomes 255, and missing parts stay 0 from the new array.
                        ' For example, "10.0.x.5" gives 10, 0, 255 and 5.
                        Dim arrString = ID.Split("."c)
                        Dim Idx1 As Byte = 0
                        For Each str As String In arrString
                            Try
                                SetupInfo.mIPAddr(Idx1) = System.Convert.ToByte(str.Trim())
                            Catch ex As Exception
                                SetupInfo.mIPAddr(Idx1) = 255
                            End Try
                            Idx1 = Idx1 + 1
                            If (Idx1 > 3) Then
                                Exit For
                            End If
                        Next
                    End If
                    ' The structure is copied into unmanaged memory for CmdOpenDevice, and the
                    ' memory is freed in Finally even if the call throws.
                    Dim ptr As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(Of HSeriesSampleCSharp.SyNetCfg)(SetupInfo))
                    Try
                        Marshal.StructureToPtr(SetupInfo, ptr, False)
                        Result = SyFunctions.CmdOpenDevice(2, ptr, iMachineNumber, Safecode, 1)
                    Finally
                        Marshal.FreeHGlobal(ptr)
                    End Try
                ElseIf inout = "S" Then
                    ' USB devices are opened by driver name with the all-ones safe code, the same
                    ' value that a "0" key produces on the TCP path.
                    Dim lpName As String = "Finger Module USB Device"
                    Dim Safecode As UInt32 = 4294967295
                    Result = SyFunctions.CmdOpenDeviceByUsb(lpName, iMachineNumber, Safecode, 1)
                End If
                If Result <> 0 Then
                    failedDevices.Add(ID.ToString)
                    Continue For
                Else

                    ' A zero result means the device answered the connection test. Any other value
                    ' skips reading, but the unlock and close below still run.
                    Result = SyFunctions.CmdTestConn2Device()
                    If Result = 0 Then

                        ' This value is overwritten by the count call for "A" and "N". For any
                        ' other type it stays non-zero, so no records are read.
                        Result = 66
                        Dim Records As Integer = 0
                        Dim RecCount As Integer = 0
                        Dim ReadCount As Integer = 0
                        Dim cnt As Integer = 0
                        Dim AVOS As Byte = 0
                        Dim RelayNum As Integer = 0
                        Dim TypeField2 As Integer = 0
                        Dim TypeField3 As Integer = 0
                        Dim TypeField4 As Integer = 0
                        Dim usYear As UShort = 0
                        Dim [select] As String = ""
                        Dim userid As Integer = 0
                        Dim verifymode As Object = 0
                        Dim usMonth As UInteger = 0
                        Dim usDate As UInteger = 0
                        Dim usHour As UInteger = 0
                        Dim usMinute As UInteger = 0
                        Dim usSecond As UInteger = 0
                        Dim line As Integer = 0
                        Dim DatetimeValue As Date

                        ' The device is locked for the whole read and unlocked together with
                        ' CloseCom after the branch.
                        SyFunctions.CmdLockDevice()
                        If type = "A" Then
                            ' Records is the total log size and RecCount is the index where
                            ' reading starts. For "A" the start index is reset to 0 so the full
                            ' log is read; for "N" the device's own value is kept.
                            Result = SyFunctions.CmdGetCountOfValidDailyEntryRecord(Records, RecCount)
                            RecCount = 0
                        ElseIf type = "N" Then
                            Result = SyFunctions.CmdGetCountOfValidDailyEntryRecord(Records, RecCount)
                        End If
                        If Result = 0 Then

                            Dim ss As New StringBuilder
                            ' Records are fetched in chunks of at most 64. For example, with
                            ' Records = 150 and RecCount = 20, reads start at 20, 84 and 148 with
                            ' sizes 64, 64 and 2, and ReadCount then reaches 150.
                            ReadCount = RecCount
                            Dim fCnt As Integer = (Records - RecCount)
                            line = 0
                            Dim Paycodes As List(Of String) = New List(Of String)
                            While (ReadCount < Records)
                                If fCnt > 64 Then
                                    cnt = 64
                                Else
                                    cnt = fCnt
                                End If
                                ' The buffer is sized to the chunk, so cnt = 2 gives a two-element
                                ' array.
                                Dim zGLogList(cnt - 1) As HSeriesSampleCSharp.SyLogRecord
                                Result = SyFunctions.CmdGetValidDailyEntryRecord(zGLogList, ReadCount, cnt)
                                If Result = 0 Then
                                    For Idx2 As Integer = 0 To cnt - 1
                                        ' User IDs of 0 and above 65534 are skipped without
                                        ' becoming punches, and they do not advance line.
                                        If zGLogList(Idx2).wUserID = 0 Or zGLogList(Idx2).wUserID > 65534 Then
                                            Continue For
                                        End If
                                        userid = zGLogList(Idx2).wUserID
                                        SyFunctions.DecodeSyDailyEntryType(zGLogList(Idx2).cLogType, AVOS, RelayNum, TypeField2, TypeField3, TypeField4)
                                        ' The packed type and time fields are unpacked into
                                        ' separate values. The time parts then build the punch
                                        ' date.
                                        SyFunctions.DecodeSyDailyEntryTime(zGLogList(Idx2).sRecordTime, usSecond, usMinute, usHour, usDate, usMonth, usYear)

                                        DatetimeValue = New Date(usYear, usMonth, usDate, usHour, usMinute, usSecond)

                                        ' Keeps the low three bits of AVOS, so AVOS 13 gives 5.
                                        ' The value passed as verify mode below is the empty
                                        ' [select] string.
                                        verifymode = AVOS Mod 8
                                        Paycodes.Add(CStr(userid))
                                        If line = 0 Then
                                            dtprevDate = DatetimeValue
                                        End If
                                        ' The punch time is passed as CStr of the Date, so its
                                        ' format follows the current culture, unlike the fixed
                                        ' pattern used by the ZK branch.
                                        co.funcGetGeneralLogDataZK(CStr(userid), [select], "", CStr(DatetimeValue), "", pur, OPERATION_TYPE, location, File_Name, "")
                                        line = line + 1
                                    Next
                                End If
                                ' The position advances even when a chunk fetch failed, so a
                                ' failed chunk is skipped instead of retried and the loop always
                                ' ends.
                                ReadCount += cnt
                                fCnt = Records - ReadCount
                            End While
                            Dim Sql As String = "UPDATE tblMachine set  [LastDownloaded] ='" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "', Status ='Online' where ID_NO=@ID_NO"
                            If Common.servername = "Access" Then
                                If Not (Common.con1.State = ConnectionState.Open) Then
                                    Common.con1.Open()
                                End If
                                Dim cmd_1 As OleDb.OleDbCommand
                                cmd_1 = New OleDb.OleDbCommand(Sql, Common.con1)
                                cmd_1.Parameters.AddWithValue("@ID_NO", Convert.ToString(location))
                                cmd_1.ExecuteNonQuery()
                                If Common.con1.State <> ConnectionState.Closed Then
                                    Common.con1.Close()
                                End If
                            Else
                                If Not (Common.con.State = ConnectionState.Open) Then
                                    Common.con.Open()
                                End If
                                Dim cmd_1 As SqlClient.SqlCommand
                                cmd_1 = New SqlClient.SqlCommand(Sql, Common.con)
                                cmd_1.Parameters.AddWithValue("@ID_NO", Convert.ToString(location))
                                cmd_1.ExecuteNonQuery()
                                If Common.con.State <> ConnectionState.Closed Then
                                    Common.con.Close()
                                End If
                            End If
                            ' After the update, each distinct user ID goes through the same card
                            ' lookup and reprocessing as in the ZK branch, using co.
                            Dim DISTINCT_PAYCODES() As String = Paycodes.Distinct().ToArray()
                            Dim SQL_PAYCODE_CARDNO As String
                            Dim ds1 As DataSet = New DataSet

                            For i As Integer = 0 To DISTINCT_PAYCODES.Length - 1
                                Dim card As String
                                If IsNumeric(DISTINCT_PAYCODES(i)) Then
                                    card = Convert.ToInt64(DISTINCT_PAYCODES(i)).ToString("000000000000")
                                Else
                                    card = DISTINCT_PAYCODES(i)
                                End If
                                SQL_PAYCODE_CARDNO = "select TblEmployee.PAYCODE, tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK, EmployeeGroup.Id" _
                                                & " from TblEmployee, tblEmployeeShiftMaster, EmployeeGroup" _
                                                & " where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE" _
                                                & " and TblEmployee.ACTIVE = 'Y' and TblEmployee.PRESENTCARDNO = @CARDNO  and TblEmployee.EmployeeGroupId=EmployeeGroup.GroupId "
                                ds1 = New DataSet
                                If Common.servername = "Access" Then
                                    Dim da_PAYCODE_CARDNO As OleDb.OleDbDataAdapter
                                    da_PAYCODE_CARDNO = New OleDb.OleDbDataAdapter(SQL_PAYCODE_CARDNO, Common.con1)
                                    da_PAYCODE_CARDNO.SelectCommand.Parameters.AddWithValue("@CARDNO", card)
                                    da_PAYCODE_CARDNO.Fill(ds1)
                                Else
                                    Dim da_PAYCODE_CARDNO As SqlClient.SqlDataAdapter
                                    da_PAYCODE_CARDNO = New SqlClient.SqlDataAdapter(SQL_PAYCODE_CARDNO, Common.con)
                                    da_PAYCODE_CARDNO.SelectCommand.Parameters.AddWithValue("@CARDNO", card)
                                    da_PAYCODE_CARDNO.Fill(ds1)
                                End If
                                If ds1.Tables(0).Rows.Count > 0 Then
                                    co.Remove_Duplicate_Punches(dtprevDate, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("Id"))
                                    If ds1.Tables(0).Rows(0).Item("ISROUNDTHECLOCKWORK").ToString = "Y" Then
                                        co.Process_AllRTC(dtprevDate.AddDays(-1), Now, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("Id"))
                                    Else
                                        co.Process_AllnonRTC(dtprevDate, Now, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("Id"))

                                        If Common.EmpGrpArr(ds1.Tables(0).Rows(0).Item("Id")).SHIFTTYPE = "M" Then
                                            co.Process_AllnonRTCMulti(dtprevDate, Now, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("Id"))
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If

                ' Runs for every Bio1Eco device whose open call returned 0.
                SyFunctions.CmdUnLockDevice()
                SyFunctions.CloseCom()
            ElseIf deviceType = "EF45" Then
                ' EF45 devices are read through the UMXClient library. Only recognition events
                ' become punches, and the matched face image of each one is saved as a JPEG.
                XtraMasterTest.LabelControlStatus.Text = "Downloading from " & ID.ToString & "..."
                Application.DoEvents()

                ' The image folder is created once, next to the application executable, not under
                ' the current directory.
                Dim imageDir As String = My.Application.Info.DirectoryPath & "\EF45_LogsImages"
                If Not System.IO.Directory.Exists(imageDir) Then System.IO.Directory.CreateDirectory(imageDir)

                Dim dtprevDate As DateTime
                Dim client = CType(Nothing, AlraTo.UMXClient.Client)
                Dim connected As Boolean = False
                Try
                    ' co.initClientEF45 builds the client from the device address. StealConnect
                    ' must return True before GetLogs is called.
                    client = co.initClientEF45(ID)
                    connected = client.StealConnect(True, True, False, -1)
                    If connected Then
                        Dim Process22 As Common = New Common
                        ' GetLogs returns the device's whole log. A Nothing result skips punch
                        ' saving, the tblMachine update and processing, but the device is not
                        ' counted as failed.
                        Dim result = client.GetLogs()
                        If Not result Is Nothing Then
                            Dim yy As Integer = 0
                            Dim Paycodes As List(Of String) = New List(Of String)
                            For Each eachData As AlraTo.UMXClient.Entities.Log In result
                                ' Only events of type "Recognition" with a non-blank SubjectUID
                                ' are kept. SubjectUID serves as the enroll number and
                                ' eachData.Info as the verify mode.
                                If eachData.EventType = "Recognition" Then
                                    If Trim(eachData.SubjectUID) <> "" Then
                                        Paycodes.Add(eachData.SubjectUID)
                                        Dim ds As String
                                        ds = eachData.Timestamp.ToString("yyyy-MM-dd HH:mm:ss")
                                        ' Only the first kept event sets dtprevDate, making it the
                                        ' start of the reprocessing window.
                                        If yy = 0 Then
                                            dtprevDate = CDate(ds)
                                        End If
                                        Process22.funcGetGeneralLogDataZK(eachData.SubjectUID, eachData.Info, "", ds, "", pur, OPERATION_TYPE, location, File_Name, "")
                                        Try
                                            Dim bmp As Bitmap = eachData.MatchedFaceImage
                                            ' The face image is copied into a new bitmap and then
                                            ' redrawn onto a fresh bitmap of the same size. The
                                            ' redrawn copy is the one saved and disposed.
                                            Dim bmp1 As Bitmap = New Bitmap(eachData.MatchedFaceImage)
                                            Dim bitMapImage As Bitmap = New Bitmap(bmp1.Width, bmp1.Height)
                                            Dim g As Graphics = Graphics.FromImage(bitMapImage)
                                            g.DrawImage(bmp1, New Rectangle(0, 0, bitMapImage.Width, bitMapImage.Height), 0, 0, bmp1.Width, bmp1.Height, GraphicsUnit.Pixel)

                                            bmp1.Dispose()
                                            bmp1 = bitMapImage
                                            g.Dispose()

                                            Dim imageBase As String = System.IO.Path.GetFullPath(My.Application.Info.DirectoryPath & "\EF45_LogsImages\")
                                            ' Each image is named SubjectUID_yyyyMMddHHmmss.jpg.
                                            ' GetFullPath resolves any relative parts first, and
                                            ' the StartsWith check saves the file only when the
                                            ' resolved path stays inside the image folder.
                                            Dim fileName As String = System.IO.Path.GetFullPath(imageBase & eachData.SubjectUID & "_" & eachData.Timestamp.ToString("yyyyMMddHHmmss") & ".jpg")
                                            If fileName.StartsWith(imageBase, StringComparison.OrdinalIgnoreCase) Then
                                                bmp1.Save(fileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                                            End If
                                            bmp1.Dispose()

                                        Catch ex As Exception

                                        End Try

                                        yy = yy + 1
                                    End If
                                End If
                            Next

                            ' Disconnects only after every log entry has been handled and before
                            ' the database work.
                            client.Disconnect()
                            Dim Sql As String = "UPDATE tblMachine set  [LastDownloaded] ='" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "', Status ='Online' where ID_NO=@ID_NO"
                            If Common.servername = "Access" Then
                                If Not (Common.con1.State = ConnectionState.Open) Then
                                    Common.con1.Open()
                                End If
                                Dim cmd_1 As OleDb.OleDbCommand
                                cmd_1 = New OleDb.OleDbCommand(Sql, Common.con1)
                                cmd_1.Parameters.AddWithValue("@ID_NO", Convert.ToString(location))
                                cmd_1.ExecuteNonQuery()
                                If Common.con1.State <> ConnectionState.Closed Then
                                    Common.con1.Close()
                                End If
                            Else
                                If Not (Common.con.State = ConnectionState.Open) Then
                                    Common.con.Open()
                                End If
                                Dim cmd_1 As SqlClient.SqlCommand
                                cmd_1 = New SqlClient.SqlCommand(Sql, Common.con)
                                cmd_1.Parameters.AddWithValue("@ID_NO", Convert.ToString(location))
                                cmd_1.ExecuteNonQuery()
                                If Common.con.State <> ConnectionState.Closed Then
                                    Common.con.Close()
                                End If
                            End If

                            ' Reprocessing matches the ZK branch except for the multi-shift pass.
                            Dim DISTINCT_PAYCODES() As String = Paycodes.Distinct().ToArray()
                            Dim SQL_PAYCODE_CARDNO As String
                            Dim ds1 As DataSet = New DataSet

                            For i As Integer = 0 To DISTINCT_PAYCODES.Length - 1
                                Dim card As String
                                If IsNumeric(DISTINCT_PAYCODES(i)) Then
                                    card = Convert.ToInt64(DISTINCT_PAYCODES(i)).ToString("000000000000")
                                Else
                                    card = DISTINCT_PAYCODES(i)
                                End If
                                SQL_PAYCODE_CARDNO = "select TblEmployee.PAYCODE, tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK, EmployeeGroup.Id" _
                                            & " from TblEmployee, tblEmployeeShiftMaster, EmployeeGroup" _
                                            & " where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE" _
                                            & " and TblEmployee.ACTIVE = 'Y' and TblEmployee.PRESENTCARDNO = @CARDNO and TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId"
                                ds1 = New DataSet
                                If Common.servername = "Access" Then
                                    Dim da_PAYCODE_CARDNO As OleDb.OleDbDataAdapter
                                    da_PAYCODE_CARDNO = New OleDb.OleDbDataAdapter(SQL_PAYCODE_CARDNO, Common.con1)
                                    da_PAYCODE_CARDNO.SelectCommand.Parameters.AddWithValue("@CARDNO", card)
                                    da_PAYCODE_CARDNO.Fill(ds1)
                                Else
                                    Dim da_PAYCODE_CARDNO As SqlClient.SqlDataAdapter
                                    da_PAYCODE_CARDNO = New SqlClient.SqlDataAdapter(SQL_PAYCODE_CARDNO, Common.con)
                                    da_PAYCODE_CARDNO.SelectCommand.Parameters.AddWithValue("@CARDNO", card)
                                    da_PAYCODE_CARDNO.Fill(ds1)
                                End If
                                If ds1.Tables(0).Rows.Count > 0 Then
                                    co.Remove_Duplicate_Punches(dtprevDate, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("Id"))
                                    If ds1.Tables(0).Rows(0).Item("ISROUNDTHECLOCKWORK").ToString = "Y" Then
                                        Process22.Process_AllRTC(dtprevDate.AddDays(-1), Now, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("Id"))
                                    Else
                                        Process22.Process_AllnonRTC(dtprevDate, Now, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim, ds1.Tables(0).Rows(0).Item("Id"))
                                    End If
                                End If
                            Next

                        End If

                    Else
                        failedDevices.Add(ID.ToString)
                        Continue For
                    End If
                Catch ex As Exception
                    failedDevices.Add(ID.ToString)
                    Continue For
                End Try
            ElseIf deviceType.ToString.Trim = "F9" Then
                ' The F9, ATF686n, TF-01 and VF branches each pass the same connection values to
                ' their own Common routine, which does the whole download. Any result other than
                ' "Success" marks the device as failed.
                snCn = location.ToString
                IP_ = ID.ToString
                Port_ = 5005
                timeOut_ = 0
                timeZone_ = 5000
                snCard = 0
                enScore = 7881

                Dim Result As String = co.funcGetGeneralLogData_f9(snCn, IP_, Port_, timeZone_, snCard, timeOut_, enScore, new_val, clrF, inout, pur, OPERATION_TYPE, location, File_Name, False)

                If Result <> "Success" Then
                    failedDevices.Add(ID.ToString)
                End If
            ElseIf deviceType.ToString.Trim = "ATF686n" Then
                snCn = location.ToString
                IP_ = ID.ToString
                Port_ = 5005
                timeOut_ = 0
                timeZone_ = 5000
                snCard = 0
                enScore = 7881
                ' Passed as False in the last argument.
                Dim tzadj As Boolean = False

                Dim Result As String = co.funcGetGeneralLogData_ATF686n(snCn, IP_, Port_, timeZone_, snCard, timeOut_, enScore, new_val, clrF, inout, pur, OPERATION_TYPE, location, File_Name, tzadj)

                If Result <> "Success" Then
                    failedDevices.Add(ID.ToString)
                End If
            ElseIf deviceType.ToString.Trim = "TF-01" Then
                snCn = location.ToString
                IP_ = ID.ToString
                Port_ = 5005
                timeOut_ = 0
                timeZone_ = 5000
                snCard = 0
                enScore = 7881

                ' This variant also receives the AxFP_CLOCK1 control, which the Common routine
                ' uses for device access.
                Dim Result As String = co.funcGetGeneralLogData_TF01(snCn, IP_, Port_, timeZone_, snCard, timeOut_, enScore, new_val, clrF, inout, pur, OPERATION_TYPE, location, File_Name, False, AxFP_CLOCK1)

                If Result <> "Success" Then
                    failedDevices.Add(ID.ToString)
                End If
            ElseIf deviceType.ToString.Trim = "VF" Then
                snCn = location.ToString
                IP_ = ID.ToString
                Port_ = 5005
                timeOut_ = 0
                timeZone_ = 5000
                snCard = 0
                enScore = 1262

                Dim Result As String = co.funcGetGeneralLogData_VF(snCn, IP_, Port_, timeZone_, snCard, timeOut_, enScore, new_val, clrF, inout, pur, OPERATION_TYPE, location, File_Name, False)

                If Result <> "Success" Then
                    ' As in the Bio-1 branch, a serial-number rejection is shown at once and left
                    ' out of the failure summary.
                    If Result.Contains("Invalid Serial number") Then
                        SplashScreenManager.CloseForm(False)
                        XtraMessageBox.Show(ulf, "<size=10>" & Result & "</size>", "<size=9>Error</size>")
                        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                        Continue For
                    Else
                        failedDevices.Add(ID.ToString)
                    End If
                End If
            ElseIf deviceType.ToString.Trim = "Bio-2" Then
                ' Bio-2 devices are read through SBXPCDLL over TCP. snCn, the machine number taken
                ' from ID_NO, identifies the connection in every call.
                snCn = location.ToString
                IP_ = ID.ToString
                Port_ = 5005
                timeOut_ = 0
                timeZone_ = 5000
                snCard = 0
                enScore = 7881
                Dim res As Boolean = False
                Dim processTemp As Common = New Common
                Dim iGLCount As Integer
                If SBXPCDLL.ConnectTcpip(snCn, IP_, Port_, timeOut_) Then
                    Cursor = Cursors.WaitCursor


                    ' EnableDevice with 0 disables the device for the read and 255 enables it
                    ' again. When disabling fails, the device is counted as failed and the
                    ' connection is not closed.
                    res = SBXPCDLL.EnableDevice(snCn, 0)

                    If Not res Then
                        failedDevices.Add(ID.ToString)
                        Cursor = Cursors.Default
                        Continue For
                    End If

                    ' "A" reads the full log and any other type reads new entries only. A failed
                    ' read re-enables and disconnects the device without counting it as failed.
                    If type = "A" Then
                        res = SBXPCDLL.ReadAllGLogData(snCn)
                    Else
                        res = SBXPCDLL.ReadGeneralLogData(snCn, 1)
                    End If
                    If Not res Then
                        SBXPCDLL.EnableDevice(snCn, 255)
                        SBXPCDLL.Disconnect(snCn)
                        Continue For
                    End If


                    ' Records are fetched one at a time into a fresh GLogInfo. The loop ends at
                    ' the first call that returns False.
                    While True
                        Dim machinenumber As Integer = 0
                        Dim gLog As GLogInfo = New GLogInfo()
                        res = SBXPCDLL.GetAllGLogData(snCn, gLog.tmno, gLog.seno, gLog.smno, gLog.vmode, gLog.yr, gLog.mon, gLog.day, gLog.hr, gLog.min, gLog.sec)
                        ' Builds the punch time with a four-digit year and two-digit parts, for
                        ' example year 987 becomes "0987".
                        Dim str As String = gLog.yr.ToString("0000") + "-" + gLog.mon.ToString("00") + "-" + gLog.day.ToString("00") + " " + gLog.hr.ToString("00") + ":" + gLog.min.ToString("00") + ":" + gLog.sec.ToString("00")
                        Dim cardnumber As Integer = 0
                        If Not res Then
                            Exit While
                        End If
                        If res And Not (iGLCount = 1) Then
                            ' Punches go to the temperature variant of the Common writer, with a
                            ' card number of 0.
                            processTemp.funcGetGeneralLogDataZKTemprature(gLog.enroll, gLog.verify_mode, "", str, "", pur, OPERATION_TYPE, location, File_Name, cardnumber)
                        End If
                    End While
                    Dim Sql As String = "UPDATE tblMachine set  [LastDownloaded] ='" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "', Status ='Online' where ID_NO=@ID_NO"
                    If Common.servername = "Access" Then
                        If Not (Common.con1.State = ConnectionState.Open) Then
                            Common.con1.Open()
                        End If
                        Dim cmd_1 As OleDb.OleDbCommand
                        cmd_1 = New OleDb.OleDbCommand(Sql, Common.con1)
                        cmd_1.Parameters.AddWithValue("@ID_NO", Convert.ToString(location))
                        cmd_1.ExecuteNonQuery()
                        If Common.con1.State <> ConnectionState.Closed Then
                            Common.con1.Close()
                        End If
                    Else
                        If Not (Common.con.State = ConnectionState.Open) Then
                            Common.con.Open()
                        End If
                        Dim cmd_1 As SqlClient.SqlCommand
                        cmd_1 = New SqlClient.SqlCommand(Sql, Common.con)
                        cmd_1.Parameters.AddWithValue("@ID_NO", Convert.ToString(location))
                        cmd_1.ExecuteNonQuery()
                        If Common.con.State <> ConnectionState.Closed Then
                            Common.con.Close()
                        End If
                    End If
                    ' The device is enabled again and disconnected after the tblMachine update.
                    SBXPCDLL.EnableDevice(snCn, 255)
                    SBXPCDLL.Disconnect(snCn)
                End If
            ElseIf deviceType = "AI Series" Then
                ' AI Series devices are read through JSON commands over a socket. For this type
                ' the commkey column holds the device IP, passed to SendData together with ID and
                ' port "5005".
                Dim cnt As Integer = 0
                Dim Started_Session_ID As String = ""
                Dim Ended_Session_ID As String = ""
                Dim DeviceIP As String = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("commkey")).ToString.Trim
                Dim SocketClient As SocKetClient_AISeries = New SocKetClient_AISeries()
                ' The request window runs from two months before today to today, both written as
                ' eight-digit yyyyMMdd strings.
                Dim FromDate As String = Now.AddMonths(-2).ToString("yyyyMMdd")
                Dim ToDate As String = Now.ToString("yyyyMMdd")
                Dim ReadMark As Integer = 0
                ' all carries the "all" or "new" choice into the command, and clrF is sent as a
                ' byte.
                Dim logDataArgs = New GetLogDataCmd(ReadMark, all, FromDate, ToDate, Convert.ToByte(clrF))
                Dim logDataCmd = New _DeviceCmd(Of GetLogDataCmd)("GetLogData", logDataArgs)
                Dim resultInfos = New List(Of _ResultInfo(Of RecordInfo(Of Logs)))()
                While True
                    ' The command is serialized again on every pass, so the packageId increase
                    ' below is included in the next request.
                    Dim sData = New StringBuilder(JsonConvert.SerializeObject(logDataCmd))
                    SocketClient.SendData(sData, CStr(ID), "5005", DeviceIP)
                    ' A result of 0 means a reply was read back into sData. Any other value ends
                    ' paging with whatever pages were already collected.
                    Dim res As Integer = SocketClient.Recive(sData, "Y")
                    If res = 0 Then
                        Dim result = JsonConvert.DeserializeObject(Of _ResultInfo(Of RecordInfo(Of Logs)))(sData.ToString())
                        ' A reply whose logs list is Nothing moves straight to the next selected
                        ' device, without saving pages or writing the LogPost entry.
                        If result.result_data.logs Is Nothing Then
                            Continue For
                        End If
                        resultInfos.Add(result)
                        ' A non-zero packageId means more pages follow, so the next request asks
                        ' for the next package. A packageId of 0 marks the last page.
                        If result.result_data.packageId <> 0 Then
                            logDataCmd.data.packageId += 1
                        Else
                            Exit While
                        End If
                    Else
                        Exit While
                    End If
                End While
                ' All collected pages are saved together by SaveRecordInfo_AI. This branch does
                ' not update tblMachine.
                If resultInfos.Count > 0 Then
                    SaveRecordInfo_AI(resultInfos, pur, OPERATION_TYPE, location, File_Name)
                End If
            ElseIf deviceType = "TrueFace" Then


                ' TrueFace devices are read through NETClient. The login name and password come
                ' from the application settings, not from the grid.
                Dim sDevIP As String = ID
                Dim sUserName As String = My.Settings.TrueFaceUserName
                Dim sPWD As String = My.Settings.TrueFacePassword
                Dim iLoginID As Integer = -1
                Dim Error_ As String = ""
                Dim stuDeviceInfo As NET_DEVICEINFO_Ex
                stuDeviceInfo = New NET_DEVICEINFO_Ex
                ' The defaults of port 37777 and offset 8 stay in place when the commkey or
                ' TimeZone cell is missing or not a valid non-negative number, because those
                ' conversion errors are swallowed.
                Dim nPort As UInt32 = 37777

                Dim timeoffset As Integer = 8


                ' m_LoginID is a class field shared with other members, so it is cleared before
                ' each login attempt.
                m_LoginID = IntPtr.Zero
                Try
                    timeoffset = CInt(Convert.ToUInt32(GridView1.GetRowCellValue(_editedRow, GridView1.Columns("TimeZone"))))
                Catch ex As Exception

                End Try

                Try
                    nPort = Convert.ToUInt32(GridView1.GetRowCellValue(_editedRow, GridView1.Columns("commkey")))
                Catch ex As Exception

                End Try
                ' A zero handle means the login failed. The device is then recorded as failed and
                ' skipped.
                m_LoginID = NETClient.LoginWithHighLevelSecurity(sDevIP.Trim(), nPort, sUserName.Trim(), sPWD.Trim(), EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, stuDeviceInfo)

                If IntPtr.Zero = m_LoginID Then
                    failedDevices.Add(ID)
                    Continue For
                Else
                    File_Name = System.Environment.CurrentDirectory & "\Data\" & Now.ToString("yyyyMMddHHmmss") & ".txt"


                    OPERATION_TYPE = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("IN_OUT"))
                    location = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("ID_NO"))

                    m_LogNum = 0
                    Dim Level As Integer = 0

                    Dim iTotalNum As Integer = 0

                    Dim cReCard As NET_FIND_RECORD_ACCESSCTLCARDREC_CONDITION_EX = New NET_FIND_RECORD_ACCESSCTLCARDREC_CONDITION_EX()
                    cReCard.dwSize = CType(Marshal.SizeOf(GetType(NET_FIND_RECORD_ACCESSCTLCARDREC_CONDITION_EX)), UInteger)
                    cReCard.bTimeEnable = True
                    ' Records are requested one calendar day at a time, from the XtraDownloadLogs
                    ' start date through the end date inclusive. Each day covers 00:00:00 to
                    ' 23:59:59.
                    Dim startDate As Date = XtraDownloadLogs.LogDownloadFrom
                    Dim endDate As Date = XtraDownloadLogs.LogDownloadTo


                    Do While (startDate <= endDate)
                        cReCard.stStartTime = NET_TIME.FromDateTime(CDate(startDate.ToString("yyyy-MM-dd 00:00:00")))
                        cReCard.stEndTime = NET_TIME.FromDateTime(CDate(startDate.ToString("yyyy-MM-dd 23:59:59")))


                        ' Below is FindRecord + QueryRecordCount + FindNextRecord
                        Dim cReCard_o As Object
                        cReCard_o = cReCard
                        Dim bRetn As Boolean
                        ' Opens a search for access-control card records of that day, and the
                        ' handle goes into the m_FindDoorRecordID field. If it fails, the whole
                        ' method returns.
                        bRetn = NETClient.FindRecord(CType(m_LoginID, IntPtr), EM_NET_RECORD_TYPE.ACCESSCTLCARDREC_EX, (cReCard_o), GetType(NET_FIND_RECORD_ACCESSCTLCARDREC_CONDITION_EX), m_FindDoorRecordID, 10000)
                        If Not (bRetn) Then
                            Return
                        End If

                        Try
                            ' The record count sets how many empty records are prepared for
                            ' FindNextRecord. Exceptions from the count query are ignored.
                            If NETClient.QueryRecordCount(m_FindDoorRecordID, iTotalNum, 3000) Then
                                Level = iTotalNum
                            End If
                        Catch ex As Exception
                        End Try

                        ' ProcessDate is set to the current time, rounded down to the minute, only
                        ' while it still holds the DateTime default.
                        If ProcessDate.ToString("yyyy-MM-dd") = "0001-01-01" Then
                            ProcessDate = Convert.ToDateTime(Now).ToString("yyyy-MM-dd HH:mm:00")
                        End If

                        Dim iFindCount As Integer = Level
                        Dim iIfactFind As Integer = 0
                        Dim pRetn As List(Of Object) = New List(Of Object)()
                        pRetn.Clear()
                        ' Each placeholder record needs dwSize set before the SDK fills it. The
                        ' list length, iFindCount, is the number of records requested in a single
                        ' FindNextRecord call.
                        For i As Integer = 0 To iFindCount - 1

                            Dim record As New NET_RECORDSET_ACCESS_CTL_CARDREC
                            record.dwSize = CType(Marshal.SizeOf(GetType(NET_RECORDSET_ACCESS_CTL_CARDREC)), UInteger)
                            pRetn.Add(record)
                        Next

                        NETClient.FindNextRecord(m_FindDoorRecordID, iFindCount, iIfactFind, pRetn, GetType(NET_RECORDSET_ACCESS_CTL_CARDREC), 10000)

                        For Each o In pRetn
                            Dim info As NET_RECORDSET_ACCESS_CTL_CARDREC = CType(o, NET_RECORDSET_ACCESS_CTL_CARDREC)
                            Dim item As ListViewItem = New ListViewItem()


                            Dim nUserName As String = info.szUserID
                            ' The device time is shifted by the number of seconds that
                            ' Common.GetMinute returns for the row's time-zone value, then
                            ' converted to text.
                            Dim m_Type As Double = Common.GetMinute(timeoffset)

                            Dim m_Time As String = Convert.ToDateTime(info.stuTime.ToString()).AddSeconds(m_Type).ToString()
                            Dim nEventCardReaderNo As String = info.bStatus.ToString()
                            ' The user ID becomes the enroll number and bStatus is passed as the
                            ' reader number, together with the device IP.
                            AddAcsEventToListTrueFace(OPERATION_TYPE, location, File_Name, sDevIP, nUserName, m_Time, nEventCardReaderNo)
                        Next
                        startDate = startDate.AddDays(+1)
                    Loop
                    ' The collected TrueFace events are processed once, after all days are read
                    ' and before tblMachine is stamped.
                    processAttData()
                    Dim Sql As String = "UPDATE tblMachine set  [LastDownloaded] ='" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "', Status ='Online' where ID_NO=@ID_NO"
                    If Common.servername = "Access" Then
                        If Not (Common.con1.State = ConnectionState.Open) Then
                            Common.con1.Open()
                        End If
                        Dim cmd_1 As OleDb.OleDbCommand
                        cmd_1 = New OleDb.OleDbCommand(Sql, Common.con1)
                        cmd_1.Parameters.AddWithValue("@ID_NO", Convert.ToString(location))
                        cmd_1.ExecuteNonQuery()
                        If Common.con1.State <> ConnectionState.Closed Then
                            Common.con1.Close()
                        End If
                    Else
                        If Not (Common.con.State = ConnectionState.Open) Then
                            Common.con.Open()
                        End If
                        Dim cmd_1 As SqlClient.SqlCommand
                        cmd_1 = New SqlClient.SqlCommand(Sql, Common.con)
                        cmd_1.Parameters.AddWithValue("@ID_NO", Convert.ToString(location))
                        cmd_1.ExecuteNonQuery()
                        If Common.con.State <> ConnectionState.Closed Then
                            Common.con.Close()
                        End If
                    End If
                End If

            ElseIf deviceType = "HKSeries" Then
                ' HKSeries devices are queried through CHCNetSDK remote configuration. Login and
                ' logout go through the Common helpers, with credentials from the HLogin and
                ' HPassword cells.
                Dim DeviceInfo As New AscDemo.CHCNetSDK.NET_DVR_DEVICEINFO_V40

                Dim sDVRIP As String = ID
                Dim sDVRUserName As String = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("HLogin"))
                Dim sDVRPassword As String = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("HPassword"))
                Dim SelectManufactureCode As Integer = -1
                Dim Error_ As String = ""

                Dim Status As Boolean
                Status = co.HikvisionLogin(sDVRIP, sDVRUserName, sDVRPassword, DeviceInfo, SelectManufactureCode, Error_)
                If Status = False Then
                    failedDevices.Add(ID)
                    Continue For
                Else
                    ' A login that succeeds but returns an error text shows the message, logs out
                    ' and skips the device without adding it to the failure list.
                    If Error_ <> "" Then
                        XtraMessageBox.Show(ulf, "<size=10>" & Error_ & "</size>", "Failed")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                        Cursor = Cursors.Default


                        Status = co.HikvisionLogOut(SelectManufactureCode)
                        Continue For
                    Else
                        File_Name = System.Environment.CurrentDirectory & "\Data\" & Now.ToString("yyyyMMddHHmmss") & ".txt"

                        OPERATION_TYPE = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("IN_OUT"))
                        location = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("ID_NO"))

                        Dim iOutValue As Integer = 0
                        Dim struEventCond As AscDemo.CHCNetSDK.NET_DVR_ACS_EVENT_COND
                        struEventCond = New AscDemo.CHCNetSDK.NET_DVR_ACS_EVENT_COND
                        struEventCond.Init()
                        struEventCond.dwSize = CType(System.Runtime.InteropServices.Marshal.SizeOf(struEventCond), UInt32)
                        ' Requests every minor event type within the "Event" major type. The
                        ' returned events are filtered later, in AddAcsEventToList.
                        struEventCond.dwMajor = dralaVia.AcsDemo.GetAcsEventType.ReturnMajorTypeValue("Event")
                        struEventCond.dwMinor = AcsDemo.GetAcsEventType.ReturnMinorTypeValue("All")
                        Dim startDate As Date = XtraDownloadLogs.LogDownloadFrom
                        Dim endDate As Date = XtraDownloadLogs.LogDownloadTo


                        ' The "A" and "N" paths fill the same window, from
                        ' XtraDownloadLogs.LogDownloadFrom to LogDownloadTo, down to the second.
                        If type = "A" Then

                            struEventCond.struStartTime.dwYear = startDate.Year
                            struEventCond.struStartTime.dwMonth = startDate.Month
                            struEventCond.struStartTime.dwDay = startDate.Day
                            struEventCond.struStartTime.dwHour = startDate.Hour
                            struEventCond.struStartTime.dwMinute = startDate.Minute
                            struEventCond.struStartTime.dwSecond = startDate.Second

                            struEventCond.struEndTime.dwYear = endDate.Year
                            struEventCond.struEndTime.dwMonth = endDate.Month
                            struEventCond.struEndTime.dwDay = endDate.Day
                            struEventCond.struEndTime.dwHour = endDate.Hour
                            struEventCond.struEndTime.dwMinute = endDate.Minute
                            struEventCond.struEndTime.dwSecond = endDate.Second


                        Else
                            struEventCond.struStartTime.dwYear = startDate.Year
                            struEventCond.struStartTime.dwMonth = startDate.Month
                            struEventCond.struStartTime.dwDay = startDate.Day
                            struEventCond.struStartTime.dwHour = startDate.Hour
                            struEventCond.struStartTime.dwMinute = startDate.Minute
                            struEventCond.struStartTime.dwSecond = startDate.Second

                            struEventCond.struEndTime.dwYear = endDate.Year
                            struEventCond.struEndTime.dwMonth = endDate.Month
                            struEventCond.struEndTime.dwDay = endDate.Day
                            struEventCond.struEndTime.dwHour = endDate.Hour
                            struEventCond.struEndTime.dwMinute = endDate.Minute
                            struEventCond.struEndTime.dwSecond = endDate.Second

                        End If

                        struEventCond.byPicEnable = 0 ' No need picture information
                        struEventCond.szMonitorID = ""
                        struEventCond.wInductiveEventType = 65535


                        Dim dwSize As UInteger = struEventCond.dwSize
                        ' The condition structure is copied into unmanaged memory of exactly
                        ' dwSize bytes for NET_DVR_StartRemoteConfig. It is freed on the failure
                        ' path and after the read loop.
                        Dim ptrStruEventCond As IntPtr = Marshal.AllocHGlobal(CInt(dwSize))
                        Marshal.StructureToPtr(struEventCond, ptrStruEventCond, False)
                        Dim iRemoteHandle As Integer
                        ' A handle of -1 means the search could not start. The device is then
                        ' counted as failed after the buffer is freed.
                        iRemoteHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(SelectManufactureCode, CHCNetSDK.NET_DVR_GET_ACS_EVENT, ptrStruEventCond, CInt(dwSize), Nothing, IntPtr.Zero)
                        If (-1 = iRemoteHandle) Then
                            Marshal.FreeHGlobal(ptrStruEventCond)
                            failedDevices.Add(ID)
                            Continue For
                        End If

                        Dim _iState As Integer = 0
                        Dim _bGetData As Boolean = True
                        Dim struAcsEventCfg As CHCNetSDK.NET_DVR_ACS_EVENT_CFG = Nothing
                        struAcsEventCfg = New CHCNetSDK.NET_DVR_ACS_EVENT_CFG()
                        struAcsEventCfg.dwSize = CType(System.Runtime.InteropServices.Marshal.SizeOf(struAcsEventCfg), UInteger)
                        Dim dwRemSize As Integer = CInt(struAcsEventCfg.dwSize)
                        struAcsEventCfg.init()
                        ' The output buffer is 1024 bytes, zeroed byte by byte.
                        ' GetNextRemoteConfig is told the structure size, and each result is read
                        ' back from this buffer.
                        Dim ptrStruAcsEventCfg As IntPtr = Marshal.AllocHGlobal(1024)
                        For i As Integer = 0 To 1023
                            Marshal.WriteByte(ptrStruAcsEventCfg, i, CByte(0))
                        Next

                        While _bGetData
                            ' Each call yields one event or a status. The loop runs until a status
                            ' clears _bGetData.
                            _iState = CInt(CHCNetSDK.NET_DVR_GetNextRemoteConfig(iRemoteHandle, ptrStruAcsEventCfg, CType(dwRemSize, UInteger)))
                            Dim struAcsEventCfg_new As CHCNetSDK.NET_DVR_ACS_EVENT_CFG = Nothing
                            struAcsEventCfg_new = CType(System.Runtime.InteropServices.Marshal.PtrToStructure(ptrStruAcsEventCfg, GetType(CHCNetSDK.NET_DVR_ACS_EVENT_CFG)), CHCNetSDK.NET_DVR_ACS_EVENT_CFG)

                            Select Case _iState
                                Case CHCNetSDK.NET_SDK_GET_NEXT_STATUS_SUCCESS ' Get data success

                                    Try
                                        ' ProcessDate is taken from the first event only while it
                                        ' still holds the DateTime default, rounded down to the
                                        ' minute.
                                        If (ProcessDate.ToString("yyyy-MM-dd") = "0001-01-01") Then
                                            ProcessDate = Convert.ToDateTime(co.GetStrLogTime(struAcsEventCfg_new.struTime)).ToString("yyyy-MM-dd HH:mm:00")
                                        End If
                                        AddAcsEventToList(struAcsEventCfg_new, OPERATION_TYPE, location, File_Name, sDVRIP)

                                    Catch e1 As Exception
                                        ' An exception while handling an event ends the read loop.
                                        ' Events already added are kept.
                                        _bGetData = False
                                    End Try
                                    Exit Select
                                Case CHCNetSDK.NET_SDK_GET_NEXT_STATUS_NEED_WAIT
                                    ' The SDK has no data ready yet, so the loop waits 200 ms and
                                    ' asks again.
                                    System.Threading.Thread.Sleep(200)
                                    Exit Select
                                Case CHCNetSDK.NET_SDK_GET_NEXT_STATUS_FINISH
                                    ' Get data ended
                                    CHCNetSDK.NET_DVR_StopRemoteConfig(iRemoteHandle)
                                    _bGetData = False
                                    Exit Select
                                Case CHCNetSDK.NET_SDK_GET_NEXT_STATUS_FAILED

                                    ' Get data ended
                                    CHCNetSDK.NET_DVR_StopRemoteConfig(iRemoteHandle)
                                    _bGetData = False


                                    Exit Select
                                Case Else
                                    _bGetData = False
                                    CHCNetSDK.NET_DVR_StopRemoteConfig(iRemoteHandle)
                                    Exit Select
                            End Select

                        End While
                        Marshal.FreeHGlobal(ptrStruEventCond)

                        ' Logs out only after all events have been collected.
                        Status = co.HikvisionLogOut(SelectManufactureCode)

                        Dim Sql As String = "UPDATE tblMachine set  [LastDownloaded] ='" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "', Status ='Online' where ID_NO=@ID_NO"
                        If Common.servername = "Access" Then
                            If Not (Common.con1.State = ConnectionState.Open) Then
                                Common.con1.Open()
                            End If
                            Dim cmd_1 As OleDb.OleDbCommand
                            cmd_1 = New OleDb.OleDbCommand(Sql, Common.con1)
                            cmd_1.Parameters.AddWithValue("@ID_NO", Convert.ToString(location))
                            cmd_1.ExecuteNonQuery()
                            If Common.con1.State <> ConnectionState.Closed Then
                                Common.con1.Close()
                            End If
                        Else
                            If Not (Common.con.State = ConnectionState.Open) Then
                                Common.con.Open()
                            End If
                            Dim cmd_1 As SqlClient.SqlCommand
                            cmd_1 = New SqlClient.SqlCommand(Sql, Common.con)
                            cmd_1.Parameters.AddWithValue("@ID_NO", Convert.ToString(location))
                            cmd_1.ExecuteNonQuery()
                            If Common.con.State <> ConnectionState.Closed Then
                                Common.con.Close()
                            End If
                        End If

                    End If
                End If
            ElseIf deviceType.ToString.Trim = "IriGoPlus" Then
                ' IriGo Plus - HTTP API
                Dim co_IriGo As New Common
                ' IriGoPlus devices are read through an HTTP API session on port 8080. Job numbers
                ' act as enroll numbers, and each distinct one is reprocessed after paging.
                Dim allJobNos As New List(Of String)
                Dim dtprevDate As DateTime
                ' These values are read again from the row and File_Name gets a fresh timestamp,
                ' so this device writes to its own text file.
                OPERATION_TYPE = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("IN_OUT"))
                location = GridView1.GetRowCellValue(_editedRow, GridView1.Columns("ID_NO"))
                File_Name = System.Environment.CurrentDirectory & "\Data\" & Now.ToString("yyyyMMddHHmmss") & ".txt"

                Dim deviceSession = New DeviceSession(ID, 8080)

                Try
                    ' Establish API connection to the device
                    Dim logged_in = deviceSession.Login("admin", "admin") ' username / password

                    If Not logged_in Then
                        failedDevices.Add(ID)
                        Continue For
                    End If

                    ' Fetch logs page by page until a short page is returned
                    Dim fetchOffset As Integer = 0
                    ' Pages of 100 records are requested from offset 0. For example, 250 matching
                    ' logs come in pages of 100, 100 and 50, and the short page ends the loop;
                    ' exactly 200 logs end on an empty third page.
                    Dim fetchLimit As Integer = 100
                    Dim logs As List(Of IRISModel.DeviceLogRecord)
                    Do
                        ' The window runs from one day ago to five minutes past now, whatever type
                        ' is chosen.
                        logs = deviceSession.Api.GetLogsFiltered(fetchOffset, fetchLimit, Nothing, DateTime.Now.AddDays(-1), DateTime.Now.AddMinutes(5), Nothing)
                        If logs Is Nothing OrElse logs.Count = 0 Then Exit Do
                        If fetchOffset = 0 AndAlso logs.Count > 0 Then
                            ' dtprevDate is parsed from the first record of the first page. If
                            ' that parse fails it keeps the DateTime default.
                            Date.TryParse(logs(0).RecTime, dtprevDate)
                        End If
                        For Each log In logs
                            If log Is Nothing Then
                                Continue For
                            End If

                            ' A null JobNo is treated as empty, and records with an empty job
                            ' number or an unparseable time are skipped.
                            Dim jobNo As String = (If(log.JobNo, "")).Trim()
                            If String.IsNullOrEmpty(jobNo) Then
                                Continue For
                            End If

                            Dim recDateTime As New DateTime
                            If Not DateTime.TryParse(log.RecTime, recDateTime) Then
                                Continue For
                            End If

                            allJobNos.Add(jobNo)
                            ' OPERATION_TYPE is passed both as the in/out mode and in its usual
                            ' position, and the time is normalized to yyyy-MM-dd HH:mm:ss.
                            co_IriGo.funcGetGeneralLogDataZK(jobNo, "", OPERATION_TYPE, recDateTime.ToString("yyyy-MM-dd HH:mm:ss"), "", pur, OPERATION_TYPE, location, File_Name, "")
                        Next
                        If logs.Count < fetchLimit Then Exit Do
                        fetchOffset += fetchLimit
                    Loop

                    ' Process attendance
                    Dim DISTINCT_PAYCODES() As String = allJobNos.Distinct().ToArray()
                    Dim SQL_PAYCODE_CARDNO As String
                    Dim ds1 As New DataSet

                    For i As Integer = 0 To DISTINCT_PAYCODES.Length - 1
                        ' Shows the progress as a 1-based count, for example "Processing 3 of 7".
                        XtraMasterTest.LabelControlCount.Text = "Processing " & CStr(i + 1) & " of " & CStr(DISTINCT_PAYCODES.Length)
                        Application.DoEvents()

                        Dim card As String
                        If IsNumeric(DISTINCT_PAYCODES(i)) Then
                            card = Convert.ToInt64(DISTINCT_PAYCODES(i)).ToString("000000000000")
                        Else
                            card = DISTINCT_PAYCODES(i)
                        End If
                        SQL_PAYCODE_CARDNO = "select TblEmployee.PAYCODE, tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK, EmployeeGroup.Id" _
                                        & " from TblEmployee, tblEmployeeShiftMaster, EmployeeGroup" _
                                        & " where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE" _
                                        & " and TblEmployee.ACTIVE = 'Y' and TblEmployee.PRESENTCARDNO = @CARDNO and TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId"
                        ds1 = New DataSet
                        If Common.servername = "Access" Then
                            Dim da_PAYCODE_CARDNO As OleDb.OleDbDataAdapter
                            da_PAYCODE_CARDNO = New OleDb.OleDbDataAdapter(SQL_PAYCODE_CARDNO, Common.con1)
                            da_PAYCODE_CARDNO.SelectCommand.Parameters.AddWithValue("@CARDNO", card)
                            da_PAYCODE_CARDNO.Fill(ds1)
                        Else
                            Dim da_PAYCODE_CARDNO As SqlClient.SqlDataAdapter
                            da_PAYCODE_CARDNO = New SqlClient.SqlDataAdapter(SQL_PAYCODE_CARDNO, Common.con)
                            da_PAYCODE_CARDNO.SelectCommand.Parameters.AddWithValue("@CARDNO", card)
                            da_PAYCODE_CARDNO.Fill(ds1)
                        End If
                        ' Also checks that a table exists before reading the first row, then runs
                        ' the same duplicate removal and processing as the other branches.
                        If ds1.Tables.Count > 0 AndAlso ds1.Tables(0).Rows.Count > 0 Then
                            Dim paycode As String = ds1.Tables(0).Rows(0).Item("PAYCODE").ToString.Trim
                            Dim empGroupId = ds1.Tables(0).Rows(0).Item("Id")
                            co.Remove_Duplicate_Punches(dtprevDate, paycode, empGroupId)
                            If ds1.Tables(0).Rows(0).Item("ISROUNDTHECLOCKWORK").ToString = "Y" Then
                                co.Process_AllRTC(dtprevDate.AddDays(-1), Now, paycode, paycode, empGroupId)
                            Else
                                co.Process_AllnonRTC(dtprevDate, Now, paycode, paycode, empGroupId)
                                If Common.EmpGrpArr(empGroupId).SHIFTTYPE = "M" Then
                                    co.Process_AllnonRTCMulti(dtprevDate, Now, paycode, paycode, empGroupId)
                                End If
                            End If
                        End If
                    Next

                Finally
                    ' The session is disposed on every exit from the Try, including the Continue
                    ' For after a failed login.
                    If Not deviceSession Is Nothing Then deviceSession.Dispose()
                End Try
            End If

            ' Reached only by devices that did not take a Continue For. The audit text names the
            ' ID_NO value and the download type.
            If type = "N" Then
                Common.LogPost("Device New Log Download; Device ID: " & location)
            ElseIf type = "A" Then
                Common.LogPost("Device All Log Download; Device ID: " & location)
            End If
        Next


        ' Runs once, after all selected devices have been handled.
        Cursor = Cursors.Default
        SplashScreenManager.CloseForm(False)

        Dim errms As String() = failedDevices.ToArray()

        ' Builds the failure list. With two or more devices each name is prefixed by ", ", so A
        ' and B give ", A, B", and TrimStart then leaves " A, B". One device is shown on its own.
        Dim str1 As String = ""
        If errms.Length > 0 Then
            If errms.Length = 1 Then
                str1 = errms(0)
            Else
                For eachVal As Integer = 0 To errms.Length - 1
                    str1 += ", " & errms(eachVal)
                Next
            End If
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()

            XtraMessageBox.Show(ulf, "<size=10>" & str1.TrimStart(","c) & " failed to download data</size>", "Failed")
        Else
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
            ' On full success the device list is reloaded and the grid rebound, so the new
            ' LastDownloaded and Status values appear. UltraOnly chooses which machine list is
            ' shown.
            Common.loadDevice()
            GridControl1.DataSource = If(UltraOnly, Common.MachineNonAdminUltra, Common.MachineNonAdmin)
            Application.DoEvents()
            XtraMessageBox.Show(ulf, "<size=10>Download data success</size>", "Success")
        End If
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
    End Sub

End Class
