' Opens the door lock on each machine selected in the grid, after checking the selection and the
' admin password and asking the user to confirm. Each selected row is handled by the branch that
' matches its DeviceType column. That branch connects with the row's LOCATION address and its
' commkey or stored credentials, sends the open or unlock command, and disconnects. The TrueFace
' branch sets the shared m_LoginID field before it calls GetConfig and SetConfig. Those two
' methods exchange the access event configuration through the shared cfg field.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Globalization
Imports System.Resources
Imports libzkfpcsharp
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports dralaVia.AscDemo
Imports dralaVia.HSeriesSampleCSharp
Imports Newtonsoft.Json
Imports System.Net
Imports DevExpress.Utils
Imports System.Web

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnLockOpen_Click(sender As Object, e As System.EventArgs) Handles btnLockOpen.Click
        ' Nothing is contacted unless at least one grid row is selected.
        If GridView1.GetSelectedRows.Count = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        If TextPassword.Text.Trim = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Please Enter Admin Password</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        End If
        ' Both sides are lowercased, so the password check ignores case. The field is cleared at
        ' the end of a completed run, so each run needs the password typed again.
        If TextPassword.Text.ToLower <> Common.PASSWORD.ToLower Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Admin Password Incorrect</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        End If
        ' Only a Yes answer starts the run. The dialog caption comes from the resource manager for
        ' the current culture.
        If DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Are you sure to Open Door Lock for selected machine</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Cursor = Cursors.WaitCursor
            Dim comm_error As Boolean = False

            Dim ds As New DataSet

            Dim id_no As String
            Dim loc As String
            Dim commkey As String

            Dim tStr As String
            Dim tmpStr As String

            Dim device_id As Long = 0
            Dim com_baud As Long

            Dim full_tmpData As String

            Dim device_type As Long

            Dim IPAddress As Long
            Dim Port As Long
            Dim Address As Long

            ' The form stays disabled for the whole run. Each early Exit Sub below re-enables
            ' the controls and resets the cursor first, and Finally does the same for an
            ' exception.
            For Each ctl As Control In Me.Controls
                ctl.Enabled = False
            Next
            Dim strResult As String
            tStr = ""
            ' rIndex holds row handles of the selected rows. Group rows can be among them and are
            ' skipped inside the loop.
            Dim rIndex = GridView1.GetSelectedRows
            Dim myListDoorTimer(rIndex.Length - 1) As Object
            Dim loopTo As Integer = rIndex.Length - 1
            Try
            For indice = 0 To loopTo
                Dim i As Integer = rIndex(indice)
                If Not GridView1.IsGroupRow(i) Then
                    id_no = GridView1.GetRowCellValue(i, "ID_NO").ToString.Trim
                    Common.LogPost("Device Door Open; Device ID: " & id_no)
                    comm_error = False
                    ' ID_NO must be numeric. CLng throws otherwise, and nothing in this
                    ' handler catches it; Finally only re-enables the form.
                    device_id = CLng(id_no)
                    device_type = 1261

                    loc = GridView1.GetRowCellValue(i, "LOCATION").ToString.Trim
                    ' tStr is the device address that the branches below connect to. The Bio1Eco
                    ' branch reads it again from the same column.
                    tStr = Trim(loc)

                    If GridView1.GetRowCellValue(i, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then

                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "ZK(TFT)" Or GridView1.GetRowCellValue(i, "DeviceType") = "Bio-1Pro/ATF305Pro/ATF686Pro" Then
                        Dim enabled As Boolean = False

                        ' Elements of myListDoorTimer are Nothing unless assigned, and
                        ' CInt(Nothing) is 0. com_key is the machine number passed to EnableDevice
                        ' and ACUnlock.
                        Dim com_key As Integer = CInt(myListDoorTimer(indice))
                        Dim Common As New Common
                        Dim axCZKEM1 As New zkemkeeper.CZKEM
                        Dim commkey_int As Integer = Convert.ToInt32(GridView1.GetRowCellValue(i, GridView1.Columns("commkey")))
                        Dim fileReadTime As String = ""
                        Dim fileReadData As String = ""
                        Dim uReturnValue As Boolean = False
                        Dim iLastError As String = ""
                        Dim sdwEnrollNumber As String = ""
                        Dim ds_att As New DataSet

                        ' The comm password is set before Connect_Net so the connection is made
                        ' with the device's commkey. If the connection fails, the row is passed
                        ' over without a message.
                        axCZKEM1.SetCommPassword(Convert.ToInt32(commkey_int))  ' to check device commkey
                        enabled = axCZKEM1.Connect_Net(tStr, 4370)
                        If enabled = True Then
                            Dim vnereadindex As New ListView
                            vnereadindex.Items.Clear()
                            vnereadindex.BeginUpdate()
                            ' The device is disabled while ACUnlock runs with 10 as its second
                            ' argument. It is enabled again before disconnecting.
                            axCZKEM1.EnableDevice(com_key, False)
                            axCZKEM1.ACUnlock(com_key, 10)
                            axCZKEM1.EnableDevice(com_key, True)
                            axCZKEM1.Disconnect()
                        End If

                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "Bio1Eco" Then
                        tStr = GridView1.GetRowCellValue(i, "LOCATION").ToString.Trim
                        ' The status label on XtraMasterTest shows progress. DoEvents lets it
                        ' repaint before the blocking SDK calls.
                        XtraMasterTest.LabelControlStatus.Text = "Connecting " & tStr & "..."
                        Application.DoEvents()
                        Dim commkey_int As Integer = Convert.ToInt32(GridView1.GetRowCellValue(i, GridView1.Columns("commkey")))

                        Dim isNew = False
                        Dim sys As New HSeriesSampleCSharp.SySystemInfo()
                        sys.cSerialNum = New Byte(BACKUP_VEIN_0 - 1) {}
                        sys.cManuName = New Byte(23) {}
                        sys.cDevName = New Byte(23) {}
                        sys.cAlgVer = New Byte(BACKUP_PALMVEIN_3 - 1) {}
                        sys.cFirmwareVer = New Byte(23) {}

                        ' iret starts at 66, which is not 0. If CmdGetSystemInfo throws, the
                        ' exception is swallowed and isNew stays False.
                        Dim iret As Integer = 66
                        Try
                            iret = HSeriesSampleCSharp.SyFunctions.CmdGetSystemInfo(sys)
                        Catch ex As Exception
                        End Try

                        If iret = 0 Then
                            ' The firmware bytes are decoded with the system default encoding.
                            ' Only a firmware string containing "MK8001/8002" sets isNew.
                            Dim str = Encoding.Default.GetString(sys.cFirmwareVer)
                            If str.Contains("MK8001/8002") Then
                                isNew = True
                            Else
                                isNew = False
                            End If
                        End If

                        Dim cmdOpenDevice As Object
                        If isNew Then
                            cmdOpenDevice = 768
                        Else
                            cmdOpenDevice = 512
                        End If
                        ' iRetFun starts at 5. If A_R is neither "T" nor "S", no open call is
                        ' made, the check below sees a nonzero value, and the row is skipped.
                        Dim iRetFun = 5
                        ' Convert.ToUInt32 throws for a negative or non-numeric ID_NO, and nothing
                        ' in this branch catches it.
                        Dim uDeviceId As UInt32 = Convert.ToUInt32(id_no)
                        Dim aBaud As UInt32 = uDeviceId
                        ' TCP
                        If GridView1.GetRowCellValue(i, "A_R").ToString.Trim = "T" Then
                            Dim aPwd As UInt32 = 0
                            ' The integer commkey is turned into text and parsed as hexadecimal.
                            ' For example, 1234 becomes 0x1234, which is 4660. A key of 0 becomes
                            ' "FFFFFFFF", which is 4294967295. A negative key such as -5 fails the
                            ' parse.
                            Dim sParam As String = commkey_int
                            If sParam = "0" Then
                                sParam = "FFFFFFFF"
                            End If
                            Try
                                aPwd = UInt32.Parse(sParam, System.Globalization.NumberStyles.HexNumber)
                            Catch ex As Exception
                                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Incorrect Comm Key</size>", "Failed")
                                ' 19 marks a failed key parse. The address and open steps below
                                ' are skipped, and the row then reaches Continue For because 19 is
                                ' nonzero.
                                iRetFun = 19
                            End Try
                            Dim nClient As HSeriesSampleCSharp.SyNetCfg
                            If iRetFun <> 19 Then
                                nClient.mIsTCP = 1
                                nClient.mPortNo = 8000
                                nClient.mIPAddr = New Byte(3) {}

                                ' Each dotted part becomes one address byte. A part that is not a
                                ' number from 0 to 255 becomes 255. For example, "192.168.1.x"
                                ' gives 192, 168, 1, 255. Parts after the fourth are ignored.
                                ' Missing parts leave those bytes at 0.
                                Dim ipArr As String() = tStr.Split(New Char() {"."c})

                                Dim pos As Byte = 0
                                For Each strtemp As String In ipArr
                                    Try
                                        nClient.mIPAddr(pos) = Convert.ToByte(strtemp.Trim())
                                    Catch ex As Exception
                                        nClient.mIPAddr(pos) = CType(255, Byte)
                                    End Try
                                    pos += CType(1, Byte)
                                    If pos > 3 Then
                                        Exit For
                                    End If
                                Next
                            End If

                            If iRetFun <> 19 Then
                                ' The structure is copied into unmanaged memory of its exact
                                ' marshalled size for the native call. Finally frees that memory
                                ' even if CmdOpenDevice throws.
                                Dim ptrClinet As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(Of HSeriesSampleCSharp.SyNetCfg)(nClient))
                                Try
                                    Marshal.StructureToPtr(Of HSeriesSampleCSharp.SyNetCfg)(nClient, ptrClinet, False)
                                    iRetFun = HSeriesSampleCSharp.SyFunctions.CmdOpenDevice(2, ptrClinet, uDeviceId, aPwd, Convert.ToByte(1))
                                Finally
                                    Marshal.FreeHGlobal(ptrClinet)
                                End Try
                            End If
                            ' SERIAL
                        ElseIf GridView1.GetRowCellValue(i, "A_R").ToString.Trim = "S" Then
                            Dim str = "Finger Module USB Device"
                            Dim aPwd As UInt32 = UInt32.Parse("FFFFFFFF", System.Globalization.NumberStyles.HexNumber)
                            iRetFun = HSeriesSampleCSharp.SyFunctions.CmdOpenDeviceByUsb(str, uDeviceId, aPwd, Convert.ToByte(1))
                        End If

                        If iRetFun = 0 Then
                            ' The result of CmdTestConn2Device is overwritten at once. Only
                            ' CmdOpenDoor's return code decides whether the failure message
                            ' appears.
                            iRetFun = HSeriesSampleCSharp.SyFunctions.CmdTestConn2Device()
                            iRetFun = HSeriesSampleCSharp.SyFunctions.CmdOpenDoor()
                            If iRetFun <> 0 Then
                                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Failed To Open Door Lock</size>", "Failed")
                            End If

                            ' The device is unlocked and the port closed whether or not the door
                            ' command succeeded.
                            HSeriesSampleCSharp.SyFunctions.CmdUnLockDevice()
                            HSeriesSampleCSharp.SyFunctions.CloseCom()
                        Else
                            ' When opening the device failed, nothing was opened, so the loop
                            ' moves to the next row without unlocking or closing.
                            Continue For
                        End If
                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "AI Series" Then
                        Dim commkey_int As String = GridView1.GetRowCellValue(i, GridView1.Columns("commkey"))  'get commkey for selected device
                        Dim client As New SocKetClient_AISeries
                        Dim _cmd As New DoorStatusCmd("SetDoorStatus")
                        Dim DeviceCmd = New _DeviceCmd(Of DoorStatusCmd)("SetDoorStatus", _cmd)

                        ' The SetDoorStatus command is wrapped in _DeviceCmd and serialized to
                        ' JSON. It is then sent to the row's address on port "5005" together with
                        ' the commkey text. Recive reuses the same StringBuilder.
                        Dim JsonText = New StringBuilder(JsonConvert.SerializeObject(DeviceCmd))

                        client.SendData(JsonText, tStr, "5005", commkey_int)
                        client.Recive(JsonText, "Y")

                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "TF-01" Then

                        Dim fmachinenumber As Long
                        Dim Connected As Boolean

                        ' These string literals are converted implicitly to the Long and other
                        ' variables they are assigned to. SetIPAddress then gets tStr, 5005 and 0.
                        IPAddress = "5005"
                        Port = "0"
                        vnTimeOut = "5000"
                        vnProtocolType = 0
                        device_type = 7881

                        ' device_id is read again from ID_NO. OpenCommPort and the calls after it
                        ' use this value as the machine number.
                        device_id = CLng(GridView1.GetRowCellValue(i, "ID_NO").ToString.Trim)
                        Connected = AxFP_CLOCK1.SetIPAddress(tStr, CInt(IPAddress), CInt(Port))
                        Connected = AxFP_CLOCK1.OpenCommPort(device_id) AndAlso Connected

                        ' A failed address setup or port open ends the whole run, so the remaining
                        ' selected rows are not processed.
                        If Not Connected Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Connection Failed</size>", "Failed")
                            For Each ctl As Control In Me.Controls
                                ctl.Enabled = True
                            Next
                            Cursor = Cursors.Default
                            Exit Sub
                        End If

                        ' SetDoorStatus is sent with 3 only if disabling the device succeeded.
                        ' EnableDevice with -1 and CloseCommPort run in either case.
                        Connected = AxFP_CLOCK1.EnableDevice(device_id, 0)
                        If Connected Then
                            Connected = AxFP_CLOCK1.SetDoorStatus(device_id, 3)
                            If Connected Then

                            End If
                        End If

                        Connected = AxFP_CLOCK1.EnableDevice(device_id, -1)
                        AxFP_CLOCK1.CloseCommPort()


                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "HKSeries" Then
                        Dim iRetFun As Boolean
                        Dim Common As New Common
                        Dim DeviceInfo_t As New AscDemo.CHCNetSDK.NET_DVR_DEVICEINFO_V40
                        Dim str_ip = tStr
                        Dim login_name = Trim(GridView1.GetRowCellValue(i, "HLogin").ToString.Trim)
                        Dim login_pwd = Trim(GridView1.GetRowCellValue(i, "HPassword").ToString.Trim)
                        Dim lUserID As Integer = -1
                        Dim errstr As String = ""
                        ' HikvisionLogin reports through its ByRef arguments. lUserID is the
                        ' session handle, and errstr can hold a message even when the login
                        ' succeeds.
                        iRetFun = Common.HikvisionLogin(str_ip, login_name, login_pwd, DeviceInfo_t, lUserID, errstr)
                        If iRetFun = False Then

                            ' A failed login with an empty errstr gives no message, and the loop
                            ' continues with the next row.
                            If errstr <> "" Then
                                For Each ctl As Control In Me.Controls
                                    ctl.Enabled = True
                                Next
                                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & errstr & "</size>", "Failed")
                                XtraMasterTest.LabelControlStatus.Text = ""
                                Application.DoEvents()
                            Else

                            End If
                        Else

                            ' A successful login that still returned an error text is logged out
                            ' without sending the open command.
                            If errstr <> "" Then
                                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & errstr & "</size>", "Failed")
                                XtraMasterTest.LabelControlStatus.Text = ""
                                Application.DoEvents()
                                iRetFun = Common.HikvisionLogOut(lUserID)
                            Else

                                Dim acsParamType As New AscDemo.CHCNetSDK.NET_DVR_ACS_PARAM_TYPE
                                acsParamType.dwSize = CUInt(Marshal.SizeOf(acsParamType))
                                acsParamType.dwParamType = 4096
                                Dim dwSize As UInt32 = CUInt(Marshal.SizeOf(acsParamType))
                                ' The parameter structure is marshalled into unmanaged memory here
                                ' and freed after the gateway call, before logout.
                                Dim lpAcsParamTypeInfo As IntPtr = Marshal.AllocHGlobal(CInt(dwSize))
                                Marshal.StructureToPtr(acsParamType, lpAcsParamTypeInfo, False)

                                Dim str As String
                                ' Success or failure of NET_DVR_ControlGateway decides the
                                ' message. On failure, NET_DVR_GetLastError supplies the code put
                                ' in the text.
                                If Not AscDemo.CHCNetSDK.NET_DVR_ControlGateway(lUserID, 1, 1) Then
                                    Dim item = New ListViewItem
                                    item.Text = ("FAIL")
                                    str = String.Format("NET_DVR_CLEAR_ACS_PARAM FAIL, ERROR CODE {0}", AscDemo.CHCNetSDK.NET_DVR_GetLastError)
                                    item.SubItems.Add(str)
                                    DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Failed To Open Door Lock</size>", "Failed")
                                Else
                                    Dim item = New ListViewItem
                                    item.Text = ("SUCC")
                                    item.SubItems.Add("NET_DVR_CLEAR_ACS_PARAM SUCC")
                                    ' Only a successful door open on this branch is logged with
                                    ' the device ID.
                                    Common.LogPost("Open Door of Deviceid  " & id_no)
                                    DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "Success")
                                End If

                                Marshal.FreeHGlobal(lpAcsParamTypeInfo)
                                Common.HikvisionLogOut(lUserID)
                            End If
                        End If

                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "TrueFace" Then

                        Dim Common As New Common
                        Dim tDeviceInfo As New AscDemo.CHCNetSDK.NET_DVR_DEVICEINFO_V40
                        Dim str_ip = tStr
                        Dim login_name = My.Settings.TrueFaceUserName
                        Dim login_pwd = My.Settings.TrueFacePassword
                        Dim lUserID As Integer = -1
                        Dim errstr As String = ""
                        ' 37777 is the port used when the commkey cell cannot be converted to
                        ' UInt32. Otherwise the commkey value itself is used as the port.
                        Dim Portdevice As UInt32 = 37777
                        Dim deviceInfo As New NET_DEVICEINFO_Ex
                        Try
                            Portdevice = Convert.ToUInt32(GridView1.GetRowCellValue(i, GridView1.Columns("commkey")))
                        Catch ex As Exception

                        End Try

                        ' The login handle is stored in the shared m_LoginID field, which
                        ' GetConfig, SetConfig and ControlDevice all use. IntPtr.Zero means the
                        ' login failed.
                        m_LoginID = NETClient.LoginWithHighLevelSecurity(str_ip.Trim, Portdevice, login_name.Trim, login_pwd.Trim, EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, deviceInfo)
                        If (m_LoginID = IntPtr.Zero) Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Unable To Connect Device</size>", "Failed")
                        Else
                            ' GetConfig fills the shared cfg field, which is read directly here.
                            GetConfig()
                            ' A state other than NORMAL is written back as NORMAL before the door
                            ' is opened. If that write fails, the device is logged out and the
                            ' whole run ends.
                            If cfg.emState <> EM_CFG_ACCESS_STATE.NORMAL Then
                                cfg.emState = EM_CFG_ACCESS_STATE.NORMAL
                                Dim b As Boolean = SetConfig(cfg)
                                If Not b Then
                                    NETClient.Logout(m_LoginID)
                                    For Each ctl As Control In Me.Controls
                                        ctl.Enabled = True
                                    Next
                                    Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If

                            Dim openDoor As New NET_CTRL_ACCESS_OPEN
                            openDoor.dwSize = CUInt(Marshal.SizeOf(GetType(NET_CTRL_ACCESS_OPEN)))
                            openDoor.nChannelID = 0
                            openDoor.szTargetID = IntPtr.Zero
                            openDoor.emOpenDoorType = EM_OPEN_DOOR_TYPE.REMOTE
                            Dim ptrParam As IntPtr = IntPtr.Zero
                            ' The Finally block frees the parameter memory and logs out, also when
                            ' Continue For leaves the block after a failed ControlDevice.
                            Try
                                ptrParam = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_CTRL_ACCESS_OPEN)))
                                Marshal.StructureToPtr(openDoor, ptrParam, True)

                                Dim b As Boolean = NETClient.ControlDevice(m_LoginID, EM_CtrlType.ACCESS_OPEN, ptrParam, m_WaitTime)

                                If b = False Then
                                    DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Failed To Open Door Lock</size>", "Failed")
                                    Continue For
                                End If
                            Finally
                                Marshal.FreeHGlobal(ptrParam)
                                NETClient.Logout(m_LoginID)
                            End Try

                        End If

                    End If
                Else

                End If
            Next
            Finally
            For Each ctl As Control In Me.Controls
                ctl.Enabled = True
            Next
            Cursor = Cursors.Default
            End Try
            ' This runs only when the loop finishes without an early Exit Sub or an uncaught
            ' exception. It shows "Task Completed" even if some devices reported failures.
            TextPassword.Text = ""
            Cursor = Cursors.Default
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "<size=9>Information</size>")
        End If
    End Sub

    ''' <summary>
    ''' Writes the access event configuration through the current m_LoginID session. Any exception
    ''' is shown in a message box and the result stays False, so callers only see a Boolean.
    ''' </summary>
    Public Function SetConfig(cfg As NET_CFG_ACCESS_EVENT_INFO) As Boolean
        Dim bRet As Boolean = False

        Try
            bRet = NETClient.SetNewDevConfig(m_LoginID, 0, CFG_CMD_ACCESS_EVENT, cfg, GetType(NET_CFG_ACCESS_EVENT_INFO), m_WaitTime)
        Catch ex As NETClientExcetion
            MessageBox.Show(ex.Message)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bRet

    End Function


    ''' <summary>
    ''' Reads the access event configuration into the shared cfg field and returns it. If the SDK
    ''' call or the cast throws, the exception is ignored and the earlier cfg value is returned
    ''' unchanged.
    ''' </summary>
    Public Function GetConfig() As NET_CFG_ACCESS_EVENT_INFO
        Try
            Dim obj As Object = New Object()
            Dim bRet As Boolean = NETClient.GetNewDevConfig(m_LoginID, 0, CFG_CMD_ACCESS_EVENT, obj, GetType(NET_CFG_ACCESS_EVENT_INFO), m_WaitTime)
            cfg = CType(obj, NET_CFG_ACCESS_EVENT_INFO)
        Catch ex As NETClientExcetion
        Catch ex As Exception
        End Try

        Return cfg
    End Function
End Class
