' Restarts the attendance devices selected in GridView1 and shows fingerprint records in
' GridControl2, with small image and byte-array helpers alongside. The restart handler checks the
' admin password, disables the form's controls, then walks the selected rows. For each row it
' branches on the DeviceType cell to a device library, a socket client or an HTTP call, and
' collects failed locations into one summary shown at the end. The two popup QueryResultValue
' handlers turn branch and department grid selections into comma-separated code strings.
' btnSearch_Click splits those strings through AddInListParameters into one parameter list that
' the SQL text and the data adapter share. Common.servername picks between Access, with positional
' "?" markers, and other servers, with numbered @p names.
Imports System.Runtime.InteropServices
Imports System.Globalization
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Text
Imports System.Net
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Net.Sockets
Imports NetSDKCS

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Works through every selected grid row one at a time on the UI thread, so the form stays
    ''' locked until the last device answers. Only one summary of failed locations is shown at the
    ''' end, although several branches also show their own per-device messages.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonRestart.Click
        Dim dsEmployee As New DataSet
        Dim vnResult As Long
        Dim lnTemplate1Size, lnTemplate2Size, nMachineNo As Long
        Dim m_strIPAddress As String
        Dim vnLicense As Long = 0

        Dim UserPassword As String
        ' Nothing is selected, so there is no device to act on; the handler stops before any
        ' password check or device call.
        If GridView1.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        ' A blank or whitespace-only entry is rejected first. The comparison below does not trim,
        ' so surrounding spaces in an otherwise correct password make it fail.
        If TextPassword.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please Enter Admin Password</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        ElseIf TextPassword.Text.ToLower() <> Common.PASSWORD.ToLower Then
            XtraMessageBox.Show(ulf, "<size=10>Admin Password Incorrect</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        End If

        ' The dialog caption comes from the resource manager under the key "confirmdeleteion",
        ' using the culture in Common.cul.
        If XtraMessageBox.Show(ulf, "<size=10>Are you sure to Restart selected machine</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Cursor = Cursors.WaitCursor
            ' Only the form's direct child controls are disabled, which stops repeat clicks while
            ' devices are contacted. The loop near the end re-enables the same collection.
            For Each ctl As System.Windows.Forms.Control In Controls
                ctl.Enabled = False
            Next
            Dim sLocation As String
            sLocation = ""
            ' Row handles come from the grid's current selection. aryDevInfo gets one slot per
            ' handle, and i indexes both arrays.
            Dim ids() As Integer = GridView1.GetSelectedRows
            Dim aryDevInfo(ids.Length - 1) As Object
            ' Collects the LOCATION of each device that could not be reached or reported failure.
            ' The list may hold duplicates; they are removed before the summary.
            Dim failedDevice As New List(Of String)
            For i As Integer = 0 To ids.Length - 1
                Dim rowHandle As Integer = ids(i)
                ' Group rows carry no cell values, so they are skipped rather than read as
                ' devices.
                If Not GridView1.IsGroupRow(rowHandle) Then
                    Dim MachineNo As String = GridView1.GetRowCellValue(rowHandle, "ID_NO").ToString.Trim
                    Common.LogPost("Device Restart; Device ID: " & MachineNo)
                    Dim bIsConnected = False
                    ' The ID_NO text is converted implicitly to Long, so a non-numeric ID throws
                    ' here and ends the handler.
                    Dim iMachineNumber As Long = MachineNo
                    Dim iPortType As Long = 1261
                    Dim sIPAddress As String = GridView1.GetRowCellValue(rowHandle, "LOCATION").ToString.Trim
                    sLocation = Trim(sIPAddress)

                    ' DeviceType must match one of the literal strings exactly. A row with any
                    ' other type is logged but otherwise left alone.
                    If GridView1.GetRowCellValue(rowHandle, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then
                        iPortType = 1261
                        Dim sIPComport As Long = "5005"
                        Dim sIPProtocol As Long = "0"
                        vnTimeOut = "5000"
                        vnProtocolType = 0
                        ' "S" in A_R selects the USB path. In this branch every other value goes
                        ' through the network connect call using LOCATION as the address.
                        If GridView1.GetRowCellValue(rowHandle, "A_R").ToString.Trim = "S" Then
                            vnResult = FK_ConnectUSB(iMachineNumber, iPortType)
                        Else
                            sLocation = Trim(sIPAddress)
                            sIPComport = "5005"
                            sIPProtocol = "0"
                            vnTimeOut = "5000"
                            vnProtocolType = 0
                            vnResult = FK_ConnectNet(iMachineNumber, sLocation, CInt(sIPComport), vnTimeOut, vnProtocolType, CInt(sIPProtocol), iPortType)
                        End If
                        ' A positive return from either connect call is treated as a handle for
                        ' the later FK_ calls.
                        If vnResult > 0 Then
                            bIsConnected = True
                        Else
                            bIsConnected = False
                        End If
                        If vnResult > 0 Then
                            ' The buffer is filled with 256 spaces so the product-data call has
                            ' room to write into it. Trim strips the unused padding before the
                            ' serial check.
                            Dim pData As String = New String(" "c, 256)
                            Dim values As Integer
                            values = FK_GetProductData(vnResult, 1, pData)
                            ' The serial check runs only when a license key is loaded. It passes
                            ' when the device serial appears anywhere inside
                            ' license.DeviceSerialNo, because the test is a substring match.
                            If license.LicenseKey <> "" Then
                                If license.DeviceSerialNo.Contains(pData.Trim) Then

                                Else
                                    FK_DisConnect(vnResult)
                                    XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " & pData & "</size>", "Failed")
                                    Continue For
                                End If
                            End If
                            ' For this device family the handler disables the device, calls
                            ' FK_BenumbAllManager, and reports a failure when that call does not
                            ' return 1. It then re-enables the device and disconnects.
                            FK_EnableDevice(vnResult, 0)
                            Dim nResult As Long = FK_BenumbAllManager(vnResult)
                            If nResult <> 1 Then
                                XtraMessageBox.Show(ulf, "<size=10>Unable to clear Admin</size>", "<size=9>Information</size>")
                            End If

                        Else
                            XtraMessageBox.Show(ulf, "<size=10>Unable to connect Device No - " & MachineNo & "</size>", "<size=9>Information</size>")
                        End If
                        FK_EnableDevice(vnResult, 1)
                        FK_DisConnect(vnResult)

                    ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "ZK(TFT)" Or GridView1.GetRowCellValue(rowHandle, "DeviceType") = "Bio-1Pro/ATF305Pro/ATF686Pro" Then
                        Dim isConnected As Boolean = False
                        ' aryDevInfo is sized but none of its entries is assigned in this handler,
                        ' so the Nothing entry converts to 0 here.
                        Dim idwMachineNumber As Integer = aryDevInfo(i)
                        Dim bIsTimeSet As Boolean
                        Dim iCon As New Common
                        Dim axCZKEM1 As New zkemkeeper.CZKEM
                        Dim dwSEnrollNumber1 As String
                        Dim sdwEnrollNumber As String
                        Dim idwEnrollNumber As Integer
                        Dim dwCommKey As Integer = Convert.ToInt32(GridView1.GetRowCellValue(rowHandle, GridView1.Columns("commkey")))
                        Dim strName As String = ""

                        Dim strPAssword As String = ""
                        Dim idwFingerIndex As Integer
                        Dim bEnabled As Boolean = False
                        Dim idwEnrollNumber2 As Integer
                        Dim sName As String = ""
                        Dim idwFingerIndex2 As Integer
                        Dim iFaceIndex As Integer
                        Dim sEnrollNumber As String = ""
                        Dim StrFaceData, StrFaceData1 As String
                        Dim m_dsEmployee As New DataSet
                        Dim idwErrorCode As Integer
                        Dim lnTemplate5Size As Long

                        ' The comm password has to be set on the object before Connect_Net,
                        ' because the connection uses it.
                        axCZKEM1.SetCommPassword(Convert.ToInt32(dwCommKey))
                        isConnected = axCZKEM1.Connect_Net(sLocation, 4370)

                        If isConnected = True Then
                            ' EnableDevice and Disconnect run only when RestartDevice returns
                            ' True.
                            If axCZKEM1.RestartDevice(idwMachineNumber) = True Then
                                axCZKEM1.EnableDevice(idwMachineNumber, True)
                                axCZKEM1.Disconnect()
                            End If
                        End If
                    ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "Bio1Eco" Then
                        sLocation = GridView1.GetRowCellValue(rowHandle, "LOCATION").ToString.Trim
                        ' Writes progress text to a label on another form. DoEvents lets that
                        ' label repaint before the blocking device calls.
                        XtraMasterTest.LabelControlStatus.Text = "Connecting " & sLocation & "..."
                        Application.DoEvents()
                        Dim idwCommKey As Integer = Convert.ToInt32(GridView1.GetRowCellValue(rowHandle, GridView1.Columns("commkey")))
                        Dim supportEnr32Fp As Boolean = False
                        Dim sysInfo As New dralaVia.HSeriesSampleCSharp.SySystemInfo
                        sysInfo.cSerialNum = New Byte(BACKUP_VEIN_0 - 1) {} 'BACKUP_VEIN_0 = 0x14
                        sysInfo.cManuName = New Byte(23) {} 'Manufacturer Name. 24 bytes long.
                        sysInfo.cDevName = New Byte(23) {} 'Device Name. 24 bytes long.
                        sysInfo.cAlgVer = New Byte(BACKUP_PALMVEIN_3 - 1) {} 'BACKUP_PALMVEIN_3 = 0x10
                        sysInfo.cFirmwareVer = New Byte(23) {} 'Firmware Version. 24 bytes long.

                        ' Starts non-zero so that, if CmdGetSystemInfo throws and the exception is
                        ' swallowed, the firmware check below is skipped and supportEnr32Fp stays
                        ' False.
                        Dim iRet As Integer = 66
                        Try
                            iRet = dralaVia.HSeriesSampleCSharp.SyFunctions.CmdGetSystemInfo(sysInfo)
                        Catch ex As Exception

                        End Try
                        If iRet = 0 Then
                            ' The firmware bytes are decoded with the system default encoding. The
                            ' device is treated as 32-fingerprint capable only when the text
                            ' contains "MK8001/8002".
                            Dim firmwareVer As String = System.Text.Encoding.[Default].GetString(sysInfo.cFirmwareVer)
                            If firmwareVer.Contains("MK8001/8002") Then
                                supportEnr32Fp = True
                            Else
                                supportEnr32Fp = False
                            End If
                        End If

                        Dim pEnrollNum As Object
                        If supportEnr32Fp Then
                            pEnrollNum = 768
                        Else
                            pEnrollNum = 512
                        End If

                        ' Starts non-zero, so when A_R is neither "T" nor "S" no device is opened
                        ' and the row is skipped at the Continue For below. 19 is set later only
                        ' as a marker for an unparseable comm key.
                        Dim iRetValue As Integer = 5

                        Dim pCommKey As UInteger
                        Dim idwMacNo As UInteger = Convert.ToUInt32(MachineNo)

                        If GridView1.GetRowCellValue(rowHandle, "A_R").ToString.Trim = "T" Then ' Tcp/Ip Connection
                            pCommKey = 0
                            ' The integer comm key becomes decimal text and is then parsed as
                            ' hexadecimal, so a stored 1234 is sent as 0x1234 = 4660. A stored 0
                            ' becomes "FFFFFFFF", which is 4294967295.
                            Dim CommKey As String = idwCommKey
                            If CommKey = "0" Then
                                CommKey = "FFFFFFFF"
                            End If

                            Try
                                pCommKey = System.UInt32.Parse(CommKey, System.Globalization.NumberStyles.HexNumber)
                            Catch Ex As Exception
                                XtraMessageBox.Show(ulf, "<size=10>Incorrect Comm Key</size>", "Failed")
                                iRetValue = 19
                            End Try

                            Dim pNetCfg As dralaVia.HSeriesSampleCSharp.SyNetCfg
                            If iRetValue <> 19 Then
                                pNetCfg.mIsTCP = 1
                                pNetCfg.mPortNo = 8000
                                pNetCfg.mIPAddr = New Byte(3) {}
                                Dim mIP As String = sLocation
                                ' Fills at most four octets from the dotted LOCATION text. A part
                                ' that is not a number from 0 to 255, such as "abc" or "300",
                                ' becomes 255. A location with fewer than four parts leaves the
                                ' remaining bytes at 0.
                                Dim members As String() = mIP.Split("."c)
                                Dim s As [Byte] = 0
                                For Each strNum As String In members
                                    Try
                                        pNetCfg.mIPAddr(s) = System.Convert.ToByte(strNum.Trim())
                                    Catch ex As Exception
                                        pNetCfg.mIPAddr(s) = 255
                                    End Try
                                    s += 1
                                    If s > 3 Then
                                        Exit For
                                    End If
                                Next
                            End If
                            'get length of Structure.
                            Dim nSize As Integer = System.Runtime.InteropServices.Marshal.SizeOf(pNetCfg)
                            'allocate memory to Copy array pNetCfgMem. 
                            Dim pNetCfgMem As IntPtr = System.Runtime.InteropServices.Marshal.AllocHGlobal(nSize)
                            Try
                                'Copies the contents of a managed SyNetCfg object to a block of memory allocated from the unmanaged memory.
                                System.Runtime.InteropServices.Marshal.StructureToPtr(pNetCfg, pNetCfgMem, False)
                                ' The structure is copied into unmanaged memory only for the
                                ' duration of this call. The Finally frees the block whether
                                ' CmdOpenDevice returns or throws.
                                iRetValue = dralaVia.HSeriesSampleCSharp.SyFunctions.CmdOpenDevice(2, pNetCfgMem, idwMacNo, pCommKey, Convert.ToByte(1))
                            Finally
                                'Free the previously allocated memory.
                                System.Runtime.InteropServices.Marshal.FreeHGlobal(pNetCfgMem)
                            End Try

                        ElseIf GridView1.GetRowCellValue(rowHandle, "A_R").ToString.Trim = "S" Then 'If Usb Connection
                            Dim portName As String = "Finger Module USB Device"
                            Dim baudRateOrCommKey As UInteger = UInteger.Parse("FFFFFFFF", System.Globalization.NumberStyles.HexNumber)
                            'Add USB device to the system.
                            iRetValue = dralaVia.HSeriesSampleCSharp.SyFunctions.CmdOpenDeviceByUsb(portName, idwMacNo, baudRateOrCommKey, Convert.ToByte(1))
                        End If
                        ' After a successful open, the connection is tested, the reboot command is
                        ' sent, and the device is unlocked and the port closed. These later return
                        ' values are not checked.
                        If iRetValue = 0 Then
                            iRetValue = dralaVia.HSeriesSampleCSharp.SyFunctions.CmdTestConn2Device()
                            iRetValue = dralaVia.HSeriesSampleCSharp.SyFunctions.CmdRebootDevice()
                            dralaVia.HSeriesSampleCSharp.SyFunctions.CmdUnLockDevice()
                            dralaVia.HSeriesSampleCSharp.SyFunctions.CloseCom()
                        Else
                            Continue For
                        End If
                    ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "ATF686n" Then
                        Dim sIPComport As Long = "5005"
                        Dim sIPProtocol As Long = "0"
                        vnTimeOut = "5000"
                        vnProtocolType = 0
                        iPortType = 7881
                        Dim mdlFunction As New mdlFunction_Atf686n

                        If GridView1.GetRowCellValue(rowHandle, "A_R").ToString.Trim = "S" Then
                            ' In this branch vnResult means the form-level field, qualified with
                            ' Me, whereas the plain vnResult used elsewhere in this handler is the
                            ' local Long declared at the top.
                            Me.vnResult = mdlFunction_Atf686n.ST_ConnectUSB(CInt(GridView1.GetRowCellValue(rowHandle, "ID_NO").ToString.Trim), iPortType)
                        Else

                            Me.vnResult = mdlFunction.ConnectNet(sLocation)
                        End If
                        If Me.vnResult > 0 Then

                        Else
                            ' An unreachable device's location goes to the summary list, but the
                            ' power-off call below still receives the handle that the connect
                            ' attempt returned.
                            failedDevice.Add(sLocation)
                        End If
                        vnResult = mdlFunction_Atf686n.ST_PowerOffDevice(Me.vnResult)
                    ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "Ultra800" Then
                        ' As in the first device branch, the serial check applies only when a
                        ' license key is loaded. It matches the MAC_ADDRESS cell as a substring of
                        ' the licensed serial list.
                        If license.LicenseKey <> "" Then
                            If license.DeviceSerialNo.Contains(GridView1.GetRowCellValue(rowHandle, GridView1.Columns("MAC_ADDRESS")).ToString.Trim) Then
                            Else
                                XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " & GridView1.GetRowCellValue(rowHandle, GridView1.Columns("MAC_ADDRESS")).ToString.Trim & "</size>", "Failed")
                                Continue For
                            End If
                        End If
                        Dim commKey As String = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("commkey")).ToString.Trim
                        ' The comm key travels as the pass query parameter of a POST with an empty
                        ' body. GetResponse throws a WebException for an error status, and nothing
                        ' here catches it.
                        Dim url As String = "http://" & sLocation & ":8090/restartDevice?pass=" & commKey

                        Dim request = WebRequest.Create(url)
                        request.ContentType = "application/json"
                        request.Method = "POST"
                        Dim response As HttpWebResponse = request.GetResponse()
                        Using reader As New StreamReader(response.GetResponseStream())
                            Dim output = reader.ReadToEnd()
                            ' The reply is read as a JSON object. A reply without a "success" key
                            ' throws KeyNotFoundException, and any value other than True adds the
                            ' location to the failure list.
                            Dim values = JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(output)
                            Dim result = values("success")
                            If result <> True Then
                                failedDevice.Add(sLocation)
                            End If

                            ' The logged URL replaces the comm key with asterisks, so the key is
                            ' not written to the response file.
                            Dim logUrl As String = "http://" & sLocation & ":8090/restartDevice?pass=***"
                            ' OpenOrCreate plus a seek to the end makes each restart append one
                            ' line to JsonResponse.txt in the process's current directory, instead
                            ' of overwriting it.
                            Dim fileStream As New FileStream("JsonResponse.txt", FileMode.OpenOrCreate, FileAccess.Write)
                            Dim writer As New StreamWriter(fileStream)
                            writer.BaseStream.Seek(0, SeekOrigin.End)
                            writer.WriteLine(vbCrLf & logUrl & ", " & output & "::" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                            writer.Flush()
                            writer.Close()
                        End Using
                    ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "AI Series" Then
                        Dim dwCommKey As String = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("commkey"))
                        Dim cl As New SocKetClient_AISeries


                        ' The command object is serialized to JSON and sent over the AI Series
                        ' socket client with the comm key. The reply is then read back into the
                        ' same StringBuilder.
                        Dim dtcommand As New DeviceCmd("Restart")

                        Dim dtclscommand1 As New StringBuilder(JsonConvert.SerializeObject(dtcommand))
                        cl.SendData(dtclscommand1, sLocation, "5005", dwCommKey)
                        cl.Recive(dtclscommand1, "Y")

                    ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "TrueFace" Then

                        Dim iCon As New Common
                        Dim m_struDeviceInfo As New dralaVia.AscDemo.CHCNetSDK.NET_DVR_DEVICEINFO_V40
                        Dim DVRIPAddress As String = sLocation 'Device IP
                        ' The login user name and password come from application settings rather
                        ' than from the grid row.
                        Dim DVRUserName As String = My.Settings.TrueFaceUserName 'Device UserName
                        Dim DVRPassword As String = My.Settings.TrueFacePassword 'Device Password

                        Dim lUserID As Int32 = -1
                        Dim StrIP As String = ""
                        Dim DeviceInfo As New NET_DEVICEINFO_Ex
                        Dim cout As Integer
                        Dim flag As Boolean
                        Dim IP As String
                        ' 37777 stays in use when the commkey cell cannot be converted to UInt32.
                        ' The value is passed as the second login argument.
                        Dim CommKey1 As UInt32 = 37777
                        Try
                            CommKey1 = Convert.ToUInt32(GridView1.GetRowCellValue(rowHandle, GridView1.Columns("commkey")))
                        Catch ex As Exception

                        End Try


                        ' The login handle goes into the form field m_LoginID. IntPtr.Zero signals
                        ' that the login failed.
                        m_LoginID = NETClient.LoginWithHighLevelSecurity(DVRIPAddress.Trim, CommKey1, DVRUserName.Trim, DVRPassword.Trim, EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, DeviceInfo)

                        If IntPtr.Zero = m_LoginID Then
                            XtraMessageBox.Show(ulf, "<size=10>Unable To Connect Device</size>", "Failed")
                        Else

                            Dim strIP1 As IntPtr = System.IntPtr.Zero
                            Dim result As Boolean

                            Try
                                ' The reboot request waits up to 10000 ms. The Finally block still
                                ' runs when Continue For leaves early, freeing IntPtr.Zero does
                                ' nothing, and the session is logged out either way.
                                result = NETClient.ControlDevice(m_LoginID, EM_CtrlType.REBOOT, strIP1, 10000)
                                If result = False Then
                                    XtraMessageBox.Show(ulf, "<size=10>Failed To Reboot</size>", "Failed")
                                    Continue For
                                End If
                            Finally
                                System.Runtime.InteropServices.Marshal.FreeHGlobal(strIP1)
                                NETClient.Logout(m_LoginID)
                            End Try
                            ' This success message is shown per TrueFace device, in addition to
                            ' the summary shown after the loop.
                            XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "Success")
                        End If

                    End If

                End If
            Next

            ' Re-enables the same direct child controls disabled before the loop and clears the
            ' password, so the next run must re-enter it.
            For Each ctl As System.Windows.Forms.Control In Controls
                ctl.Enabled = True
            Next
            TextPassword.Text = ""
            Cursor = Cursors.Default
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
            ' Duplicates are removed before the summary is built. For locations A, A, B the loop
            ' builds ",A,B", and TrimStart removes the leading comma to give "A,B".
            Dim failedDeviceArray As String() = failedDevice.Distinct.ToArray()
            Dim failedDevices As String = ""
            If failedDeviceArray.Length > 0 Then
                For i As Int32 = 0 To failedDeviceArray.Length - 1
                    failedDevices = failedDevices & "," & failedDeviceArray(i)
                Next
                failedDevices = failedDevices.TrimStart(",")
                XtraMessageBox.Show(ulf, "<size=10>" + failedDevices + " failed to download data</size>", "Failed")
            Else
                XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "Success")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the popup's displayed value from the selected branch rows, separating codes with a
    ''' comma and a space. Selecting rows with codes B1 and B3 gives "B1, B3", and no selection
    ''' gives an empty string. btnSearch_Click later splits this text on commas.
    ''' </summary>
    Private Sub PopupContainerEditLocation_QueryResultValue(sender As Object, e As QueryResultValueEventArgs) Handles PopupContainerEditLocation.QueryResultValue
        Dim selectedRows As Integer() = GridViewBranch.GetSelectedRows()
        Dim sb As New StringBuilder()
        For Each rHandle As Integer In selectedRows
            Dim rowView As System.Data.DataRowView = CType(GridViewBranch.GetRow(rHandle), System.Data.DataRowView)
            If sb.ToString.Length > 0 Then
                sb.Append(", ")
            End If
            sb.Append(rowView.Item("BRANCHCODE"))
        Next rHandle
        e.Value = sb.ToString()
    End Sub
    ''' <summary>
    ''' Same pattern as the branch popup, using DEPARTMENTCODE from the department grid.
    ''' </summary>
    Private Sub PopupContainerEditDept_QueryResultValue(sender As Object, e As QueryResultValueEventArgs) Handles PopupContainerEditDept.QueryResultValue
        Dim selectedRows As Integer() = GridViewDept.GetSelectedRows()
        Dim sb As New StringBuilder()
        For Each rHandle As Integer In selectedRows
            Dim rowView As System.Data.DataRowView = CType(GridViewDept.GetRow(rHandle), System.Data.DataRowView)
            If sb.ToString.Length > 0 Then
                sb.Append(", ")
            End If
            sb.Append(rowView.Item("DEPARTMENTCODE"))
        Next rHandle
        e.Value = sb.ToString()
    End Sub
    ''' <summary>
    ''' Builds and runs the fingerprint query. The location and department filters are added only
    ''' when their popups have text, and with neither filter set the whole fptable is loaded without
    ''' a join.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim strSQL As String = ""
        ' One list holds every parameter value in the order its placeholders appear in the SQL.
        ' Both the Access and SQL Server adapters bind from it in that order.
        Dim paramValues As New List(Of String)
        If PopupContainerEditLocation.EditValue <> "" Or PopupContainerEditDept.EditValue <> "" Then
            Dim sLocation As String = ""
            Dim sDepartment As String = ""
            Dim sCriteria = ""
            If PopupContainerEditLocation.EditValue <> "" Then
                ' With locations "B1, B3" and department "D2", SQL Server text gets @p0, @p1 here
                ' and @p2 below, and paramValues becomes B1, B3, D2.
                sCriteria = " BRANCHCODE IN (" & AddInListParameters(PopupContainerEditLocation.EditValue, paramValues) & ") "
                sLocation += " and " + sCriteria
            End If
            If PopupContainerEditDept.EditValue <> "" Then
                sDepartment = " DEPARTMENTCODE IN (" & AddInListParameters(PopupContainerEditDept.EditValue, paramValues) & ")"
                sLocation += " and " + sDepartment
            End If
            If Common.servername <> "Access" Then
                ' Numeric enroll numbers are compared by integer value, so "007" matches a card
                ' number of "7". Other enroll numbers must match exactly, and TRY_CAST yields NULL
                ' for a numeric text like "1.5", so that text finds no match. The filter text
                ' appended after the ON parentheses becomes part of the join condition.
                strSQL = "SELECT * FROM fptable INNER JOIN TblEmployee ON ( (ISNUMERIC(fptable.EnrollNumber) = 1 AND TRY_CAST(fptable.EnrollNumber AS INT) = TRY_CAST(PRESENTCARDNO AS INT)) 
                        OR (ISNUMERIC(fptable.EnrollNumber) = 0 AND fptable.EnrollNumber = PRESENTCARDNO)) " & sLocation

            Else
                ' The Access form joins through the WHERE clause with exact text equality, so the
                ' appended " and ..." filters extend that WHERE.
                strSQL = "SELECT * from fptable, TblEmployee where fptable.EnrollNumber= PRESENTCARDNO " & sLocation
            End If
        Else
            strSQL = "SELECT * from fptable"

        End If
        Dim dsFP As New DataSet

        If Common.servername = "Access" Then
            Dim adapFP As OleDb.OleDbDataAdapter
            adapFP = New OleDb.OleDbDataAdapter(strSQL, Common.con1)
            For Each paramValue As String In paramValues
                ' OleDb binds by position, so the "?" markers take the values in list order and
                ' the names given here have no effect.
                adapFP.SelectCommand.Parameters.AddWithValue("?", paramValue)
            Next
            adapFP.Fill(dsFP)
        Else
            Dim adapFP As SqlClient.SqlDataAdapter
            adapFP = New SqlClient.SqlDataAdapter(strSQL, Common.con)
            For p As Integer = 0 To paramValues.Count - 1
                ' The names @p0, @p1 and so on must match those AddInListParameters wrote into the
                ' SQL, which is why both use the list index.
                adapFP.SelectCommand.Parameters.AddWithValue("@p" & p, paramValues(p))
            Next
            adapFP.Fill(dsFP)
        End If
        GridControl2.DataSource = dsFP.Tables(0)


    End Sub
    ''' <summary>
    ''' Splits the comma-separated codes, adds each trimmed code to the shared list, and returns
    ''' matching placeholders joined by commas. Placeholder numbers come from the list's running
    ''' count, so a second call continues from where the first stopped. A trailing comma adds an
    ''' empty-string parameter.
    ''' </summary>
    Private Function AddInListParameters(ByVal value As Object, ByVal values As List(Of String)) As String
        Dim placeholders As New List(Of String)
        For Each item As String In value.ToString.Split(","c)
            values.Add(item.Trim)
            If Common.servername = "Access" Then
                placeholders.Add("?")
            Else
                placeholders.Add("@p" & (values.Count - 1))
            End If
        Next
        Return String.Join(", ", placeholders)
    End Function
    ''' <summary>
    ''' Saves the image as JPEG with the given quality setting. An unavailable JPEG encoder surfaces
    ''' as the exception thrown by GetCodecInfo.
    ''' </summary>
    Private Sub CompressAndSaveImage(ByVal img As Image, ByVal fileName As String, ByVal quality As Long)
        Dim [paramarray] As New EncoderParameters(1)
        [paramarray].Param(0) = New EncoderParameter(System.Drawing.Imaging.Encoder.Quality, quality)
        img.Save(fileName, GetCodecInfo("image/jpeg"), [paramarray])
    End Sub
    ''' <summary>
    ''' Returns the first installed image encoder whose MIME type matches exactly, and throws when
    ''' none matches.
    ''' </summary>
    Private Shared Function GetCodecInfo(ByVal mimeType As String) As ImageCodecInfo
        Dim j As Integer
        Dim encoders As ImageCodecInfo()
        encoders = ImageCodecInfo.GetImageEncoders()
        For j = 0 To encoders.Length - 1
            If encoders(j).MimeType = mimeType Then
                Return encoders(j)
            End If
        Next j
        Throw New ArgumentOutOfRangeException(String.Format("'{0}' not supported", mimeType))
    End Function
    ''' <summary>
    ''' Loads every row of fptable with a fixed column list and no employee join or filters,
    ''' replacing whatever the grid was showing.
    ''' </summary>
    Private Sub LoadFPGrid()
        Dim dtfp As New DataTable("fptable")
        Dim strSQL As String
        strSQL = "select RowId,EMachineNumber,EnrollNumber,UserName,FingerNumber,DeviceType,Privilege,Password,Cardnumber,Template,face_Data1,face_data2,Template_TW,Template_Face from fptable "
        If Common.servername = "Access" Then
            Dim adapFP As OleDb.OleDbDataAdapter
            adapFP = New OleDb.OleDbDataAdapter(strSQL, Common.con1)
            adapFP.Fill(dtfp)
        Else
            Dim adapFP As SqlClient.SqlDataAdapter
            adapFP = New SqlClient.SqlDataAdapter(strSQL, Common.con)
            adapFP.Fill(dtfp)
        End If
        GridControl2.DataSource = dtfp
    End Sub
    ''' <summary>
    ''' Packs each Integer into 4 bytes in BitConverter's machine byte order. On a little-endian
    ''' system {1, 256} becomes 01 00 00 00 00 01 00 00. An empty input gives an empty array,
    ''' because the upper bound is -1.
    ''' </summary>
    Public Function ConvertIntArrayToByteArray(ByVal inputElements() As Integer) As Byte()

        Dim byteArray(inputElements.Length * 4 - 1) As Byte
        For i = 0 To inputElements.Length - 1
            Dim tmpByteArray() As Byte = BitConverter.GetBytes(inputElements(i))
            Array.Copy(tmpByteArray, 0, byteArray, i * 4, 4)
        Next
        Return byteArray
    End Function
    ''' <summary>
    ''' Reads the bytes in 4-byte steps. For an input whose length is a multiple of 4, such as 8
    ''' bytes, the array has 2 entries and i / 4 yields indexes 0 and 1.
    ''' </summary>
    Public Function ConvertToInt32Array(ByVal inputElements() As Byte) As Int32()

        Dim intArray((inputElements.Length / 4) - 1) As Int32
        For i = 0 To inputElements.Length - 1 Step 4
            intArray(i / 4) = BitConverter.ToInt32(inputElements, i)
        Next
        Return intArray
    End Function
End Class
