' Deletes the enrollment records of the employees selected in GridView2 from every machine
' selected in GridView1, all within one click handler on the form. After checking both selections,
' the admin password and a confirmation, it disables the form and walks the machine rows. For each
' machine it picks a device family from the DeviceType text, connects through that family's SDK,
' COM control, socket or HTTP interface, removes each selected employee, and disconnects.
' Addresses of machines that could not be reached are collected, deduplicated and shown after the
' loop, followed by a completion message. Connection variables are declared once before the loop
' and reused by every branch and iteration. Progress text goes to
' XtraMasterTest.LabelControlStatus with Application.DoEvents, because the whole run happens on
' the UI thread.
Imports dralaVia.AscDemo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Drawing
Imports dralaVia.SrAuthCapture
Imports dralaVia.CaptureExports
Imports dralaVia.FingerReadExports
Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Delete Fingerprints Command"

    ''' <summary>
    ''' Runs synchronously on the UI thread for the whole deletion, so the form stays busy until
    ''' every selected machine has been handled. Nothing is returned. The effects are the device
    ''' calls, the message boxes, and the status label on XtraMasterTest. Each guard below returns
    ''' early with a message and changes nothing, and only a Yes on the confirmation dialog reaches
    ''' the device loop.
    ''' </summary>
    Private Sub btnDeleteFrmDevice_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteFrmDevice.Click

        ' GetSelectedRows returns row handles, and a selected group row counts toward this total.
        ' Selecting only a group header therefore passes the check, but the loop below skips that
        ' handle and no device is contacted.
        If GridView1.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Return
        End If

        ' The same rule applies to the employee grid. Each machine branch re-reads this selection
        ' inside its own loop, so every selected employee is processed once per selected machine.
        If GridView2.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select Employee</size>", "<size=9>Error</size>")
            Return
        End If

        ' Whitespace-only input is treated as empty. Select moves the focus back to the password
        ' box so the user can retype without clicking.
        If TextPassword.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please Enter Admin Password</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Return
        End If

        ' Both sides are lowered, so the comparison ignores case. The trimmed text was used only
        ' for the emptiness check above. Here the raw text is compared, so a typed leading or
        ' trailing space makes the password count as incorrect.
        If TextPassword.Text.ToLower <> Common.AdminPASSWORD.ToLower Then
            XtraMessageBox.Show(ulf, "<size=10>Admin Password Incorrect</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Return
        End If

        ' The prompt and title come from Common.res_man in the culture Common.cul. Any answer
        ' other than Yes falls through to the end of the method, leaving the form enabled and no
        ' device touched.
        If XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("askdelete", Common.cul) & "</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim ctrl As Control
            ' Only the form's top-level controls are disabled, which also disables their children.
            ' This matters because Application.DoEvents runs during the loop. Without it, queued
            ' clicks on this button or edits to the grids would be handled midway through a
            ' deletion run. The controls are re-enabled after the loop.
            For Each ctrl In Me.Controls
                ctrl.Enabled = False
            Next

            Me.Cursor = Cursors.WaitCursor

            Dim delretStr As String = ""
            Dim SelectedRows() As Integer
            ' The handles come back in the grid's selection order, and that order sets the order
            ' in which the machines are contacted.
            SelectedRows = GridView1.GetSelectedRows
            Dim xval(SelectedRows.Length - 1)
            ' Holds the LOCATION text of each machine whose connection or open step failed. Some
            ' branches add the same address twice for a single failure, for example once when the
            ' connect result is checked and again when the delete block is skipped. Distinct at
            ' the end collapses these.
            Dim lst As New List(Of String)

            Dim strmachineid As String
            Dim strdws_machinename As String
            Dim MachineIPAddress As String
            Dim lnvResult As Long
            Dim iMachineNumber As Long
            Dim MKeyNumber As Long
            Dim PinWidth As Long
            Dim MLicense As Long
            Dim ConnectionModeNet As Long
            Dim lngResult As Long
            Dim vnResponseCode As Long
            Dim inobj As Boolean
            Dim EnrollNumber As Integer
            Dim intCommKey As Integer
            ' Declared without New and outside the loop. The Bio1Eco TCP path fills it field by
            ' field and marshals it, so field values set for one machine are still present when a
            ' later machine reaches that path.
            Dim infoEth As HSeriesSampleCSharp.SyNetCfg

            ' Each machine row is handled independently. Most failures either add its address to
            ' lst or jump to the next machine with Continue For, so one unreachable device does
            ' not stop the others.
            For ii As Integer = 0 To SelectedRows.Length - 1
                Dim selectedRowHandle As Integer = SelectedRows(ii)
                If GridView1.IsGroupRow(selectedRowHandle) Then
                Else
                    ' ID_NO must be numeric text, because CLng converts it just below. The
                    ' resulting value is used as the machine number or handle argument in most
                    ' branches.
                    strmachineid = GridView1.GetRowCellValue(selectedRowHandle, "ID_NO").ToString.Trim
                    inobj = False
                    lnvResult = CLng(strmachineid)
                    ' Reset on every machine row. The F9, ATF686n and TF-01 branches overwrite it
                    ' with 7881. The VF USB connect passes this variable without setting it, so it
                    ' always receives 1261 from this line.
                    iMachineNumber = 1261
                    ' LOCATION is the network address for TCP connections. It is also the text
                    ' that goes into lst on failure, so USB-connected machines are reported by
                    ' this value too.
                    strdws_machinename = Me.GridView1.GetRowCellValue(selectedRowHandle, "LOCATION").ToString.Trim

                    ' The log entry is written before any branch runs, so each selected machine
                    ' appears in the log even when its DeviceType matches no branch.
                    Common.LogPost("Device User Delete; Device ID: " & strmachineid)

                    MachineIPAddress = Trim(strdws_machinename)

                    ' DeviceType is compared as exact text against each branch's literal, so
                    ' spelling and case must match. A row whose type matches no branch reaches the
                    ' empty Else at the bottom and is skipped without a message or an entry in
                    ' lst.
                    If GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then
                        ' String literals are assigned to Long variables here and converted
                        ' implicitly, so MKeyNumber becomes 5005, PinWidth 0 and MLicense 5000.
                        ' The network branch below assigns the same values again.
                        MKeyNumber = "5005"
                        PinWidth = "0"
                        MLicense = "5000"
                        ConnectionModeNet = 0
                        iMachineNumber = 1261

                        ' An A_R value of "S" selects the USB connect. Any other value, including
                        ' an empty cell, takes the network path using the LOCATION address.
                        If Me.GridView1.GetRowCellValue(selectedRowHandle, "A_R").ToString.Trim = "S" Then
                            lngResult = mdlPublic.FK_ConnectUSB(lnvResult, iMachineNumber)
                        Else
                            MachineIPAddress = Trim(strdws_machinename)
                            MKeyNumber = "5005"
                            PinWidth = "0"
                            MLicense = "5000"
                            ConnectionModeNet = 0
                            lngResult = mdlPublic.FK_ConnectNet(lnvResult, MachineIPAddress, MKeyNumber, MLicense, ConnectionModeNet, PinWidth, iMachineNumber)
                        End If

                        ' A positive return value is the connection handle used by every later
                        ' call in this branch. Zero or a negative value marks the machine as
                        ' failed.
                        If lngResult > 0 Then
                            inobj = True
                        Else
                            inobj = False
                            lst.Add(MachineIPAddress)
                        End If

                        Dim gIsSupportStringID As Boolean
                        ' Queried even when the connect failed. The result decides how the ID is
                        ' sent: with string-ID support the enroll number text is passed as typed
                        ' (for example "0012"), otherwise the integer from CInt is passed (12).
                        If mdlPublic.FK_GetIsSupportStringID(lngResult) = 1 Then
                            gIsSupportStringID = True
                        Else
                            gIsSupportStringID = False
                        End If
                        If lngResult > 0 Then
                            ' A 256-character buffer of spaces is preallocated so
                            ' FK_GetProductData has room to write into the string.
                            Dim strVersion As String = New String(ChrW(32), 256)

                            Dim retValue As Integer = mdlPublic.FK_GetProductData(lngResult, 1, strVersion)
                            Dim SelectedRows1() As Integer
                            SelectedRows1 = GridView2.GetSelectedRows
                            Dim xval1(SelectedRows1.Length - 1)
                            For jj As Integer = 0 To SelectedRows1.Length - 1
                                Dim selectedRowHandle1 As Integer = SelectedRows1(jj)
                                If GridView2.IsGroupRow(selectedRowHandle1) Then
                                Else
                                    ' CInt runs before the string-ID choice, so this branch needs
                                    ' a numeric EnrollNumber even when the device accepts string
                                    ' IDs. A non-numeric value throws at this point.
                                    EnrollNumber = CInt(Me.GridView2.GetRowCellValue(selectedRowHandle1, "EnrollNumber").ToString.Trim)

                                    Dim sfpenrrollnumber As String = Me.GridView2.GetRowCellValue(selectedRowHandle1, "EnrollNumber").ToString.Trim
                                    ' The label belongs to another form. DoEvents lets it repaint
                                    ' and processes pending messages, which is why the controls
                                    ' were disabled beforehand.
                                    XtraMasterTest.LabelControlStatus.Text = "Deleting Template " & EnrollNumber
                                    Application.DoEvents()
                                    ' The FingerNumber cell text is converted implicitly to Long.
                                    ' It selects which enrolled record of the user the SDK
                                    ' deletes.
                                    Dim idwFingerNumber As Long = Me.GridView2.GetRowCellValue(selectedRowHandle1, "FingerNumber").ToString.Trim
                                    If gIsSupportStringID Then
                                        vnResponseCode = mdlPublic.FK_DeleteEnrollData_StringID(lngResult, sfpenrrollnumber, idwFingerNumber)
                                    Else
                                        vnResponseCode = mdlPublic.FK_DeleteEnrollData(lngResult, EnrollNumber, idwFingerNumber)
                                    End If
                                    ' Only failures are reported, one modal box per failed
                                    ' employee. The loop continues with the next employee once the
                                    ' box is dismissed, so ten failures mean ten dialogs.
                                    If vnResponseCode = RUN_SUCCESS Then
                                    Else
                                        XtraMessageBox.Show(ulf, "<size=10>Unable to delete the user " & EnrollNumber & " from device " & lnvResult & "</size>", "<size=9>Information</size>")
                                    End If
                                End If
                            Next
                        Else
                            lst.Add(MachineIPAddress)
                        End If
                        ' Runs after this branch whatever the connect result was, so the
                        ' disconnect is issued for both successful and failed machines.
                        mdlPublic.FK_DisConnect(1)
                    ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "ZK(TFT)" Or GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "Bio-1Pro/ATF305Pro/ATF686Pro" Then
                        Dim isValidIpA As Boolean = False
                        Dim intDevId As Integer = xval(ii)
                        Dim com As Common = New Common
                        Dim axCZKEM1 As New zkemkeeper.CZKEM
                        ' The commkey cell must convert to Int32. It is applied with
                        ' SetCommPassword before Connect_Net so that the connection is opened with
                        ' that password.
                        intCommKey = Convert.ToInt32(GridView1.GetRowCellValue(selectedRowHandle, GridView1.Columns("commkey")))
                        Dim dwEnrollNumber1 As String = ""
                        Dim iPrivilege As String = ""
                        Dim bEnabled As Boolean = False
                        Dim strname As String = ""
                        Dim password As String = ""
                        Dim dataSet As DataSet = New DataSet
                        axCZKEM1.SetCommPassword(Convert.ToInt32(intCommKey))
                        ' Connect_Net receives the LOCATION text and the fixed number 4370. A
                        ' False result sends the address to lst and skips all deletions for this
                        ' machine.
                        isValidIpA = axCZKEM1.Connect_Net(MachineIPAddress, 4370)
                        If isValidIpA Then
                            Dim lvUserAttendance As ListView = New ListView
                            lvUserAttendance.Items.Clear()
                            lvUserAttendance.BeginUpdate()
                            ' The device is disabled before the deletion loop and enabled again
                            ' afterwards, before Disconnect. The second call has to stay paired
                            ' with this one, otherwise the terminal is left disabled.
                            axCZKEM1.EnableDevice(intDevId, False)

                            Dim SelectedRows1() As Integer
                            SelectedRows1 = GridView2.GetSelectedRows
                            Dim xval1(SelectedRows1.Length - 1)
                            For jj As Integer = 0 To SelectedRows1.Length - 1
                                Dim selectedRowHandle1 As Integer = SelectedRows1(jj)
                                If GridView2.IsGroupRow(selectedRowHandle1) Then
                                Else
                                    Dim strEnrollNumber As String = Me.GridView2.GetRowCellValue(selectedRowHandle1, "EnrollNumber").ToString.Trim
                                    ' A numeric ID is normalized through Double and back to text,
                                    ' so "0012" becomes "12". A non-numeric ID passes through
                                    ' unchanged.
                                    If IsNumeric(strEnrollNumber) Then strEnrollNumber = Convert.ToDouble(strEnrollNumber)
                                    XtraMasterTest.LabelControlStatus.Text = "Deleting Template " & strEnrollNumber
                                    Application.DoEvents()
                                    ' BACKUP_FACE is used for every employee on this path, so the
                                    ' grid's FingerNumber column is not consulted here.
                                    Dim idwFingerNumber As Integer = BACKUP_FACE
                                    ' The machine number is the row's ID_NO. The Boolean result is
                                    ' not acted on, so a failed delete is not reported.
                                    Dim bDeleted As Boolean = axCZKEM1.SSR_DeleteEnrollData(CInt(lnvResult), strEnrollNumber, idwFingerNumber)
                                End If
                            Next
                            axCZKEM1.EnableDevice(intDevId, True)
                            axCZKEM1.Disconnect()
                        Else
                            lst.Add(MachineIPAddress)
                        End If

                    ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "Bio1Eco" Then
                        MachineIPAddress = Me.GridView1.GetRowCellValue(selectedRowHandle, "LOCATION").ToString.Trim

                        XtraMasterTest.LabelControlStatus.Text = "Connecting " & MachineIPAddress & "..."
                        Application.DoEvents()
                        intCommKey = Convert.ToInt32(GridView1.GetRowCellValue(selectedRowHandle, GridView1.Columns("commkey")))
                        Dim idwErrorCode As Integer

                        Dim isSUP As Boolean = False
                        ' Each byte array is preallocated to the size the structure carries (32,
                        ' 24, 24, 64 and 24 bytes) before CmdGetSystemInfo fills them.
                        Dim infosup As New HSeriesSampleCSharp.SySystemInfo
                        infosup.cSerialNum = New Byte(31) {}
                        infosup.cManuName = New Byte(23) {}
                        infosup.cDevName = New Byte(23) {}
                        infosup.cAlgVer = New Byte(63) {}

                        infosup.cFirmwareVer = New Byte(23) {}
                        ' Starting from ReturnNoSupport means an exception from CmdGetSystemInfo,
                        ' which the empty Catch swallows, leaves the result unsuccessful and isSUP
                        ' False.
                        Dim nResult1 As Integer = HSeriesSampleCSharp.SyFunctions.ErrorCodes.ReturnNoSupport
                        Try
                            nResult1 = HSeriesSampleCSharp.SyFunctions.CmdGetSystemInfo(infosup)
                        Catch ex3 As Exception

                        End Try
                        If nResult1 = HSeriesSampleCSharp.SyFunctions.ErrorCodes.ReturnSuccess Then
                            ' The firmware bytes are decoded with the system default code page. A
                            ' substring test on that text sets isSUP.
                            Dim FirmVer As String = System.Text.Encoding.Default.GetString(infosup.cFirmwareVer)
                            If FirmVer.Contains("MK8001/8002") Then
                                isSUP = True
                            Else
                                isSUP = False
                            End If
                        End If
                        Dim openMode As Object
                        If isSUP = True Then
                            openMode = HSeriesSampleCSharp.SyFunctions.OpenTypes.OPEN_COM_DEVICE
                        Else
                            openMode = HSeriesSampleCSharp.SyFunctions.OpenTypes.OPEN_USB_DEVICE
                        End If
                        ' Seeds the status. If A_R is neither "T" nor "S", no open call replaces
                        ' this value, and the success check below decides on it alone.
                        idwErrorCode = 5
                        ' Convert.ToUInt32 throws for negative or non-numeric ID_NO text. The same
                        ' value serves as both the device number and the machine number.
                        Dim nDeviceNumber As UInteger = Convert.ToUInt32(strmachineid)
                        Dim vnMachineNumber As UInteger = nDeviceNumber
                        ' This branch tests for "T" explicitly, unlike the other device types
                        ' where any value other than "S" means network.
                        If Me.GridView1.GetRowCellValue(selectedRowHandle, "A_R").ToString.Trim = "T" Then
                            Dim vnCommKey As UInteger = 0
                            Dim CommKeyString As String
                            CommKeyString = CStr(intCommKey)
                            ' The decimal comm key is re-read as hexadecimal. A commkey of 1234
                            ' becomes "1234" and parses to 0x1234, which is 4660. A commkey of 0
                            ' becomes "FFFFFFFF", which is 4294967295.
                            If CommKeyString = "0" Then
                                CommKeyString = "FFFFFFFF"
                            End If
                            Try
                                ' Parsing fails for a negative commkey, because "-5" is not valid
                                ' hex. The user is told, and OperationErrorAbort is stored so that
                                ' the TCP open below is skipped.
                                vnCommKey = UInteger.Parse(CommKeyString, System.Globalization.NumberStyles.HexNumber)
                            Catch ex2 As Exception
                                XtraMessageBox.Show(ulf, "<size=10>Incorrect Comm Key</size>", "Failed")
                                idwErrorCode = HSeriesSampleCSharp.SyFunctions.ErrorCodes.OperationErrorAbort
                            End Try

                            ' When the key failed to parse, idwErrorCode stays at
                            ' OperationErrorAbort, so the success check further down also fails
                            ' and the machine is skipped.
                            If Not idwErrorCode = HSeriesSampleCSharp.SyFunctions.ErrorCodes.OperationErrorAbort Then
                                infoEth.mIsTCP = 1
                                infoEth.mPortNo = 8000
                                infoEth.mIPAddr = New Byte(3) {}
                                Dim port() As String = MachineIPAddress.Split(New Char() {"."c})
                                Dim p As Byte = 0
                                For Each s In port
                                    Try
                                        infoEth.mIPAddr(p) = Convert.ToByte(s.Trim)
                                    Catch ex As Exception
                                        infoEth.mIPAddr(p) = 255
                                    End Try
                                    p = p + 1
                                    If p > 3 Then Exit For
                                Next
                            ' The structure is copied into unmanaged memory for CmdOpenDevice. The
                            ' Finally block frees the buffer as soon as the call returns or
                            ' throws.
                            Dim buff_info As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(infoEth))
                            Try
                                Marshal.StructureToPtr(infoEth, buff_info, False)
                                idwErrorCode = HSeriesSampleCSharp.SyFunctions.CmdOpenDevice(HSeriesSampleCSharp.SyFunctions.OpenTypes.OPEN_TCP_DEVICE, buff_info, nDeviceNumber, vnCommKey, Convert.ToByte(1))
                            Finally
                                Marshal.FreeHGlobal(buff_info)
                            End Try
                            End If
                        ElseIf Me.GridView1.GetRowCellValue(selectedRowHandle, "A_R").ToString.Trim = "S" Then
                            ' A USB open is addressed by the fixed device name text, with the comm
                            ' key fixed at 0xFFFFFFFF and no commkey column involved.
                            Dim Comname As String = "Finger Module USB Device"
                            Dim vnCommKey As UInteger = UInteger.Parse("FFFFFFFF", System.Globalization.NumberStyles.HexNumber)
                            idwErrorCode = HSeriesSampleCSharp.SyFunctions.CmdOpenDeviceByUsb(Comname, nDeviceNumber, vnCommKey, Convert.ToByte(1))
                        End If

                        If idwErrorCode = HSeriesSampleCSharp.SyFunctions.ErrorCodes.ReturnSuccess Then
                            ' The connection test result overwrites idwErrorCode, but the deletion
                            ' loop runs whatever it returns.
                            idwErrorCode = HSeriesSampleCSharp.SyFunctions.CmdTestConn2Device()

                            Dim SelectedRows1() As Integer
                            SelectedRows1 = GridView2.GetSelectedRows
                            Dim xval1(SelectedRows1.Length - 1)
                            ' Integer row handles are widened to Long by the For Each variable and
                            ' passed back to the grid as Long.
                            For Each i As Long In SelectedRows1
                                If GridView2.IsGroupRow(i) Then
                                Else
                                    ' Only employee rows whose own DeviceType is "Bio1Eco" are
                                    ' deleted here. Rows for other device types are skipped
                                    ' silently. The EF45, ATF686n and Bio-2 branches apply the
                                    ' same per-row filter.
                                    If Me.GridView2.GetRowCellValue(i, "DeviceType").ToString.Trim = "Bio1Eco" Then
                                        Dim objEnrollNumber As Object
                                        If IsNumeric(Me.GridView2.GetRowCellValue(i, "EnrollNumber").ToString.Trim) Then
                                            objEnrollNumber = Convert.ToInt64(Me.GridView2.GetRowCellValue(i, "EnrollNumber").ToString.Trim)
                                        Else
                                            objEnrollNumber = Me.GridView2.GetRowCellValue(i, "EnrollNumber").ToString.Trim
                                        End If

                                        XtraMasterTest.LabelControlStatus.Text = "Deleting Template " & objEnrollNumber
                                        Application.DoEvents()
                                        ' The ID must fit in Int32. Text such as "ABC", or a value
                                        ' above 2147483647, makes Convert.ToInt32 throw even
                                        ' though Int64 accepted it above.
                                        Dim intvnUserId As Integer = Convert.ToInt32(objEnrollNumber)
                                        idwErrorCode = HSeriesSampleCSharp.SyFunctions.CmdDeleteUserInfo(intvnUserId, 0)
                                    End If
                                End If
                            Next
                            ' The unlock and close run only after a successful open. On a failed
                            ' open, the Else below moves on without adding the address to lst, so
                            ' that machine is missing from the final failure message.
                            HSeriesSampleCSharp.SyFunctions.CmdUnLockDevice()
                            HSeriesSampleCSharp.SyFunctions.CloseCom()
                        Else
                            Continue For
                        End If
                    ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "EF45" Then
                        XtraMasterTest.LabelControlStatus.Text = "Connecting " & MachineIPAddress & "..."
                        Application.DoEvents()
                        Dim com As Common = New Common
                        Dim helper As AlraTo.UMXClient.Client = Nothing
                        Dim chkconnect As Boolean = False
                        Try
                            ' The whole EF45 sequence sits inside one Try with an empty Catch. An
                            ' exception from initClientEF45 or StealConnect skips this machine
                            ' without adding it to lst or disconnecting the helper.
                            helper = com.initClientEF45(MachineIPAddress)
                            chkconnect = helper.StealConnect(True, True, False, -1)
                            If chkconnect Then
                                Dim SelectedRows1() As Integer
                                SelectedRows1 = GridView2.GetSelectedRows
                                Dim xval1(SelectedRows1.Length - 1)
                                For Each i As Long In SelectedRows1
                                    If GridView2.IsGroupRow(i) Then
                                    Else
                                        ' Rows whose DeviceType is not "EF45" are skipped, just as
                                        ' in the Bio1Eco branch.
                                        If Me.GridView2.GetRowCellValue(i, "DeviceType").ToString.Trim = "EF45" Then
                                            Dim objEnrollNumber As Object
                                            If IsNumeric(Me.GridView2.GetRowCellValue(i, "EnrollNumber").ToString.Trim) Then
                                                objEnrollNumber = Convert.ToInt64(Me.GridView2.GetRowCellValue(i, "EnrollNumber").ToString.Trim)
                                            Else
                                                objEnrollNumber = Me.GridView2.GetRowCellValue(i, "EnrollNumber").ToString.Trim
                                            End If
                                            XtraMasterTest.LabelControlStatus.Text = "Deleting Template " & objEnrollNumber
                                            Application.DoEvents()
                                            If IsNumeric(objEnrollNumber) Then objEnrollNumber = Convert.ToInt64(objEnrollNumber)
                                            ' Each removal has its own Try, so a missing subject
                                            ' or a missing face at one index does not stop the
                                            ' remaining calls. Face indexes 0 through 5 are each
                                            ' attempted, followed by removal of the user record.
                                            Try
                                                helper.DeleteSubject(objEnrollNumber)
                                            Catch ex As Exception
                                            End Try
                                            Try
                                                helper.DeleteFace(objEnrollNumber, 0)
                                            Catch ex As Exception
                                            End Try
                                            Try
                                                helper.DeleteFace(objEnrollNumber, 1)
                                            Catch ex As Exception

                                            End Try
                                            Try
                                                helper.DeleteFace(objEnrollNumber, 2)
                                            Catch ex As Exception

                                            End Try
                                            Try
                                                helper.DeleteFace(objEnrollNumber, 3)
                                            Catch ex As Exception

                                            End Try
                                            Try
                                                helper.DeleteFace(objEnrollNumber, 4)
                                            Catch ex As Exception

                                            End Try
                                            Try
                                                helper.DeleteFace(objEnrollNumber, 5)
                                            Catch ex As Exception

                                            End Try
                                            Try
                                                helper.DeleteUserInfoByUUID(objEnrollNumber)
                                            Catch ex As Exception

                                            End Try
                                        End If
                                    End If
                                Next
                                helper.Disconnect()
                            Else
                                ' A failed StealConnect lists the address and skips Disconnect,
                                ' since no session was opened.
                                lst.Add(MachineIPAddress)
                                Continue For
                            End If
                        Catch ex As Exception

                        End Try

                    ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "F9" Then
                        MKeyNumber = "5005"
                        PinWidth = "0"
                        MLicense = "5000"
                        ConnectionModeNet = 0
                        ' F9 calls go through mdlPublic_f9 with machine number 7881. Apart from
                        ' that module and the ID text used for string-ID devices, this branch
                        ' mirrors the first branch.
                        iMachineNumber = 7881
                        Dim com As mdlPublic_f9 = New mdlPublic_f9
                        If Me.GridView1.GetRowCellValue(selectedRowHandle, "A_R").ToString.Trim = "S" Then
                            lngResult = mdlPublic_f9.FK_ConnectUSB(lnvResult, iMachineNumber)
                        Else
                            MachineIPAddress = Trim(strdws_machinename)
                            MKeyNumber = "5005"
                            PinWidth = "0"
                            MLicense = "5000"
                            ConnectionModeNet = 0
                            lngResult = mdlPublic_f9.FK_ConnectNet(lnvResult, MachineIPAddress, MKeyNumber, MLicense, ConnectionModeNet, PinWidth, iMachineNumber)
                        End If

                        If lngResult > 0 Then
                            inobj = True
                        Else
                            inobj = False
                            lst.Add(MachineIPAddress)
                        End If
                        Dim gIsSupportStringID As Boolean
                        ' As in the first branch, string-ID support is queried even if the connect
                        ' returned zero or less.
                        If mdlPublic_f9.FK_GetIsSupportStringID(lngResult) = 1 Then
                            gIsSupportStringID = True
                        Else
                            gIsSupportStringID = False
                        End If
                        If lngResult > 0 Then
                            Dim SelectedRows1() As Integer
                            SelectedRows1 = GridView2.GetSelectedRows
                            Dim xval1(SelectedRows1.Length - 1)
                            Dim sfpenrrollnumber As String = ""
                            For jj As Integer = 0 To SelectedRows1.Length - 1
                                Dim selectedRowHandle1 As Integer = SelectedRows1(jj)
                                If GridView2.IsGroupRow(selectedRowHandle1) Then
                                Else
                                    ' CInt runs before the string-ID choice, so a non-numeric
                                    ' EnrollNumber throws here as well.
                                    EnrollNumber = CInt(Me.GridView2.GetRowCellValue(selectedRowHandle1, "EnrollNumber").ToString.Trim)
                                    sfpenrrollnumber = Me.GridView2.GetRowCellValue(selectedRowHandle1, "EnrollNumber").ToString.Trim
                                    XtraMasterTest.LabelControlStatus.Text = "Deleting Template " & EnrollNumber
                                    Application.DoEvents()
                                    Dim idwFingerNumber As Long = Me.GridView2.GetRowCellValue(selectedRowHandle1, "FingerNumber").ToString.Trim
                                    If gIsSupportStringID Then
                                        ' The string form sent here is EnrollNumber.ToString,
                                        ' which is the CInt result, so "0012" is sent as "12". The
                                        ' first branch sends the raw cell text instead.
                                        vnResponseCode = mdlPublic_f9.FK_DeleteEnrollData_StringID(lngResult, EnrollNumber.ToString, idwFingerNumber)
                                    Else
                                        vnResponseCode = mdlPublic_f9.FK_DeleteEnrollData(lngResult, EnrollNumber, idwFingerNumber)
                                    End If
                                    If vnResponseCode = RUN_SUCCESS Then
                                    Else
                                        XtraMessageBox.Show(ulf, "<size=10>Unable to delete the user " & EnrollNumber & " from device " & lnvResult & "</size>", "<size=9>Information</size>")
                                    End If
                                End If
                            Next
                        Else
                            lst.Add(MachineIPAddress)
                        End If
                        ' Called after the branch regardless of the connect outcome, matching the
                        ' first branch.
                        mdlPublic_f9.FK_DisConnect(1)
                    ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "ATF686n" Then
                        MKeyNumber = "5005"
                        PinWidth = "0"
                        MLicense = "5000"
                        ConnectionModeNet = 0
                        iMachineNumber = 7881
                        Dim com As mdlFunction_Atf686n = New mdlFunction_Atf686n
                        If Me.GridView1.GetRowCellValue(selectedRowHandle, "A_R").ToString.Trim = "S" Then
                            ' In this branch vnResult carries the connection result. A USB connect
                            ' uses the row's ID_NO, and a network connect uses the LOCATION
                            ' address through the mdlFunction_Atf686n instance.
                            vnResult = mdlFunction_Atf686n.ST_ConnectUSB(CInt(Me.GridView1.GetRowCellValue(selectedRowHandle, "ID_NO").ToString.Trim), iMachineNumber)
                        Else
                            vnResult = com.ConnectNet(MachineIPAddress)
                        End If
                        If vnResult <= 0 Then
                            lst.Add(MachineIPAddress)
                        End If
                        ' ST_EnableDevice(…, 0) is the point where a bad handle shows up. A failed
                        ' connect is listed just above, and also here if this call fails; Distinct at
                        ' the end removes the duplicate.
                        vnResponseCode = mdlFunction_Atf686n.ST_EnableDevice(vnResult, 0)
                        ' Success continues with the device disabled through ST_EnableDevice(…,
                        ' 0). The re-enable with 1 and the disconnect happen only after the loop.
                        ' On failure the address is listed and the handle is disconnected at once.
                        If vnResponseCode <> RUN_SUCCESS Then
                            lst.Add(MachineIPAddress)
                            mdlFunction_Atf686n.ST_DisConnect(vnResult)
                        Else
                            Dim SelectedRows1() As Integer
                            SelectedRows1 = GridView2.GetSelectedRows
                            Dim xval1(SelectedRows1.Length - 1)
                            For Each i As Long In SelectedRows1
                                If GridView2.IsGroupRow(i) Then
                                Else
                                    Dim sfpenrrollnumber As String = Me.GridView2.GetRowCellValue(i, "EnrollNumber").ToString.Trim()
                                    Dim idwFingerNumber As Long = Me.GridView2.GetRowCellValue(i, "FingerNumber").ToString.Trim
                                    Dim sfpenrollnumber1 As String = sfpenrrollnumber
                                    ' Numeric IDs are normalized through Double, so "0012" is sent
                                    ' as "12". Non-numeric IDs are sent as typed.
                                    If IsNumeric(sfpenrrollnumber) Then sfpenrollnumber1 = Convert.ToDouble(sfpenrrollnumber)
                                    If Me.GridView2.GetRowCellValue(i, "DeviceType").ToString.Trim = "ATF686n" Then
                                        ' String-ID support is asked once per employee row. If the
                                        ' device does not report 1, nothing is deleted for that
                                        ' row and no message is shown.
                                        If mdlFunction_Atf686n.ST_GetIsSupportStringID(vnResult) = 1 Then
                                            Dim SID As Integer = 1
                                            XtraMasterTest.LabelControlStatus.Text = "Deleting User " & sfpenrrollnumber & " In Device " & MachineIPAddress
                                            Application.DoEvents()
                                            vnResponseCode = mdlFunction_Atf686n.ST_DeleteEnrollData_SID(vnResult, sfpenrollnumber1, True)
                                        End If
                                    End If
                                End If
                            Next
                            mdlFunction_Atf686n.ST_EnableDevice(vnResult, 1)
                            mdlFunction_Atf686n.ST_DisConnect(vnResult)
                        End If
                    ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "TF-01" Then
                        MKeyNumber = "5005"
                        PinWidth = "0"
                        MLicense = "5000"
                        ConnectionModeNet = 0
                        iMachineNumber = 7881

                        MachineIPAddress = Trim(strdws_machinename)
                        MKeyNumber = "5005"
                        PinWidth = "0"
                        MLicense = "5000"
                        ConnectionModeNet = 0
                        ' CInt(MKeyNumber), which is 5005, is passed as both numeric arguments
                        ' after the address.
                        Dim FP_CLOCK_SetIPAddressComm As Boolean = AxFP_CLOCK1.SetIPAddress(MachineIPAddress, CInt(MKeyNumber), CInt(MKeyNumber))
                        ' OpenCommPort is the left operand of AndAlso, so it is always called,
                        ' even when SetIPAddress returned False. The success flag is True only
                        ' when both calls return True.
                        FP_CLOCK_SetIPAddressComm = AxFP_CLOCK1.OpenCommPort(CInt(lnvResult)) AndAlso FP_CLOCK_SetIPAddressComm

                        ' The connection state rests on the SetIPAddress and OpenCommPort results.
                        If FP_CLOCK_SetIPAddressComm Then
                            inobj = True
                        Else
                            inobj = False
                            lst.Add(MachineIPAddress)
                        End If
                        ' A failed connect adds the address here and again in the Else below.
                        ' Distinct at the end removes the duplicate.
                        If inobj Then
                            Dim SelectedRows1() As Integer
                            SelectedRows1 = GridView2.GetSelectedRows
                            Dim xval1(SelectedRows1.Length - 1)
                            Dim sfpenrrollnumber As String = ""
                            For jj As Integer = 0 To SelectedRows1.Length - 1
                                Dim i As Integer = SelectedRows1(jj)
                                If GridView2.IsGroupRow(i) Then
                                Else
                                    sfpenrrollnumber = Me.GridView2.GetRowCellValue(i, "EnrollNumber").ToString.Trim
                                    ' EnrollNumber is declared outside both loops. For non-numeric
                                    ' text it keeps the previous row's or machine's value. For
                                    ' numeric text that overflows Int32, for example
                                    ' "99999999999", TryParse sets it to 0.
                                    If IsNumeric(sfpenrrollnumber) Then
                                        Integer.TryParse(sfpenrrollnumber, EnrollNumber)
                                    End If
                                    XtraMasterTest.LabelControlStatus.Text = "Deleting Template " & sfpenrrollnumber
                                    Application.DoEvents()
                                    Dim idwFingerNumber As Long = Me.GridView2.GetRowCellValue(i, "FingerNumber").ToString.Trim
                                    FP_CLOCK_SetIPAddressComm = AxFP_CLOCK1.DeleteEnrollData(CInt(lnvResult), EnrollNumber, CInt(lnvResult), BACKUP_FACE)
                                    If IsNumeric(sfpenrrollnumber) Then
                                        ' Decimal normalization keeps IDs longer than Int32 allows
                                        ' while dropping leading zeros, so "0012" becomes "12".
                                        ' VariantWrapper makes the text marshal to the COM control
                                        ' as a VARIANT passed by reference.
                                        sfpenrrollnumber = Convert.ToDecimal(sfpenrrollnumber).ToString
                                    End If
                                    Dim strsfpxenrollnumber As Object = New VariantWrapper(sfpenrrollnumber.ToString)
                                    FP_CLOCK_SetIPAddressComm = AxFP_CLOCK1.DeleteUserInfoLongID(CInt(lnvResult), strsfpxenrollnumber)
                                End If
                            Next
                        Else
                            lst.Add(MachineIPAddress)
                        End If
                        ' Both calls run whether or not the port was opened, so a failed machine
                        ' also gets EnableDevice and CloseCommPort.
                        AxFP_CLOCK1.EnableDevice(CInt(lnvResult), 1)
                        AxFP_CLOCK1.CloseCommPort()
                    ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "Ultra800" Then
                        ' The serial check applies only when a license key is set. The MAC_ADDRESS
                        ' cell must occur as a substring of DeviceSerialNo. Otherwise the user is
                        ' told and the machine is skipped before any request is sent.
                        If license.LicenseKey <> "" Then
                            If license.DeviceSerialNo.Contains(GridView1.GetRowCellValue(selectedRowHandle, GridView1.Columns("MAC_ADDRESS")).ToString.Trim) Then
                            Else
                                XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " & GridView1.GetRowCellValue(selectedRowHandle, GridView1.Columns("MAC_ADDRESS")).ToString.Trim & "</size>", "Failed")
                                Continue For
                            End If
                        End If
                        Dim com_key As String = GridView1.GetRowCellValue(selectedRowHandle, GridView1.Columns("commkey")).ToString.Trim
                        MachineIPAddress = Trim(strdws_machinename)

                        Dim SelectedRows1() As Integer
                        SelectedRows1 = GridView2.GetSelectedRows
                        Dim xval1(SelectedRows1.Length - 1)
                        Dim sfpenrrollnumber As String = ""
                        For jj As Integer = 0 To SelectedRows1.Length - 1
                            Dim selectedRowHandle1 As Integer = SelectedRows1(jj)
                            If GridView2.IsGroupRow(selectedRowHandle1) Then
                            Else
                                ' CInt throws on a non-numeric EnrollNumber, so the numeric test
                                ' when filling id below always passes on this path.
                                EnrollNumber = CInt(Me.GridView2.GetRowCellValue(selectedRowHandle1, "EnrollNumber").ToString.Trim)
                                sfpenrrollnumber = Me.GridView2.GetRowCellValue(selectedRowHandle1, "EnrollNumber").ToString.Trim
                                XtraMasterTest.LabelControlStatus.Text = "Deleting Template " & EnrollNumber
                                Application.DoEvents()

                                Dim cmdStruct As UserDelete = New UserDelete
                                ' Each employee gets a separate request whose JSON body,
                                ' serialized by Newtonsoft from UserDelete, carries the commkey
                                ' text and the numeric ID.
                                cmdStruct.pass = com_key
                                If IsNumeric(sfpenrrollnumber) Then cmdStruct.id = Convert.ToDouble(sfpenrrollnumber)
                                Dim JsonString As String
                                JsonString = Newtonsoft.Json.JsonConvert.SerializeObject(cmdStruct)

                                ' The LOCATION text becomes the host of a plain HTTP URL on port
                                ' 8090. No per-machine connection exists here, so an unreachable
                                ' device shows up only when the request is sent.
                                Dim requestUrl As String = "http://" & MachineIPAddress & ":8090/person/delete"
                                Dim request As WebRequest = WebRequest.Create(requestUrl)

                                request.ContentType = "application/json"
                                request.Method = "POST"

                                Dim response As HttpWebResponse
                                ' The body must be fully written and the request stream closed
                                ' before GetResponse is called. The Using block does this.
                                Using writer = New StreamWriter(request.GetRequestStream())
                                    writer.Write(JsonString)
                                    writer.Flush()
                                    writer.Close()
                                End Using
                                ' GetResponse raises a WebException when the device cannot be
                                ' reached or answers with an error status.
                                response = request.GetResponse

                                Using reader = New StreamReader(response.GetResponseStream())
                                    Dim respText = reader.ReadToEnd()
                                    ' OpenOrCreate followed by a seek to the end appends to
                                    ' JsonResponse.txt in the working directory. Each line holds
                                    ' the URL, the response text and a timestamp.
                                    Dim fs = New FileStream("JsonResponse.txt", FileMode.OpenOrCreate, FileAccess.Write)
                                    Dim sw = New StreamWriter(fs)
                                    sw.BaseStream.Seek(0, SeekOrigin.End)
                                    sw.WriteLine(vbCrLf & requestUrl & ", " & respText & "::" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                                    sw.Flush()
                                    sw.Close()
                                End Using
                            End If
                        Next
                    ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "VF" Then
                        MachineIPAddress = strdws_machinename.Trim
                        Dim vfobj As mdlFunction_VF
                        vfobj = New mdlFunction_VF
                        If Me.GridView1.GetRowCellValue(selectedRowHandle, "A_R").ToString.Trim = "S" Then
                            lngResult = mdlFunction_VF.FK_ConnectUSB(CInt(lnvResult), iMachineNumber)
                        Else
                            ' A network connect goes through the instance method ConnectNetVF. The
                            ' USB connect above passes iMachineNumber, which is still 1261 from
                            ' the start of the iteration.
                            lngResult = vfobj.ConnectNetVF(MachineIPAddress)
                        End If
                        If lngResult > 0 Then
                            inobj = True
                        Else
                            inobj = False
                            lst.Add(MachineIPAddress)
                        End If
                        If lngResult > 0 Then
                            Dim SerialNumber As String
                            SerialNumber = New String(ChrW(32), 256)
                            ' The serial number is read into a 256-space buffer and trimmed before
                            ' the license check. On a mismatch the handle is disconnected before
                            ' Continue For, so the connection is not left open.
                            Dim retValue1 As Integer = mdlFunction_VF.FK_GetProductData(lngResult, 1, SerialNumber)
                            If license.LicenseKey <> "" Then
                                If license.DeviceSerialNo.Contains(SerialNumber.Trim) Then
                                Else
                                    mdlFunction_VF.FK_DisConnect(lngResult)
                                    XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " & SerialNumber & "</size>", "Failed")
                                    Continue For
                                End If
                            End If
                            Dim SelectedRows1() As Integer
                            SelectedRows1 = GridView2.GetSelectedRows
                            Dim xval1(SelectedRows1.Length - 1)
                            For jj As Integer = 0 To SelectedRows1.Length - 1
                                Dim selectedRowHandle1 As Integer = SelectedRows1(jj)
                                If GridView2.IsGroupRow(selectedRowHandle1) Then
                                Else
                                    EnrollNumber = CInt(Me.GridView2.GetRowCellValue(selectedRowHandle1, "EnrollNumber").ToString.Trim)
                                    Dim sfpenrrollnumber As String = Me.GridView2.GetRowCellValue(selectedRowHandle1, "EnrollNumber").ToString.Trim
                                    XtraMasterTest.LabelControlStatus.Text = "Deleting Template " & EnrollNumber
                                    Application.DoEvents()
                                    Dim idwFingerNumber As Long = Me.GridView2.GetRowCellValue(selectedRowHandle1, "FingerNumber").ToString.Trim
                                    ' Unlike the first branch, VF always uses the numeric delete
                                    ' call. There is no string-ID query on this path.
                                    vnResponseCode = mdlFunction_VF.FK_DeleteEnrollData(lngResult, EnrollNumber, idwFingerNumber)
                                    If vnResponseCode = RUN_SUCCESS Then
                                    Else
                                        XtraMessageBox.Show(ulf, "<size=10>Unable to delete the user " & EnrollNumber & " from device " & lnvResult & "</size>", "<size=9>Information</size>")
                                    End If
                                End If
                            Next
                        Else
                            lst.Add(MachineIPAddress)
                        End If
                        mdlFunction_VF.FK_DisConnect(lngResult)
                    ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "AI Series" Then
                        ' All selected IDs are gathered first and sent in a single command,
                        ' instead of one call per employee. This branch does not filter employee
                        ' rows by DeviceType.
                        Dim xEnrollNumber As New List(Of String)

                        Dim SelectedRows3() As Integer
                        SelectedRows3 = GridView2.GetSelectedRows
                        Dim xval3(SelectedRows3.Length - 1)
                        For Each i As Long In SelectedRows3
                            If GridView2.IsGroupRow(i) Then
                            Else
                                Dim sfpenrrollnumber As String = Me.GridView2.GetRowCellValue(i, "EnrollNumber").ToString.Trim()
                                Dim sfpenrollnumber1 As String = sfpenrrollnumber
                                ' Numeric IDs are normalized through Double, so "0012" is sent as
                                ' "12". Non-numeric IDs are sent as typed.
                                If IsNumeric(sfpenrrollnumber) Then sfpenrollnumber1 = Convert.ToDouble(sfpenrrollnumber)
                                xEnrollNumber.Add(sfpenrollnumber1)
                            End If
                        Next
                        Dim com_key As String = GridView1.GetRowCellValue(selectedRowHandle, GridView1.Columns("commkey"))
                        Dim socketobj As New SocKetClient_AISeries
                        Dim c As DeleteUserInfoCmd = Nothing
                        ' The command is built with the count and the list, wrapped under the name
                        ' "DeleteUserInfo", and serialized to JSON. It is sent to the LOCATION
                        ' address with "5005" and the commkey text. The same StringBuilder is then
                        ' handed to Recive. Nothing here adds the machine to lst.
                        c = New DeleteUserInfoCmd(xEnrollNumber.Count, xEnrollNumber)
                        Dim cmdstr As _DeviceCmd(Of DeleteUserInfoCmd) = New _DeviceCmd(Of DeleteUserInfoCmd)("DeleteUserInfo", c)
                        Dim strTosend As New StringBuilder(Newtonsoft.Json.JsonConvert.SerializeObject(cmdstr))
                        socketobj.SendData(strTosend, MachineIPAddress, "5005", com_key)
                        socketobj.Recive(strTosend, "Y")
                    ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "Bio-2" Then
                        inobj = False
                        lnvResult = CLng(strmachineid)
                        iMachineNumber = 1261
                        MKeyNumber = "5005"
                        PinWidth = "0"
                        MLicense = "5000"
                        ConnectionModeNet = 0
                        If Me.GridView1.GetRowCellValue(selectedRowHandle, "A_R").ToString.Trim = "S" Then
                            ' Connection success is the Boolean from ConnectSerial or
                            ' ConnectTcpip. The TCP call passes the LOCATION text, 5005 and 0. A
                            ' failure skips the machine without an entry in lst.
                            inobj = sbxpc.SBXPCDLL.ConnectSerial(CInt(lnvResult), 0, 0)
                        Else
                            MachineIPAddress = Trim(strdws_machinename)
                            MKeyNumber = "5005"
                            PinWidth = "0"
                            MLicense = "5000"
                            ConnectionModeNet = 0
                            inobj = sbxpc.SBXPCDLL.ConnectTcpip(CInt(lnvResult), strdws_machinename, Convert.ToInt32(MKeyNumber), Convert.ToInt32(PinWidth))
                        End If
                        If inobj Then
                            Dim strVersion As String = New String(ChrW(32), 256)
                            Dim SelectedRows1() As Integer
                            SelectedRows1 = GridView2.GetSelectedRows
                            Dim xval1(SelectedRows1.Length - 1)
                            ' The device is disabled with 0 before deleting and enabled again with
                            ' 255 after the loop. Both calls use the selected machine's ID.
                            lngResult = sbxpc.SBXPCDLL.EnableDevice(CInt(lnvResult), 0)
                            For jj As Integer = 0 To SelectedRows1.Length - 1
                                Dim i As Long = SelectedRows1(jj)
                                If GridView2.IsGroupRow(i) Then
                                Else
                                    Dim sfpenrrollnumber As String = Me.GridView2.GetRowCellValue(i, "EnrollNumber").ToString.Trim
                                    Dim fingerid As Long = Me.GridView2.GetRowCellValue(i, "FingerNumber").ToString.Trim
                                    Dim strfpxpass As String = Me.GridView2.GetRowCellValue(i, "Password").ToString.Trim
                                    Dim strfpxcard As String = Me.GridView2.GetRowCellValue(i, "Cardnumber").ToString.Trim
                                    Dim strfpxname As String = Me.GridView2.GetRowCellValue(i, "UserName").ToString.Trim
                                    Dim strfpxprev As Integer = Me.GridView2.GetRowCellValue(i, "Privilege").ToString.Trim
                                    If fingerid = 50 Then
                                        fingerid = 17
                                    End If
                                    If Me.GridView2.GetRowCellValue(i, "DeviceType").ToString.Trim = "Bio-2" Then
                                        XtraMasterTest.LabelControlStatus.Text = "Deleting Template " & sfpenrrollnumber
                                        XtraMasterTest.LabelControlCount.Text = "Deleting " & jj + 1 & " of " & SelectedRows1.Length
                                        Application.DoEvents()
                                        ' The delete uses the employee row's EMachineNumber for
                                        ' both machine arguments, not the selected machine's
                                        ' ID_NO. Both it and the enroll number must be numeric
                                        ' text for CInt.
                                        Dim idv As String = Me.GridView2.GetRowCellValue(i, "EMachineNumber").ToString.Trim
                                        lngResult = sbxpc.SBXPCDLL.DeleteEnrollData(CInt(idv), CInt(sfpenrrollnumber), CInt(idv), fingerid)
                                        ' A zero result moves to the next employee. Since nothing
                                        ' follows in the loop body, both outcomes continue the
                                        ' same way.
                                        If lngResult <> 0 Then
                                        Else
                                            Continue For
                                        End If
                                    End If
                                End If
                            Next
                            ' strmachineid converts to the same number as lnvResult, so the
                            ' re-enable and disconnect target the machine that was connected.
                            lngResult = sbxpc.SBXPCDLL.EnableDevice(CInt(strmachineid), 255)
                            sbxpc.SBXPCDLL.Disconnect(CInt(strmachineid))
                        Else
                            Continue For
                        End If
                    ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "TrueFace" Then
                        Dim m_strDeviceIP As String = Me.GridView1.GetRowCellValue(selectedRowHandle, "LOCATION").ToString.Trim
                        ' Credentials come from application settings and are shared by all
                        ' TrueFace machines. Only the address and port differ per row.
                        Dim m_strUserName As String = My.Settings.TrueFaceUserName
                        Dim m_strPassword As String = My.Settings.TrueFacePassword
                        Dim m_nPort As Integer = -1
                        Dim errormsg As String = ""

                        Dim m_NET_DEVICEINFO As NET_DEVICEINFO_Ex = New NET_DEVICEINFO_Ex()
                        Dim m_nTCPPort As UInt32 = 37777
                        Try
                            ' The commkey column is reused as the TCP port. If the conversion
                            ' throws, the port stays at 37777.
                            m_nTCPPort = Convert.ToUInt32(Me.GridView1.GetRowCellValue(selectedRowHandle, GridView1.Columns("commkey")))
                        Catch ex As Exception

                        End Try

                        ' The login handle is kept in the member m_LoginID. IntPtr.Zero means the
                        ' login failed, and the machine is skipped with a message and no entry in
                        ' lst.
                        m_LoginID = NETClient.LoginWithHighLevelSecurity(m_strDeviceIP.Trim, m_nTCPPort, m_strUserName.Trim, m_strPassword.Trim, EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, m_NET_DEVICEINFO)

                        If IntPtr.Zero = m_LoginID Then
                            XtraMessageBox.Show(ulf, "<size=10>Unable To Connect Device</size>", "Failed")
                            Continue For
                        End If
                        Dim SelectedRows1() As Integer
                        SelectedRows1 = GridView2.GetSelectedRows
                        Dim xval1(SelectedRows1.Length - 1)
                        For jj As Integer = 0 To SelectedRows1.Length - 1
                            Dim i As Long = SelectedRows1(jj)
                            If GridView2.IsGroupRow(i) Then
                            Else
                                Dim ds As New DataSet

                                Dim sfpenrrollnumber As String = Me.GridView2.GetRowCellValue(i, "EnrollNumber").ToString.Trim
                                Dim strfpxname As String = Me.GridView2.GetRowCellValue(i, "UserName").ToString.Trim
                                Dim strfpxcard As String = Me.GridView2.GetRowCellValue(i, "Cardnumber").ToString.Trim

                                XtraMasterTest.LabelControlStatus.Text = "Deleting Face Template " & sfpenrrollnumber & " In DeviceId " & strmachineid
                                XtraMasterTest.LabelControlCount.Text = "Deleting Face " & jj + 1 & " of " & SelectedRows1.Length
                                Application.DoEvents()

                                m_UserInfo.szUserID = sfpenrrollnumber
                                m_UserInfo.szName = strfpxname

                                Try
                                    Dim iAccessFaceServiceRemove As NET_IN_ACCESS_FACE_SERVICE_REMOVE = New NET_IN_ACCESS_FACE_SERVICE_REMOVE()
                                    iAccessFaceServiceRemove.dwSize = CUInt(Marshal.SizeOf(GetType(NET_IN_ACCESS_FACE_SERVICE_REMOVE)))
                                    iAccessFaceServiceRemove.nUserNum = 1
                                    ' The array's upper bound comes from ListViewCount - 1, but
                                    ' only element 0 is filled and nUserNum says 1. If
                                    ' ListViewCount is 0 the array is empty, the assignment
                                    ' throws, and the empty Catch skips face removal for this
                                    ' employee.
                                    iAccessFaceServiceRemove.szUserID = New NET_IN_ACCESS_FACE_SERVICE_UserID(ListViewCount - 1) {}
                                    iAccessFaceServiceRemove.szUserID(0) = New NET_IN_ACCESS_FACE_SERVICE_UserID() With
                                        {
                                            .userID = m_UserInfo.szUserID
                                        }

                                    Dim iAccessFaceServiceRemoveOut As NET_OUT_ACCESS_FACE_SERVICE_REMOVE = New NET_OUT_ACCESS_FACE_SERVICE_REMOVE()
                                    iAccessFaceServiceRemoveOut.dwSize = CUInt(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FACE_SERVICE_REMOVE)))
                                    iAccessFaceServiceRemoveOut.nMaxRetNum = 1
                                    iAccessFaceServiceRemoveOut.pFailCode = IntPtr.Zero
                                    ' The fail-code buffer is allocated and initialized before the
                                    ' out structure is marshalled, so the pointer copied into
                                    ' unmanaged memory already refers to valid storage.
                                    iAccessFaceServiceRemoveOut.pFailCode = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_EM_FAILCODE)))
                                    Marshal.StructureToPtr(New NET_EM_FAILCODE(), iAccessFaceServiceRemoveOut.pFailCode, True)

                                    Dim ptrInfo As IntPtr = IntPtr.Zero

                                    ptrInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_IN_ACCESS_FACE_SERVICE_REMOVE)))
                                    Marshal.StructureToPtr(iAccessFaceServiceRemove, ptrInfo, True)

                                    Dim ptrOutInfo As IntPtr = IntPtr.Zero
                                    ptrOutInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FACE_SERVICE_REMOVE)))
                                    Marshal.StructureToPtr(iAccessFaceServiceRemoveOut, ptrOutInfo, True)

                                    ' The call reads and writes through the unmanaged copies, so
                                    ' results are read back with PtrToStructure rather than from
                                    ' the managed structures.
                                    Dim bRet As Boolean = NETClient.OperateAccessFaceService(m_LoginID, EM_NET_ACCESS_CTL_FACE_SERVICE.REMOVE, ptrInfo, ptrOutInfo, m_WaitTime)

                                    Dim accessFaceServiceRemoveOut As NET_OUT_ACCESS_FACE_SERVICE_REMOVE = DirectCast(Marshal.PtrToStructure(ptrOutInfo, GetType(NET_OUT_ACCESS_FACE_SERVICE_REMOVE)), NET_OUT_ACCESS_FACE_SERVICE_REMOVE)
                                    Dim removeFailCode As NET_EM_FAILCODE = DirectCast(Marshal.PtrToStructure(accessFaceServiceRemoveOut.pFailCode, GetType(NET_EM_FAILCODE)), NET_EM_FAILCODE)
                                    Marshal.FreeHGlobal(iAccessFaceServiceRemoveOut.pFailCode)
                                    Marshal.FreeHGlobal(ptrInfo)
                                    Marshal.FreeHGlobal(ptrOutInfo)
                                    ' A failed call with a fail code other than NOERROR moves to
                                    ' the next employee, skipping card and user removal. Success,
                                    ' or failure reporting NOERROR, continues to both.
                                    If Not bRet Then
                                        If removeFailCode.emCode = EM_FAILCODE.NOERROR Then
                                        Else
                                            Continue For
                                        End If
                                    Else
                                    End If
                                Catch
                                End Try
                                Try
                                    Dim failcode As NET_EM_FAILCODE() = New NET_EM_FAILCODE(0) {}
                                    Dim userIDs As String() = New String() {strfpxcard}
                                    ' The card removal is keyed by the card number cell, while the
                                    ' user removal below is keyed by the enroll number. Both use a
                                    ' 3000 ms timeout, and their fail codes are not acted on.
                                    Dim bRet As Boolean = NETClient.RemoveOperateAccessCardService(m_LoginID, userIDs, failcode, 3000)
                                    If Not bRet Then
                                        For x As Integer = 0 To failcode.Length - 1
                                        Next
                                    End If
                                Catch
                                End Try
                                Dim bRet1 As Boolean
                                Dim CurrentFailCode As NET_EM_FAILCODE() = New NET_EM_FAILCODE(0) {}
                                Dim userId As String() = New String() {sfpenrrollnumber}
                                bRet1 = NETClient.RemoveOperateAccessUserService(m_LoginID, userId, CurrentFailCode, 3000)
                                If Not bRet1 Then
                                    For x As Integer = 0 To CurrentFailCode.Length - 1
                                    Next
                                End If
                            End If
                        Next
                        ' A single login serves all employees on this machine. The handle is
                        ' cleared after logout so a stale value is not reused.
                        NETClient.Logout(m_LoginID)
                        m_LoginID = IntPtr.Zero
                    ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "HKSeries" Then
                        Dim com As Common = New Common
                        Dim xDeviceInfoV40 As New CHCNetSDK.NET_DVR_DEVICEINFO_V40
                        Dim hdeviceip As String = Me.GridView1.GetRowCellValue(selectedRowHandle, "LOCATION").ToString.Trim
                        Dim huser As String = Trim(Me.GridView1.GetRowCellValue(selectedRowHandle, "HLogin").ToString.Trim)
                        Dim xpass As String = Trim(Me.GridView1.GetRowCellValue(selectedRowHandle, "HPassword").ToString.Trim)
                        Dim xUserID As Integer = -1
                        Dim errormsg As String = ""
                        Dim blnlogin As Boolean
                        ' Four outcomes follow. A failed login with a message shows it. A failed
                        ' login without a message skips silently. A successful login that still
                        ' returns a message shows it and logs out. Only a successful login with no
                        ' message proceeds to deletion. None of these paths add the machine to
                        ' lst.
                        blnlogin = com.HikvisionLogin(hdeviceip, huser, xpass, xDeviceInfoV40, xUserID, errormsg)
                        If Not blnlogin Then
                            If errormsg <> "" Then
                                XtraMessageBox.Show(ulf, "<size=10>" & errormsg & "</size>", "Failed")
                                XtraMasterTest.LabelControlStatus.Text = ""
                                Application.DoEvents()
                            End If
                        Else
                            If errormsg <> "" Then
                                XtraMessageBox.Show(ulf, "<size=10>" & errormsg & "</size>", "Failed")
                                XtraMasterTest.LabelControlStatus.Text = ""
                                Application.DoEvents()
                                blnlogin = com.HikvisionLogOut(xUserID)
                            Else
                                XtraMasterTest.LabelControlStatus.Text = ""
                                Application.DoEvents()
                                Dim SelectedRows1() As Integer
                                SelectedRows1 = GridView2.GetSelectedRows
                                Dim xval1(SelectedRows1.Length - 1)
                                For Each i As Integer In SelectedRows1
                                    If GridView2.IsGroupRow(i) Then
                                    Else
                                        Dim sfpenrrollnumber As String = Me.GridView2.GetRowCellValue(i, "EnrollNumber").ToString.Trim

                                        XtraMasterTest.LabelControlStatus.Text = "Deleting Template " & sfpenrrollnumber
                                        Application.DoEvents()
                                        Common.LogPost("Delete User " & sfpenrrollnumber & " From DeviceId " & strmachineid)
                                        ' Two 1024-byte buffers are zeroed byte by byte so the
                                        ' SDK's output and status text start empty and end in a
                                        ' terminator.
                                        Dim struserinfoout As IntPtr = Marshal.AllocHGlobal(1024)
                                        Dim strstatus As IntPtr = Marshal.AllocHGlobal(1024)

                                        For i1 As Integer = 0 To 1023
                                            Marshal.WriteByte(struserinfoout, i1, 0)
                                            Marshal.WriteByte(strstatus, i1, 0)
                                        Next

                                        Dim xmlcfg As New CHCNetSDK.NET_DVR_XML_CONFIG_INPUT
                                        Dim outstatus As New CHCNetSDK.NET_DVR_XML_CONFIG_OUTPUT
                                        Dim requestDeleteUserUrl As String
                                        ' The request line carries both the method and the path in
                                        ' one string, passed as ANSI text.
                                        requestDeleteUserUrl = "PUT /ISAPI/AccessControl/UserInfoDetail/Delete?format=json"
                                        Dim struserinfodelete As IntPtr = Marshal.StringToHGlobalAnsi(requestDeleteUserUrl)

                                        xmlcfg.dwSize = CType(Marshal.SizeOf(xmlcfg), UInteger)
                                        xmlcfg.lpRequestUrl = struserinfodelete
                                        ' String.Length counts characters. It matches the ANSI
                                        ' byte count only when every character is single-byte,
                                        ' which holds for this URL. The JSON length set below
                                        ' relies on the same property of the employee number.
                                        xmlcfg.dwRequestUrlLen = CType(requestDeleteUserUrl.Length, UInteger)

                                        Dim struserinfoDetailCfg As IntPtr

                                        Dim xstruserinfoDetailCfg As New CUserInfoDetailCfg
                                        xstruserinfoDetailCfg.UserInfoDetail = New CUserInfoDetail
                                        ' The body names one employee number under the
                                        ' "byEmployeeNo" mode, so each request deletes exactly one
                                        ' user.
                                        xstruserinfoDetailCfg.UserInfoDetail.mode = "byEmployeeNo"
                                        xstruserinfoDetailCfg.UserInfoDetail.EmployeeNoList = New List(Of CEmployeeNoList)
                                        Dim xuserinfodel As New CEmployeeNoList
                                        xuserinfodel.employeeNo = sfpenrrollnumber
                                        xstruserinfoDetailCfg.UserInfoDetail.EmployeeNoList.Add(xuserinfodel)

                                        Dim jsonstring As String = Newtonsoft.Json.JsonConvert.SerializeObject(xstruserinfoDetailCfg)
                                        struserinfoDetailCfg = Marshal.StringToHGlobalAnsi(jsonstring)

                                        xmlcfg.lpInBuffer = struserinfoDetailCfg
                                        xmlcfg.dwInBufferSize = CType(jsonstring.Length, UInteger)

                                        outstatus.dwSize = CType(Marshal.SizeOf(outstatus), UInteger)
                                        outstatus.lpOutBuffer = struserinfoout
                                        outstatus.dwOutBufferSize = CType(1024, UInteger)
                                        outstatus.lpStatusBuffer = strstatus
                                        outstatus.dwStatusSize = CType(1024, UInteger)
                                        Dim ptrinfo As IntPtr
                                        Dim ptrOutInfo As IntPtr

                                        ' StructureToPtr copies the current field values, so the
                                        ' pointers and sizes have to be set on both structures
                                        ' before these copies are made.
                                        ptrinfo = Marshal.AllocHGlobal(Marshal.SizeOf(xmlcfg))
                                        Marshal.StructureToPtr(xmlcfg, ptrinfo, False)
                                        ptrOutInfo = Marshal.AllocHGlobal(Marshal.SizeOf(outstatus))
                                        Marshal.StructureToPtr(outstatus, ptrOutInfo, False)

                                        ' On failure all six buffers are freed before moving to
                                        ' the next employee, and the success path frees the same
                                        ' six. This keeps each iteration's unmanaged allocations
                                        ' balanced.
                                        If (Not CHCNetSDK.NET_DVR_STDXMLConfig(xUserID, ptrinfo, ptrOutInfo)) Then
                                            Marshal.FreeHGlobal(struserinfoout)
                                            Marshal.FreeHGlobal(strstatus)
                                            Marshal.FreeHGlobal(struserinfoDetailCfg)
                                            Marshal.FreeHGlobal(ptrinfo)
                                            Marshal.FreeHGlobal(ptrOutInfo)
                                            Marshal.FreeHGlobal(struserinfodelete)
                                            Continue For
                                        End If

                                        Marshal.FreeHGlobal(struserinfoout)
                                        Marshal.FreeHGlobal(strstatus)
                                        Marshal.FreeHGlobal(struserinfoDetailCfg)
                                        Marshal.FreeHGlobal(ptrinfo)
                                        Marshal.FreeHGlobal(ptrOutInfo)
                                        Marshal.FreeHGlobal(struserinfodelete)
                                        ' m_lDelUserCfgHandle is a member, so a handle left from
                                        ' an earlier employee or call is stopped before a new
                                        ' progress query starts. It is reset to -1 only when the
                                        ' stop succeeds.
                                        If (-1 <> m_lDelUserCfgHandle) Then
                                            If CHCNetSDK.NET_DVR_StopRemoteConfig(m_lDelUserCfgHandle) Then
                                                m_lDelUserCfgHandle = -1
                                            End If
                                        End If
                                        Dim requestProcessUrl As String
                                        requestProcessUrl = "GET /ISAPI/AccessControl/UserInfoDetail/DeleteProcess?format=json"
                                        Dim struserinfoDeleteProcessUrl As IntPtr = Marshal.StringToHGlobalAnsi(requestProcessUrl)
                                        ' A negative handle means the progress query could not
                                        ' start. The URL buffer is freed and the next employee is
                                        ' handled without waiting for this deletion's result.
                                        m_lDelUserCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(xUserID, CHCNetSDK.NET_DVR_JSON_CONFIG, struserinfoDeleteProcessUrl, requestProcessUrl.Length, Nothing, IntPtr.Zero)

                                        If (m_lDelUserCfgHandle < 0) Then
                                            Marshal.FreeHGlobal(struserinfoDeleteProcessUrl)
                                            Continue For
                                        End If

                                        Dim struserinfoDeleteProcess As IntPtr = Marshal.AllocHGlobal(1024)
                                        Dim status As Integer
                                        For i1 As Integer = 0 To 1023
                                            Marshal.WriteByte(struserinfoDeleteProcess, i1, 0)
                                        Next
                                        status = CHCNetSDK.NET_SDK_GET_NEXT_STATUS_SUCCESS

                                        ' The loop polls until the status is not NEED_WAIT,
                                        ' sleeping 10 ms between polls. SUCCESS parses the reply
                                        ' and exits, and any other status, including -1, exits at
                                        ' once. A device that keeps answering NEED_WAIT keeps this
                                        ' loop running.
                                        While (True)
                                            status = CHCNetSDK.NET_DVR_GetNextRemoteConfig(m_lDelUserCfgHandle, struserinfoDeleteProcess, 1024)
                                            If (status = (-1)) Then
                                                Dim errorcode As UInteger = CHCNetSDK.NET_DVR_GetLastError()
                                            End If
                                            Dim struserinfoDeleteProcessStr As String = Marshal.PtrToStringAnsi(struserinfoDeleteProcess)

                                            If (status = CHCNetSDK.NET_SDK_GET_NEXT_STATUS_NEED_WAIT) Then
                                                Threading.Thread.Sleep(10)
                                                Continue While
                                            ElseIf (status = CHCNetSDK.NET_SDK_GET_NEXT_STATUS_SUCCESS) Then
                                                Dim UserInfoDetailDeleteProcessCfg As New CUserInfoDetailDeleteProcessCfg
                                                ' When the reply has no UserInfoDetailDeleteProcess
                                                ' object, the same text is parsed as a plain
                                                ' response status instead.
                                                UserInfoDetailDeleteProcessCfg = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CUserInfoDetailDeleteProcessCfg)(struserinfoDeleteProcessStr)
                                                If (UserInfoDetailDeleteProcessCfg.UserInfoDetailDeleteProcess Is Nothing) Then
                                                    Dim resp As New CResponseStatus
                                                    resp = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CResponseStatus)(struserinfoDeleteProcessStr)
                                                    If resp.statusCode = 1 Then
                                                    Else
                                                    End If
                                                Else
                                                    If UserInfoDetailDeleteProcessCfg.UserInfoDetailDeleteProcess.status = "success" Then
                                                    ElseIf UserInfoDetailDeleteProcessCfg.UserInfoDetailDeleteProcess.status = "failed" Then
                                                    ElseIf UserInfoDetailDeleteProcessCfg.UserInfoDetailDeleteProcess.status = "processing" Then
                                                    End If
                                                End If
                                                Exit While
                                            ElseIf (status = CHCNetSDK.NET_SDK_GET_NEXT_STATUS_FINISH) Then
                                                Exit While
                                            ElseIf (status = CHCNetSDK.NET_SDK_GET_NEXT_STATUS_FAILED) Then
                                                Exit While
                                            Else
                                                Exit While
                                            End If

                                        End While
                                        ' The buffer, handle and URL are released in this order
                                        ' after the loop. The handle is stopped here so the next
                                        ' employee's pre-check finds -1.
                                        Marshal.FreeHGlobal(struserinfoDeleteProcess)
                                        If (-1 <> m_lDelUserCfgHandle) Then
                                            If CHCNetSDK.NET_DVR_StopRemoteConfig(m_lDelUserCfgHandle) Then
                                                m_lDelUserCfgHandle = -1
                                            End If
                                        End If
                                        Marshal.FreeHGlobal(struserinfoDeleteProcessUrl)
                                    End If
                                Next
                                ' Logout happens once after all employees on this machine,
                                ' matching the single login above.
                                com.HikvisionLogOut(xUserID)
                            End If
                        End If
                    Else

                    End If
                End If
            Next
            ' The controls are re-enabled and the password is cleared, so every run requires the
            ' admin password again.
            Dim ctrl1 As Control
            For Each ctrl1 In Me.Controls
                ctrl1.Enabled = True
            Next
            TextPassword.Text = ""
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()

            Me.Cursor = Cursors.Default
            ' Duplicates are removed and the addresses joined with commas. lst {A, A, B} gives
            ' ",A,B", and TrimStart turns that into "A,B".
            Dim errMsg = lst.Distinct().ToArray
            Dim ErrorString As String = ""
            If errMsg.Length > 0 Then
                For lstX As Integer = 0 To errMsg.Length - 1
                    ErrorString = ErrorString & "," & errMsg(lstX)
                Next
                ErrorString = ErrorString.TrimStart(","c)
                XtraMessageBox.Show(ulf, "<size=10>" & ErrorString & " failed to download data</size>", "Failed")
            Else
            End If

            ' Shown after every confirmed run, including right after the failure list and when
            ' every machine failed.
            XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "<size=9>Information</size>")
        End If
    End Sub

#End Region

End Class
