' Clears the administrator records on the fingerprint terminals selected in a grid, behind an
' admin password check and a confirmation prompt. The click handler loops over the selected rows
' and picks a driver for each one from its DeviceType: FK-style calls, the zkemkeeper CZKEM
' object, HSeries SyFunctions, the F9, ATF686n and VF modules, an FP_CLOCK control, a JSON socket
' client, or the SBXPC DLL. Every branch connects using the row's LOCATION and ID_NO, disables the
' device, clears its admins, re-enables it and disconnects. Rows whose connection fails add their
' address to a shared failure list, which is summarised once at the end.
Imports DevExpress.XtraEditors
Imports System.Text
Imports System.Runtime.InteropServices

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnClearAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAdmin.Click

        ' The order of checks is selection, then a non-blank password, then a match with
        ' Common.AdminPASSWORD. A password of only spaces counts as blank, but the match itself
        ' uses the untrimmed text. The match ignores case, so "ADMIN" and "admin" are treated as
        ' the same.
        If GridView1.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Exit Sub
        ElseIf TextPassword.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please Enter Admin Password</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        ElseIf Not (TextPassword.Text.ToLower = Common.AdminPASSWORD.ToLower) Then
            XtraMessageBox.Show(ulf, "<size=10>Admin Password Incorrect</size>", "<size=9>Error</size>")

            TextPassword.Select()
            Exit Sub
        End If
        ' Answering No leaves the form untouched and keeps the typed password.
        If XtraMessageBox.Show(ulf, "<size=10>Are you sure to clear admin for selected machine</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim dsAgain As New DataSet
            Dim devSr As Long
            Dim ip As String
            Dim ret As Boolean
            Dim devSN0 As String
            Dim pnCommPort As Long
            Dim rowindex As Integer
            Dim DevSN As String
            Me.Cursor = Cursors.WaitCursor
            ' Only direct children of the form are disabled here. The Finally block below turns
            ' them back on even if a device call throws.
            For Each ctrl As System.Windows.Forms.Control In Me.Controls
                ctrl.Enabled = False
            Next
            Dim pnMachineNumber As String = ""

            Dim SelectedRows() As Integer = GridView1.GetSelectedRows()
            ' Params gets one slot per selected row but is not filled in this method. Params(i)
            ' therefore converts Nothing to 0 where the ZK branch reads it.
            Dim Params(SelectedRows.Length - 1) As Object
            ' liFailedip may receive the same address more than once from a single row. The
            ' summary removes duplicates with Distinct.
            Dim liFailedip As New List(Of String)
            Try
            For i As Integer = 0 To SelectedRows.Length - 1
                rowindex = SelectedRows(i)
                ' Group header rows can be part of the selection but are not devices, so they are
                ' skipped.
                If GridView1.IsGroupRow(rowindex) Then
                    Continue For
                End If
                DevSN = GridView1.GetRowCellValue(rowindex, "ID_NO").ToString.Trim()
                Common.LogPost("Device Clear Admin; Device ID: " & DevSN)
                ret = False
                ' Assigning the ID_NO text to a Long relies on implicit conversion. A non-numeric
                ' ID throws, which ends the whole loop after the Finally restores the form.
                devSr = DevSN
                pnCommPort = 1261
                ip = GridView1.GetRowCellValue(rowindex, "LOCATION").ToString.Trim()
                ip = Trim(ip)
                ' DeviceType is compared as an exact string. A row that matches none of the
                ' branches is skipped without being added to liFailedip.
                If GridView1.GetRowCellValue(rowindex, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then
                    Dim ipadd, subn As Long

                    ipadd = "5005"
                    subn = "0"
                    vnTimeOut = "5000"
                    vnProtocolType = 0
                    pnCommPort = 1261
                    ' An A_R value of "S" selects the USB connection. Any other value goes to the
                    ' network connection, which receives the IP, port and timeout values.
                    If GridView1.GetRowCellValue(rowindex, "A_R").ToString.Trim = "S" Then
                        devSr = FK_ConnectUSB(devSr, pnCommPort)
                    Else
                        ip = Trim(ip)
                        ipadd = "5005"
                        subn = "0"
                        vnTimeOut = "5000"
                        vnProtocolType = 0
                        devSr = FK_ConnectNet(devSr, ip, ipadd, vnTimeOut, vnProtocolType, subn, pnCommPort)
                    End If

                    ' A positive handle from FK_ConnectUSB or FK_ConnectNet means connected. The
                    ' same devSr is then used as the handle for every later FK call on this row.
                    If devSr > 0 Then
                        ret = True
                    Else
                        ret = False
                        liFailedip.Add(ip)
                    End If

                    If (devSr > 0) Then

                        ' The serial number is read into a 256-space buffer and compared after
                        ' trimming. The check only runs when a license key is set. A device whose
                        ' serial is not contained in license.DeviceSerialNo is disconnected and
                        ' skipped without clearing.
                        Dim sn As String = New [String](" "c, 256)
                        Dim anInt As Integer
                        anInt = FK_GetProductData(devSr, 1, sn)

                        If Not (license.LicenseKey = "") Then
                            If license.DeviceSerialNo.Contains(sn.Trim()) Then
                            Else
                                FK_DisConnect(devSr)
                                XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " & sn & "</size>", "Failed")
                                Continue For
                            End If
                        End If

                        ' The device is disabled before FK_BenumbAllManager and enabled again
                        ' afterwards. Only a result of 1 counts as success; anything else just
                        ' shows a message and the loop goes on.
                        FK_EnableDevice(devSr, 0)
                        vnResult = FK_BenumbAllManager(devSr)
                        If vnResult <> 1 Then
                            XtraMessageBox.Show(ulf, "<size=10>Unable to clear Admin</size>", "<size=9>Information</size>")
                        End If
                    Else
                        liFailedip.Add(ip)
                    End If
                    ' Re-enable and disconnect run whether or not the connect succeeded.
                    FK_EnableDevice(devSr, 1)
                    FK_DisConnect(devSr)
                ElseIf (GridView1.GetRowCellValue(rowindex, "DeviceType") = "ZK(TFT)" Or GridView1.GetRowCellValue(rowindex, "DeviceType") = "Bio-1Pro/ATF305Pro/ATF686Pro") Then
                    Dim IsConnected As Boolean = False
                    Dim iMachineNumber As Integer = Params(i)
                    Dim comclass As New Common
                    Dim axCZKEM3 = New zkemkeeper.CZKEM
                    Dim nRet As Long
                    Dim commkey As Integer
                    commkey = Convert.ToInt32(GridView1.GetRowCellValue(rowindex, GridView1.Columns("commkey")))
                    Dim pCHKResult As Integer
                    Dim pCHKBlankResult As Integer
                    Dim sysoption As String = ""
                    Dim lfid As String = ""
                    Dim IsEnabled As Boolean = False
                    Dim Previleage As String = ""
                    Dim otherdata As String = ""
                    Dim ds As New DataSet
                    ' The comm password has to be set before Connect_Net, or the connection is
                    ' made without it.
                    axCZKEM3.SetCommPassword(Convert.ToInt32(commkey))
                    IsConnected = axCZKEM3.Connect_Net(ip, 4370)
                    If (IsConnected = True) Then
                        Dim listViewER As New ListView
                        listViewER.Items.Clear()
                        listViewER.BeginUpdate()
                        Dim j As Integer
                        ' The clear is wrapped in EnableDevice False and EnableDevice True. The
                        ' method then disconnects and moves to the next row, so nothing after the
                        ' If runs for this row.
                        axCZKEM3.EnableDevice(iMachineNumber, False)
                        axCZKEM3.ClearAdministrators(iMachineNumber)
                        axCZKEM3.EnableDevice(iMachineNumber, True)
                        axCZKEM3.Disconnect()
                        Continue For
                    Else
                        liFailedip.Add(ip)
                    End If
                ElseIf GridView1.GetRowCellValue(rowindex, "DeviceType") = "Bio1Eco" Then
                    ip = GridView1.GetRowCellValue(rowindex, "LOCATION").ToString.Trim
                    ' DoEvents lets the status label repaint before the blocking device calls.
                    XtraMasterTest.LabelControlStatus.Text = "Connecting " & ip & "..."
                    Application.DoEvents()
                    Dim commkey As Integer
                    commkey = Convert.ToInt32(GridView1.GetRowCellValue(rowindex, GridView1.Columns("commkey")))
                    Dim IsNewProtocol As Boolean = False
                    Dim SInfo As New HSeriesSampleCSharp.SySystemInfo
                    SInfo.cSerialNum = New Byte(BACKUP_VEIN_0 - 1) {}
                    SInfo.cManuName = New Byte(24 - 1) {}
                    SInfo.cDevName = New Byte(24 - 1) {}
                    SInfo.cAlgVer = New Byte(BACKUP_PALMVEIN_3 - 1) {}
                    SInfo.cFirmwareVer = New Byte(24 - 1) {}
                    ' irst starts at a non-zero value, so an exception from CmdGetSystemInfo,
                    ' which is swallowed, leaves the old protocol in place. Only a zero result
                    ' with "MK8001/8002" in the firmware text selects 768 rather than 512.
                    Dim irst As Integer = 66
                    Try
                        irst = HSeriesSampleCSharp.SyFunctions.CmdGetSystemInfo(SInfo)
                    Catch ex As Exception

                    End Try

                    If irst = 0 Then
                        Dim str As String = Encoding.Default.GetString(SInfo.cFirmwareVer)
                        If (str.Contains("MK8001/8002")) Then
                            IsNewProtocol = True
                        Else
                            IsNewProtocol = False
                        End If
                    End If
                    Dim netType As Object
                    If (IsNewProtocol = True) Then
                        netType = 768
                    Else
                        netType = 512
                    End If
                    ' IRet starts at 5. If A_R is neither "T" nor "S", no open is attempted and
                    ' the row is recorded as failed at the IRet check below.
                    Dim IRet As Integer = 5
                    Dim devID As UInt32
                    devID = Convert.ToUInt32(DevSN)
                    Dim devType As UInt32
                    devType = devID
                    If GridView1.GetRowCellValue(rowindex, "A_R").ToString.Trim = "T" Then
                        Dim commKeyValue As UInt32 = 0
                        Dim cK As String = CStr(commkey)
                        ' The comm key's decimal text is reparsed as hex, and 0 is replaced by all
                        ' F's. For example, 123 becomes 0x123, which is 291. Text that does not
                        ' parse, such as a negative number or a ten-digit value above UInt32, sets
                        ' IRet to 19. That value skips the socket setup and the open.
                        If cK = "0" Then
                            cK = "FFFFFFFF"
                        End If
                        Try
                            commKeyValue = UInt32.Parse(cK, System.Globalization.NumberStyles.HexNumber)
                        Catch ex As Exception
                            XtraMessageBox.Show(ulf, "<size=10>Incorrect Comm Key</size>", "Failed")
                            IRet = 19
                        End Try
                        Dim netcfg As HSeriesSampleCSharp.SyNetCfg
                        If Not IRet = 19 Then
                            netcfg.mIsTCP = 1
                            netcfg.mPortNo = 8000
                            netcfg.mIPAddr = New Byte(4 - 1) {}
                            Dim values As String() = ip.Split(New Char() {"."c})
                            Dim key As Byte = 0
                            For Each str As String In values
                                Try
                                    netcfg.mIPAddr(key) = Convert.ToByte(str.Trim())
                                Catch ex As Exception
                                    netcfg.mIPAddr(key) = 255
                                End Try
                                key += 1
                                If key > 3 Then
                                    Exit For
                                End If
                            Next
                        End If
                        If Not IRet = 19 Then
                            ' The structure is copied into unmanaged memory for CmdOpenDevice. The
                            ' Finally block frees that memory even if the open throws.
                            Dim pnt As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(Of HSeriesSampleCSharp.SyNetCfg)(netcfg))
                            Try
                                Marshal.StructureToPtr(netcfg, pnt, False)
                                IRet = HSeriesSampleCSharp.SyFunctions.CmdOpenDevice(2, pnt, devID, commKeyValue, Convert.ToByte(&H1))
                            Finally
                                Marshal.FreeHGlobal(pnt)
                            End Try
                        End If
                    ElseIf GridView1.GetRowCellValue(rowindex, "A_R").ToString.Trim = "S" Then
                        Dim usbPara As String = "Finger Module USB Device"
                        Dim usbKey As UInt32
                        ' USB connections always use the all-F key and ignore the row's commkey.
                        usbKey = UInt32.Parse("FFFFFFFF", System.Globalization.NumberStyles.HexNumber)
                        IRet = HSeriesSampleCSharp.SyFunctions.CmdOpenDeviceByUsb(usbPara, devID, usbKey, Convert.ToByte(&H1))
                    End If
                    ' Only a zero open result leads to the clear. The results of the test and
                    ' clear calls are overwritten and never reported, and the device is unlocked
                    ' and closed afterwards.
                    If IRet = 0 Then
                        IRet = HSeriesSampleCSharp.SyFunctions.CmdTestConn2Device()
                        IRet = HSeriesSampleCSharp.SyFunctions.CmdClearAdmin()
                        HSeriesSampleCSharp.SyFunctions.CmdUnLockDevice()
                        HSeriesSampleCSharp.SyFunctions.CloseCom()
                    Else
                        liFailedip.Add(ip)
                        Continue For
                    End If
                ElseIf GridView1.GetRowCellValue(rowindex, "DeviceType") = "F9" Then
                    Dim ipadd, subn As Long
                    ipadd = "5005"
                    subn = "0"
                    vnTimeOut = "5000"
                    vnProtocolType = 0

                    ' The F9 branch follows the same connect, disable, clear, enable, disconnect
                    ' order as the first FK branch, through mdlPublic_f9. It has no serial-number
                    ' license check.
                    pnCommPort = 7881
                    Dim fixMatch As New mdlPublic_f9
                    If GridView1.GetRowCellValue(rowindex, "A_R").ToString.Trim = "S" Then
                        devSr = mdlPublic_f9.FK_ConnectUSB(devSr, pnCommPort)
                    Else
                        devSr = mdlPublic_f9.FK_ConnectNet(devSr, ip, ipadd, vnTimeOut, vnProtocolType, subn, pnCommPort)
                    End If

                    If devSr > 0 Then
                        ret = True
                    Else
                        liFailedip.Add(ip)
                        ret = False
                    End If

                    If (devSr > 0) Then
                        mdlPublic_f9.FK_EnableDevice(devSr, 0)
                        vnResult = mdlPublic_f9.FK_BenumbAllManager(devSr)
                        If vnResult <> 1 Then
                            XtraMessageBox.Show(ulf, "<size=10>Unable to clear Admin</size>", "<size=9>Information</size>")
                        End If
                    Else
                        liFailedip.Add(ip)
                    End If
                    mdlPublic_f9.FK_EnableDevice(devSr, 1)
                    mdlPublic_f9.FK_DisConnect(devSr)
                ElseIf GridView1.GetRowCellValue(rowindex, "DeviceType") = "ATF686n" Then
                    Dim ipadd, subn As Long
                    ipadd = "5005"
                    subn = "0"
                    vnTimeOut = "5000"
                    vnProtocolType = 0

                    pnCommPort = 7881
                    Dim Fun_Atf686n As New mdlFunction_Atf686n

                    If GridView1.GetRowCellValue(rowindex, "A_R").ToString.Trim = "S" Then
                        ' For this model, vnResult holds the connection handle, and a value of 0
                        ' or less means failure. The result of ST_BenumbAllManager is stored in
                        ' devSr and no message is shown for it.
                        vnResult = mdlFunction_Atf686n.ST_ConnectUSB(CInt(GridView1.GetRowCellValue(rowindex, "ID_NO").ToString.Trim), CInt(pnCommPort))

                    Else
                        vnResult = Fun_Atf686n.ConnectNet(ip)
                    End If

                    If vnResult <= 0 Then
                        liFailedip.Add(ip)
                        Continue For
                    End If

                    devSr = mdlFunction_Atf686n.ST_BenumbAllManager(vnResult)
                    mdlFunction_Atf686n.ST_EnableDevice(vnResult, 1)
                    mdlFunction_Atf686n.ST_DisConnect(vnResult)
                    Continue For
                ElseIf GridView1.GetRowCellValue(rowindex, "DeviceType") = "TF-01" Then
                    Dim ipadd, subn As Long
                    ipadd = "5005"
                    subn = "0"
                    vnTimeOut = "5000"
                    vnProtocolType = 0
                    pnCommPort = 7881
                    Dim isSuccess As Boolean
                    ' The outcomes of SetIPAddress and OpenCommPort decide whether this terminal
                    ' counts as connected.
                    isSuccess = AxFP_CLOCK1.SetIPAddress(ip, ipadd, subn)
                    ' OpenCommPort is on the left of AndAlso, so it runs even when SetIPAddress
                    ' failed.
                    isSuccess = AxFP_CLOCK1.OpenCommPort(devSr) AndAlso isSuccess
                    If isSuccess Then
                        ret = True
                    Else
                        ret = False
                        liFailedip.Add(ip)
                    End If
                    If ret Then
                        AxFP_CLOCK1.EnableDevice(devSr, 0)
                        ret = AxFP_CLOCK1.BenumbAllManager(devSr)
                        If Not ret Then
                            XtraMessageBox.Show(ulf, "<size=10>Unable to Clear Device Data</size>", "<size=9>Information</size>")
                        End If
                    Else
                        liFailedip.Add(ip)
                    End If
                    ' EnableDevice and CloseCommPort run on every path, whether or not the port
                    ' opened.
                    AxFP_CLOCK1.EnableDevice(devSr, -1)
                    AxFP_CLOCK1.CloseCommPort()
                ElseIf GridView1.GetRowCellValue(rowindex, "DeviceType") = "VF" Then
                    Dim VF As New mdlFunction_VF
                    If GridView1.GetRowCellValue(rowindex, "A_R").ToString.Trim = "S" Then
                        ' The USB path uses the pnCommPort value set earlier for this row.
                        devSr = mdlFunction_VF.FK_ConnectUSB(devSr, pnCommPort)
                    Else
                        devSr = VF.ConnectNetVF(ip)
                    End If

                    If devSr > 0 Then
                        ret = True
                    Else
                        ret = False
                        liFailedip.Add(ip)
                    End If

                    If (devSr > 0) Then

                        Dim sn As String = New [String](" "c, 256)
                        Dim anInt As Integer
                        anInt = mdlFunction_VF.FK_GetProductData(devSr, 1, sn)

                        ' This license check works like the FK branch: a serial not found in
                        ' license.DeviceSerialNo disconnects the device and skips the row.
                        If Not (license.LicenseKey = "") Then
                            If license.DeviceSerialNo.Contains(sn.Trim()) Then
                            Else
                                mdlFunction_VF.FK_DisConnect(devSr)
                                XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " & sn & "</size>", "Failed")
                                Continue For

                            End If
                        End If

                        mdlFunction_VF.FK_EnableDevice(devSr, 0)
                        vnResult = mdlFunction_VF.FK_BenumbAllManager(devSr)
                        If vnResult <> 1 Then
                            XtraMessageBox.Show(ulf, "<size=10>Unable to clear Admin</size>", "<size=9>Information</size>")
                        End If
                    Else
                        liFailedip.Add(ip)
                    End If
                    mdlFunction_VF.FK_EnableDevice(devSr, 1)
                    mdlFunction_VF.FK_DisConnect(devSr)
                ElseIf GridView1.GetRowCellValue(rowindex, "DeviceType") = "AI Series" Then
                    ' The command is serialized to JSON and sent with the row's commkey. Recive
                    ' reuses the same StringBuilder for the reply. This branch never adds to
                    ' liFailedip, so these devices cannot appear in the failure summary.
                    Dim commkey As String = CStr(GridView1.GetRowCellValue(rowindex, GridView1.Columns("commkey")))

                    Dim soc As New SocKetClient_AISeries
                    Dim tosend As New DeviceCmd("ClearManager")
                    Dim torecieve As New System.Text.StringBuilder(Newtonsoft.Json.JsonConvert.SerializeObject(tosend))
                    soc.SendData(torecieve, ip, "5005", commkey)
                    soc.Recive(torecieve, "Y")
                ElseIf GridView1.GetRowCellValue(rowindex, "DeviceType") = "Bio-2" Then
                    ret = False
                    devSr = DevSN
                    pnCommPort = 1261
                    Dim ipadd, subn As Long
                    ipadd = "5005"
                    subn = "0"
                    vnTimeOut = "5000"
                    vnProtocolType = 0
                    If GridView1.GetRowCellValue(rowindex, "A_R").ToString.Trim = "S" Then
                        ' Bio-2 connects over serial when A_R is "S" and over TCP otherwise. The
                        ' port and the second value are converted from the Long variables.
                        ret = sbxpc.SBXPCDLL.ConnectSerial(devSr, 0, 0)
                    Else
                        ip = Trim(ip)
                        ipadd = "5005"
                        subn = "0"
                        vnTimeOut = "5000"
                        vnProtocolType = 0
                        ret = sbxpc.SBXPCDLL.ConnectTcpip(devSr, ip, Convert.ToInt32(ipadd), Convert.ToInt32(subn))
                    End If

                    If ret Then
                        Dim sn As String = New [String](" "c, 256)
                        Dim str As String
                        Dim SelectedRows2() As Integer = GridView2.GetSelectedRows()
                        Dim Params2(SelectedRows2.Length - 1) As Object

                        ret = sbxpc.SBXPCDLL.EnableDevice(devSr, 0)

                        ' ReadAllUserID must succeed before GetAllUserID can walk the users. Each
                        ' user returned is passed to ModifyPrivilege with 0 as the new value, one
                        ' at a time, until GetAllUserID returns False.
                        ret = sbxpc.SBXPCDLL.ReadAllUserID(devSr)
                        If ret Then
                            Dim iFlag As Boolean = False
                            Dim Number As Integer
                            Dim strName As String
                            Dim Privilege As Integer
                            Dim Password As Integer
                            Dim Enabled As Integer
                            While (sbxpc.SBXPCDLL.GetAllUserID(devSr, Number, devSr, Privilege, Password, Enabled))
                                ret = sbxpc.SBXPCDLL.ModifyPrivilege(devSr, Number, devSr, Privilege, 0)

                            End While
                        Else
                            ' If the user list cannot be read, the device is re-enabled with 255
                            ' and disconnected before the row is skipped. The same calls close the
                            ' success path.
                            sbxpc.SBXPCDLL.EnableDevice(devSr, 255)
                            sbxpc.SBXPCDLL.Disconnect(devSr)
                            Continue For
                        End If
                        ret = sbxpc.SBXPCDLL.EnableDevice(devSr, 255)
                        sbxpc.SBXPCDLL.Disconnect(devSr)
                    Else
                        liFailedip.Add(ip)
                        Continue For
                    End If
                End If
            Next
            Finally
            For Each ctrl As System.Windows.Forms.Control In Me.Controls
                ctrl.Enabled = True
            Next
            Me.Cursor = Cursors.Default
            End Try

            Dim unique_items As [String]() = liFailedip.Distinct().ToArray()
            Dim foldername As String = ""
            If unique_items.Length > 0 Then
                For i As Integer = 0 To unique_items.Length - 1
                    foldername = foldername + "," + unique_items(i)
                Next
                foldername = foldername.TrimStart(","c)
                XtraMessageBox.Show(ulf, "<size=10>" & foldername & " failed to download data</size>", "Failed")
            Else
                XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "Success")
            End If
            ' Clearing the password means the next clear must enter it again. The shared status
            ' label is also reset.
            TextPassword.Text = ""
            Me.Cursor = Cursors.Default
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()

        End If
    End Sub

    ''' <summary>
    ''' Closes the form without touching any device.
    ''' </summary>
    Private Sub SimpleButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
