' Handles the download button. For each selected grid row it looks at the row's DeviceType and
' connects through the matching device SDK, ActiveX control, HTTP endpoint or JSON socket. It then
' reads user records and biometric or face data, either for every user or only for the user typed
' in TextSelectUser, depending on ToggleDownloadAll, and passes them to per-type save routines
' that use the shared Common.con or Common.con1 connection. Progress text goes to XtraMasterTest's
' labels, with Application.DoEvents so the UI repaints while the loop runs on the UI thread.
' Unreachable devices collect in lstnotconnected and "id;name" strings collect in lst; after the
' loop these drive employee creation, the grid reload and one summary message. IsPathInsideFolder
' keeps downloaded face images inside the EmpImages folder.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports Oracle.ManagedDataAccess.Client
Imports libzkfpcsharp
Imports AlraTo.UMXClient
Imports AlraTo.UMXClient.Entities
Imports System.Globalization
Imports DevExpress.Data.Filtering.Helpers
Imports System.Drawing.Imaging
Imports AxRealSvrOcxTcpLib
Imports Newtonsoft.Json
Imports System.Net
Imports Riss.Devices
Imports System.Text
Imports System.Threading
Imports dralaVia.Event_Log
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports System.Net.Http
Imports DevExpress.XtraSplashScreen
Imports System.Net.Http.Headers
Imports System.Runtime.InteropServices
Imports NetSDKCS
Imports WebEye

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnDownloadFinger_Click(sender As System.Object, e As System.EventArgs) Handles btnDownloadFinger.Click
        ' A device row must be selected. This check returns before any control is disabled, so
        ' there is nothing to restore on this exit.
        If GridView1.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select Device</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        ' Single-user mode needs text in TextSelectUser, and download-all mode skips the check.
        ' The text is compared untrimmed here, while later branches use TextSelectUser.Text.Trim
        ' as the user id.
        If ToggleDownloadAll.IsOn = False Then
            If TextSelectUser.Text = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Please Enter User</size>", "<size=9>Error</size>")
                Exit Sub
            End If
        End If
        ' The wait cursor is set and every top-level control is disabled so the button cannot be
        ' pressed again while DoEvents pumps messages during the run. Every Exit Sub after this
        ' point first re-enables the controls and resets the cursor.
        Me.Cursor = Cursors.WaitCursor
        For Each ctl As Control In Me.Controls
            ctl.Enabled = False
        Next
        Dim cmn As New Common
        ' lst gathers "enroll;name" strings for Common.CreateEmployee at the end. lstnotconnected
        ' gathers the LOCATION text of each device that failed, for the closing message.
        Dim lst As New List(Of String)
        Dim lstnotconnected As New List(Of String)

        ' GetSelectedRows returns row handles. ar has one slot per selected handle and receives
        ' that row's ID_NO at the same index.
        Dim rows() As Integer = GridView1.GetSelectedRows()
        Dim ar(rows.Length - 1) As Object
        ' lst1 collects HKSeries search-result pages. It is cleared before each HKSeries device is
        ' searched, so pages from different devices are never mixed.
        Dim lst1 As New List(Of AscDemo.CUserInfoSearchCfg)

        ' Confirmation is asked only when more than one row is selected. Answering No must undo
        ' the cursor and disabled controls, because they were already changed above.
        If rows.Length > 1 Then
            If XtraMessageBox.Show(ulf, "<size=10>You have selected multiple device to download template. It will overwrite the template. Do you want to continue?</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Me.Cursor = Cursors.Default
                For Each ctl As Control In Me.Controls
                    ctl.Enabled = True
                Next
                Exit Sub
            End If
        End If

        ' Main loop with one pass per selected row. Each branch connects, downloads and
        ' disconnects on its own. Continue For moves on to the next device, and the only Exit For
        ' ends the whole run after a Bio1Eco device.
        For l As Integer = 0 To rows.Length - 1
            ' Both labels are cleared for each device, and DoEvents lets the cleared text paint
            ' before the next blocking connect call.
            XtraMasterTest.LabelControlStatus.Text = ""
            XtraMasterTest.LabelControlCount.Text = ""
            Application.DoEvents()
            Dim rowHandle As Integer = rows(l)
            ' Group rows carry no device data, so they are skipped and their ar slot stays
            ' Nothing.
            If Not GridView1.IsGroupRow(rowHandle) Then
                ar(l) = GridView1.GetRowCellValue(rowHandle, "ID_NO")
                ' LOCATION is used as the network address and is also the text added to
                ' lstnotconnected on failure, even for serial or USB connections. vpszIPAddress is
                ' a form-level field, not a local variable.
                vpszIPAddress = Trim((GridView1.GetRowCellValue(rowHandle, ("LOCATION")).ToString.Trim))
                XtraMasterTest.LabelControlStatus.Text = "Connecting " & vpszIPAddress & "..."
                Application.DoEvents()
                Common.LogPost("Device User Download; Device ID: " & ar(l))
                Dim idwErrorCode As Integer
                Dim nMachineNumber As Integer
                ' nMachineNumber is ID_NO converted implicitly from Object. A non-numeric ID
                ' throws an InvalidCastException at this line. This number is what the save
                ' routines record as the machine number.
                nMachineNumber = ar(l)
                Dim A_R As String
                ' A_R chooses the transport. "S" selects the serial or USB call in several
                ' branches, Bio1Eco also checks for "T", and VF compares against "USB" instead.
                A_R = GridView1.GetRowCellValue(rowHandle, ("A_R"))

                ' DeviceType is compared with = against exact strings, so a difference in case or
                ' punctuation sends the row to the final Else.
                If GridView1.GetRowCellValue(rowHandle, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then
                    ' Connection settings go into form-level fields that the FK_ calls read. Port
                    ' and password are passed as strings.
                    vpszNetPort = "5005"
                    vpszNetPassword = "0"
                    vnTimeOut = "5000"
                    vnProtocolType = 0
                    vnLicense = 1261 'If you want to test device that is more than 10,please input the contact of our technical

                    If A_R = "S" Then
                        ' FK_ConnectUSB and FK_ConnectNet return a handle. A value above zero
                        ' means connected, and that same handle is passed to every later FK_ call
                        ' for this device.
                        vnResult = FK_ConnectUSB(CInt((GridView1.GetRowCellValue(rowHandle, "ID_NO")).ToString.Trim), vnLicense)
                    Else

                        vnResult = FK_ConnectNet(CInt((GridView1.GetRowCellValue(rowHandle, "ID_NO")).ToString.Trim), vpszIPAddress, vpszNetPort, vnTimeOut, vnProtocolType, vpszNetPassword, vnLicense)
                    End If

                    If vnResult > 0 Then

                        Dim sdwSerialName As String
                        ' FK_GetProductData writes into the string it is given, so the string is
                        ' given 256 spaces of room first.
                        sdwSerialName = Space(256)
                        idwErrorCode = FK_GetProductData(vnResult, 1, sdwSerialName)
                        ' Both helpers receive lst, so users read from this device can feed
                        ' employee creation. The single-user helper is given the trimmed typed id.
                        If ToggleDownloadAll.IsOn = False Then
                            cmdGetAllEnrollData_BIO_ONE(ar(l), TextSelectUser.Text.Trim, lst, vnResult)
                        Else
                            cmdGetAllEnrollData_BIO_all(ar(l), vnResult, lst)
                        End If

                        ' The device is re-enabled and disconnected only on the connected path. A
                        ' failed connect leaves nothing to close.
                        idwErrorCode = FK_EnableDevice(vnResult, 1)
                        FK_DisConnect(vnResult)
                    Else
                        lstnotconnected.Add(vpszIPAddress.ToString)
                    End If
                ElseIf (GridView1.GetRowCellValue(rowHandle, "DeviceType") = "ZK(TFT)") _
                    Or (GridView1.GetRowCellValue(rowHandle, "DeviceType") = "Bio-1Pro/ATF305Pro/ATF686Pro") Then

                    Dim iMachineInfo As Integer
                    ' The commkey column holds the numeric comm password, which must be set before
                    ' Connect_Net. A DBNull value makes Convert.ToInt32 throw.
                    iMachineInfo = Convert.ToInt32(GridView1.GetRowCellValue(rowHandle, ("commkey")))
                    Dim bIsConnected = False
                    Dim idwErrorCode1 As Integer
                    Dim anMachineNumber As Integer
                    anMachineNumber = ar(l)
                    Dim com As New Common
                    ' A new CZKEM object is created for each device. Connect_Net always uses port
                    ' 4370, whatever is stored in the row.
                    Dim axCZKEM1 As New zkemkeeper.CZKEM
                    Dim arr1, arr2 As String
                    arr1 = ""
                    arr2 = ""
                    Dim Enabled1 As Boolean = False
                    Dim dwEnrollNumber1 As String = ""
                    Dim Name1 As String = ""
                    Dim dwTMPData As String = ""
                    Dim Privilege As Integer
                    Dim dscommand As New System.Data.DataSet
                    axCZKEM1.SetCommPassword(iMachineInfo)
                    bIsConnected = axCZKEM1.Connect_Net(vpszIPAddress, 4370)
                    If bIsConnected = True Then
                        ' The ListView and ListViewItem are created locally and are not added to
                        ' the form here. They exist to be passed into saveTemplate.
                        Dim lv As ListView
                        lv = New ListView()
                        lv.Items.Clear()
                        lv.BeginUpdate()
                        Dim lvItem As System.Windows.Forms.ListViewItem
                        ' The device is disabled for the whole read and re-enabled just before
                        ' Disconnect.
                        axCZKEM1.EnableDevice(anMachineNumber, False)
                        lvItem = New ListViewItem("Items", 0)
                        ' The shared connection is opened once before the saveTemplate calls and
                        ' closed after them. A servername of "Access" selects the OleDb connection
                        ' con1, and any other value selects the SqlClient connection con.
                        If Common.servername = "Access" Then
                            If Common.con1.State <> ConnectionState.Open Then
                                Common.con1.Open()
                            End If
                        Else
                            If Common.con.State <> ConnectionState.Open Then
                                Common.con.Open()
                            End If

                        End If
                        If ToggleDownloadAll.IsOn = False Then
                            Dim dwEnrollNumberinner As String = TextSelectUser.Text.Trim
                            ' The While with an immediate Exit While behaves like an If. When the
                            ' typed id is found, one save and one lst entry happen. When it is not
                            ' found, nothing is saved and the device is not reported as failed.
                            While axCZKEM1.SSR_GetUserInfo(anMachineNumber, dwEnrollNumberinner, arr1, arr2, Privilege, Enabled1)
                                saveTemplate(anMachineNumber, dwEnrollNumberinner, arr1, arr2, Privilege, Enabled1, axCZKEM1, lvItem, lv, nMachineNumber)
                                lst.Add(dwEnrollNumberinner + ";" + arr1)
                                Exit While
                            End While

                        Else
                            Dim iValue As Integer = 0
                            ' In download-all mode the status label names the device address
                            ' before the bulk read starts.
                            XtraMasterTest.LabelControlStatus.Text = "Reading all data from " & vpszIPAddress & "..."
                            Application.DoEvents()
                            ' The iValue filled here only provides the "of N" figure in the
                            ' progress label.
                            axCZKEM1.GetDeviceStatus(anMachineNumber, 2, iValue)
                            ' ReadAllUserID and ReadAllTemplate run before the SSR_GetAllUserInfo
                            ' loop, which walks the users these calls loaded.
                            axCZKEM1.ReadAllUserID(anMachineNumber)
                            axCZKEM1.ReadAllTemplate(anMachineNumber)

                            ' ab counts the users saved so far. The label shows ab + 1, so the
                            ' third user of 120 shows "Downloading 3 of 120".
                            Dim ab As Integer = 0
                            While axCZKEM1.SSR_GetAllUserInfo(anMachineNumber, dwEnrollNumber1, arr1, arr2, Privilege, Enabled1)
                                XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & dwEnrollNumber1 & " from Device No. " & nMachineNumber
                                XtraMasterTest.LabelControlCount.Text = "Downloading " & ab + 1 & " of " & iValue
                                Application.DoEvents()
                                saveTemplate(anMachineNumber, dwEnrollNumber1, arr1, arr2, Privilege, Enabled1, axCZKEM1, lvItem, lv, nMachineNumber)
                                lst.Add(dwEnrollNumber1 + ";" + arr1)
                                ab = ab + 1
                            End While

                        End If

                        ' The shared connection is closed again after saving, mirroring the open
                        ' above.
                        If Common.servername = "Access" Then
                            If Common.con1.State <> ConnectionState.Closed Then
                                Common.con1.Close()
                            End If
                        Else
                            If Common.con.State <> ConnectionState.Closed Then
                                Common.con.Close()
                            End If

                        End If
                        axCZKEM1.EnableDevice(anMachineNumber, True)
                        axCZKEM1.Disconnect()
                    Else
                        ' On a failed connect the SDK error goes into idwErrorCode1, while the
                        ' device is reported only by its address.
                        axCZKEM1.GetLastError(idwErrorCode1)
                        lstnotconnected.Add(vpszIPAddress.ToString)
                    End If
                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "Bio-2" Then
                    ' Bio-2 uses the SBXPCDLL wrapper with the same port and password fields. Its
                    ' connect calls return a Boolean, and device_id is the key for the later
                    ' calls.
                    vpszNetPort = "5005"
                    vpszNetPassword = "0"
                    vnTimeOut = "5000"
                    vnProtocolType = 0
                    vnLicense = 1261
                    Dim power_onoff As Integer = 0
                    Dim new_PowerON As Integer = 0
                    Dim power_state As Integer = 0
                    Dim numfinger As Integer = 0
                    Dim dbe1result As Integer = 0
                    Dim backup_num As Integer = 0
                    Dim backup_data As String = ""
                    Dim device_id As Integer = 0
                    Dim bio2bool As Boolean = False

                    device_id = CInt((GridView1.GetRowCellValue(rowHandle, "ID_NO")).ToString.Trim)
                    dbe1result = device_id
                    If A_R = "S" Then
                        bio2bool = dralaVia.sbxpc.SBXPCDLL.ConnectSerial(CInt((GridView1.GetRowCellValue(rowHandle, "ID_NO")).ToString.Trim), 0, 0)
                    Else

                        bio2bool = dralaVia.sbxpc.SBXPCDLL.ConnectTcpip(CInt((GridView1.GetRowCellValue(rowHandle, "ID_NO")).ToString.Trim), vpszIPAddress, Convert.ToInt32(vpszNetPort), Convert.ToInt32(vpszNetPassword))
                    End If
                    If bio2bool = True Then
                        ' GetBio2Template reads and saves the data. lst is not passed to it, so
                        ' Bio-2 users do not feed employee creation here.
                        GetBio2Template(device_id)
                    Else
                        lstnotconnected.Add(vpszIPAddress.ToString)
                    End If

                    ' Disconnect runs whether or not the connect succeeded.
                    dralaVia.sbxpc.SBXPCDLL.Disconnect(device_id)
                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "Bio2+" Then

                    Dim iMachineInfo As Integer
                    ' Bio2+ uses Riss.Devices. The commkey column becomes the device password,
                    ' while DN is fixed at 1 and Model at "ZDC2911" for every row.
                    iMachineInfo = Convert.ToInt32(GridView1.GetRowCellValue(rowHandle, ("commkey")))

                    Dim dev As New Device
                    dev.DN = 1
                    dev.Password = iMachineInfo
                    dev.Model = "ZDC2911"
                    dev.ConnectionModel = ConnectionModel.TCP_Client
                    ' On the serial path no address or port is set. TCP uses the row's address and
                    ' port 5500.
                    If A_R = "S" Then
                        dev.CommunicationType = CommunicationType.Serial
                    Else

                        dev.IpAddress = vpszIPAddress
                        dev.IpPort = 5500
                        dev.CommunicationType = CommunicationType.TCPIP
                    End If


                    Dim conn As DeviceConnection = DeviceConnection.CreateConnection(dev)
                    ' Open returns a positive value on success. Any other value sends the address
                    ' to lstnotconnected.
                    If conn.Open() > 0 Then

                        XtraMasterTest.LabelControlStatus.Text = "Reading all data from " & vpszIPAddress & "..."
                        Application.DoEvents()

                        'Front USB
                        Dim value As Object = New Object
                        ' Out = 1 with BACKUP_PALMVEIN_3 is sent before reading, and the Finally
                        ' block sends the same property with Out = 0. The device is put back even
                        ' if the read throws, so the two calls must stay paired.
                        Dim Out As Object = New Object
                        Dim bRet As [Boolean]

                        Out = 1
                        Try

                            bRet = conn.SetProperty(DeviceProperty.BACKUP_PALMVEIN_3, value, dev, Out)

                            'Front USB
                            value = New IntPtr()

                            ' Out is primed with USHORT.MaxValue before the BACKUP_PALMVEIN_1
                            ' request. On success it comes back holding the user list, which the
                            ' next line converts implicitly to List(Of User).
                            Out = USHORT.MaxValue
                            bRet = conn.GetProperty(DeviceProperty.BACKUP_PALMVEIN_1, value, dev, Out)
                            If bRet Then


                                Dim userList As List(Of Riss.Devices.User) = Out
                                Dim index As Integer = 1

                                If Common.servername = "Access" Then
                                    If Common.con1.State <> ConnectionState.Open Then
                                        Common.con1.Open()
                                    End If
                                Else
                                    If Common.con.State <> ConnectionState.Open Then
                                        Common.con.Open()
                                    End If

                                End If

                                ' Each listed user is handled inside its own Try, so a failure on
                                ' one user does not stop the rest.
                                For Each item As Riss.Devices.User In userList
                                    ' item.Enrolls(0) is read first. A user with an empty Enrolls
                                    ' list throws here, and the inner Catch skips that user
                                    ' without any message.
                                    Dim firstEnroll As Enroll = item.Enrolls(0)

                                    Try

                                        Dim value2 As Object = New Object
                                        Dim value4 As Object = New Object

                                        ' A new User with only DIN set acts as the query key.
                                        ' GetProperty UserInfo fills it with the name, privilege
                                        ' and enable flag, plus the first enroll's password and
                                        ' card id.
                                        Dim TUserinfo As New Riss.Devices.User()
                                        TUserinfo.DIN = item.DIN
                                        bRet = conn.GetProperty(UserProperty.UserInfo, value2, TUserinfo, value4)

                                        If bRet Then
                                            Dim b As New Bio2EnrollData
                                            b.EnrollNumber = TUserinfo.DIN
                                            ' In VB, / produces a Double, so the device privilege
                                            ' is halved before storing. For example, a device
                                            ' value of 6 is stored as 3.
                                            b.Privilege = TUserinfo.Privilege / 2
                                            b.Password = TUserinfo.Enrolls(0).Password
                                            b.Cardnumber = TUserinfo.Enrolls(0).CardID
                                            b.UserName = TUserinfo.UserName
                                            ' The Boolean Enable flag is converted to a number, so
                                            ' True is stored as 1 and False as 0.
                                            b.Enable = Convert.ToInt32(TUserinfo.Enable)
                                            Dim value1 As Object = New Object
                                            Dim value3 As Object = New Object

                                            ' Test Backup last finger print

                                            'Back USB

                                            value3 = 1L
                                            Try
                                                ' value3 = 1L with BACKUP_PALMVEIN_3 is sent before
                                                ' the per-finger requests.
                                                bRet = conn.SetProperty(DeviceProperty.BACKUP_PALMVEIN_3, value1, dev, value3)
                                                Dim U As New Riss.Devices.User()
                                                Dim Enroll1 As New Enroll()
                                                U.DIN = item.DIN
                                                Enroll1.DIN = item.DIN

                                                ' Slots 0 to 9 are tried in turn. One Enroll1 object
                                                ' is reused for every slot and added to U.Enrolls
                                                ' again on each pass, and each result is read from
                                                ' U.Enrolls(0).
                                                Dim template As New List(Of String)()
                                                For i As Integer = 0 To 9

                                                    Enroll1.EnrollType = i
                                                    ' New Byte(497) gives a 498-byte buffer, reallocated
                                                    ' for each slot for the device to fill.
                                                    Enroll1.Fingerprint = New Byte(497) {}

                                                    U.Enrolls.Add(Enroll1)

                                                    value1 = UserEnrollCommand.NEW_FINGERPRINT_DUP
                                                    bRet = conn.GetProperty(UserProperty.Enroll, value1, U, value3)
                                                    If bRet Then
                                                        Dim Hex As Byte() = (U.Enrolls(0).Fingerprint)
                                                        ' Template bytes become space-separated hex, stored
                                                        ' as "hex;slot". For example, a successful slot 3
                                                        ' adds "0A 1B ...;3". Slots whose request fails add
                                                        ' nothing.
                                                        Dim Text As String = ConvertObject.ConvertByteToHex(Hex).Replace("-", " ")
                                                        template.Add(Text & ";" & i)

                                                    Else


                                                    End If

                                                Next
                                                ' b.Template is set only if the slot loop finishes.
                                                ' If it throws, the empty Catch leaves Template
                                                ' unset, but SaveBio2FPData still runs.
                                                b.Template = template.ToArray()
                                            Catch ex As Exception

                                            End Try


                                            ' EMachineNumber comes from the row's ID_NO, not from
                                            ' dev.DN, which is always 1.
                                            b.EMachineNumber = nMachineNumber
                                            SaveBio2FPData(b)

                                        Else
                                            ' A failed user lookup shows a modal box and then
                                            ' moves on to the next user.
                                            MessageBox.Show("Get user detail info. Fail", "Prompt", MessageBoxButtons.OK, _
                                                MessageBoxIcon.Exclamation)
                                        End If
                                    Catch ex As Exception


                                    End Try

                                    index = index + 1
                                Next
                                ' The shared connection opened before the user loop is closed
                                ' here, still inside the Try, so the Finally reset runs after it.
                                If Common.servername = "Access" Then
                                    If Common.con1.State <> ConnectionState.Closed Then
                                        Common.con1.Close()
                                    End If
                                Else
                                    If Common.con.State <> ConnectionState.Closed Then
                                        Common.con.Close()
                                    End If

                                End If

                            End If


                        Catch ex As Exception
                        Finally
                            Out = 0

                            bRet = conn.SetProperty(DeviceProperty.BACKUP_PALMVEIN_3, value, dev, Out)
                        End Try
                        ' The connection closes after the Finally has restored the backup
                        ' property.
                        conn.Close()
                    Else
                        lstnotconnected.Add(vpszIPAddress.ToString)
                    End If


                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "Bio1Eco" Then

                    Dim commkey As Integer
                    ' Bio1Eco drives HSeriesSampleCSharp.SyFunctions, whose calls take no device
                    ' handle. The order is system info, open, test, count, read, then unlock and
                    ' CloseCom.
                    commkey = Convert.ToInt32(GridView1.GetRowCellValue(rowHandle, GridView1.Columns("commkey")))
                    Dim isMK8001 As Boolean = False
                    Dim MK8001Info As New HSeriesSampleCSharp.SySystemInfo
                    ' The byte arrays are sized before the native call so it has room to write: 16
                    ' bytes for the serial number and 24 for each of the other text fields.
                    MK8001Info.cSerialNum = New Byte(15) {}
                    MK8001Info.cManuName = New Byte(23) {}
                    MK8001Info.cDevName = New Byte(23) {}
                    MK8001Info.cAlgVer = New Byte(23) {}
                    MK8001Info.cFirmwareVer = New Byte(23) {}
                    ' result starts non-zero, so if CmdGetSystemInfo throws the firmware check is
                    ' skipped and isMK8001 stays False.
                    Dim result As Integer = 66
                    Try
                        result = HSeriesSampleCSharp.SyFunctions.CmdGetSystemInfo(MK8001Info)
                    Catch ex As Exception

                    End Try

                    If result = 0 Then
                        ' The firmware bytes are decoded with Encoding.Default. If the text
                        ' contains "MK8001/8002", the flag passed to SaveBio1EcoFPData is set.
                        Dim vers = Encoding.Default.GetString(MK8001Info.cFirmwareVer)
                        If vers.Contains("MK8001/8002") Then
                            isMK8001 = True
                        Else
                            isMK8001 = False
                        End If
                    End If
                    ' result0 starts non-zero, so an A_R that is neither "T" nor "S" reaches the
                    ' failure branch. 19 marks a comm key that did not parse.
                    Dim result0 As Integer = 5
                    Dim stopAfterEco As Boolean = False
                    ' The machine number becomes a UInt32 for the open call. A negative ID_NO
                    ' throws an OverflowException here.
                    Dim EnrollNumber As UInt32 = Convert.ToUInt32(nMachineNumber)
                    Dim dwMch_No As UInt32 = EnrollNumber
                    If A_R = "T" Then
                        Dim NetCfg As HSeriesSampleCSharp.SyNetCfg
                        Dim dwCommKey As UInt32 = 0
                        Dim sCommKey As String = Convert.ToString(commkey)
                        ' The decimal key text is parsed as hexadecimal, and "0" is replaced by
                        ' "FFFFFFFF". For example, commkey 1234 is read as 0x1234 = 4660. A
                        ' negative key fails to parse and shows "Incorrect Comm Key".
                        If sCommKey = "0" Then
                            sCommKey = "FFFFFFFF"
                        End If

                        Try
                            dwCommKey = UInt32.Parse(sCommKey, NumberStyles.HexNumber)
                        Catch ex As Exception
                            XtraMessageBox.Show(ulf, "<size=10>Incorrect Comm Key</size>", "Failed")

                            result0 = 19
                        End Try
                        If result0 <> 19 Then


                            ' NetCfg is filled for TCP on port 8000 with a four-byte address
                            ' array.
                            NetCfg.mIsTCP = 1
                            NetCfg.mPortNo = 8000
                            NetCfg.mIPAddr = New Byte(3) {}

                            ' The address is split on dots and each part becomes one byte. A part
                            ' that cannot convert becomes 255, so "10.0.0.x" gives 10,0,0,255.
                            ' Parts after the fourth are ignored, and missing parts stay 0.
                            Dim ipAddr As String() = vpszIPAddress.Split("."c)

                            Dim RO As Byte = 0
                            For Each number As String In ipAddr
                                Try
                                    NetCfg.mIPAddr(RO) = Convert.ToByte(number.Trim())
                                Catch ex As Exception
                                    NetCfg.mIPAddr(RO) = 255
                                End Try

                                RO = RO + 1
                                If RO > 3 Then
                                    Exit For
                                End If
                            Next
                        End If


                        ' CmdOpenDevice takes a pointer, so the struct is copied into unmanaged
                        ' memory. The Finally frees that memory whether or not the call throws.
                        Dim pCfg As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(Of HSeriesSampleCSharp.SyNetCfg)(NetCfg))
                        Try


                            Marshal.StructureToPtr(Of HSeriesSampleCSharp.SyNetCfg)(NetCfg, pCfg, False)
                            result0 = HSeriesSampleCSharp.SyFunctions.CmdOpenDevice(EM_DEVICE_TYPE.MODEL_HS3_MK8001, pCfg, dwMch_No, dwCommKey, Convert.ToByte(1))
                        Finally
                            Marshal.FreeHGlobal(pCfg)
                        End Try
                    Else
                        If A_R = "S" Then
                            Dim lp2str As [String] = "Finger Module USB Device"
                            Dim dwCommKey2 As UInt32 = UInt32.Parse("FFFFFFFF", NumberStyles.HexNumber)
                            ' USB opens use a fixed module name and an all-F key, whatever is in
                            ' the row's commkey.
                            result0 = HSeriesSampleCSharp.SyFunctions.CmdOpenDeviceByUsb(lp2str, dwMch_No, dwCommKey2, Convert.ToByte(1))

                        End If
                    End If

                    If result0 = 0 Then


                        ' The connection test result is overwritten by CmdGetCount, so only the
                        ' count and the count call's result decide whether users are read.
                        result0 = HSeriesSampleCSharp.SyFunctions.CmdTestConn2Device()
                        Dim count As UInt16 = 0
                        result0 = HSeriesSampleCSharp.SyFunctions.CmdGetCount(count)
                        ' A count of 0 reads nothing, yet the device is still unlocked and closed
                        ' below and is not reported as failed.
                        If count > 0 And result0 = 0 Then

                            If Common.servername = "Access" Then
                                If Common.con1.State <> ConnectionState.Open Then
                                    Common.con1.Open()
                                End If
                            Else
                                If Common.con.State <> ConnectionState.Open Then
                                    Common.con.Open()
                                End If

                            End If

                            ' count is at least 1 here, so New UInt16(count - 1) gives exactly
                            ' count slots, which CmdGetAllValidUserID fills.
                            Dim uIDs As UInt16() = New UInt16(count - 1) {}
                            Array.Clear(uIDs, 0, uIDs.Length)
                            result0 = HSeriesSampleCSharp.SyFunctions.CmdGetAllValidUserID(uIDs, count)
                            ' One ecoUserInfo is reused for every user. In download-all mode a
                            ' failed CmdGetUserInfo leaves result0 non-zero, which keeps the
                            ' previous user's name out of lst.
                            Dim ecoUserInfo As New HSeriesSampleCSharp.SyUserInfoExt()

                            If ToggleDownloadAll.IsOn = True Then
                                For Each val As UInt16 In uIDs
                                    ' Ids 0 and 65535 are not read. Reaching a 0 ends the loop,
                                    ' after the lst check for that entry.
                                    If val < UInt16.MaxValue And val > 0 Then
                                        result0 = HSeriesSampleCSharp.SyFunctions.CmdGetUserInfo(ecoUserInfo, val)
                                        If result0 = 0 Then
                                            SaveBio1EcoFPData(ecoUserInfo, nMachineNumber, isMK8001)

                                        Else

                                        End If
                                    End If

                                    ' In download-all mode a user is added to lst only when its
                                    ' own read succeeded, for example "25;name".
                                    If ToggleCreateEmp.IsOn = True AndAlso val > 0 AndAlso val < UInt16.MaxValue AndAlso result0 = 0 Then
                                        lst.Add(val & ";" + ecoUserInfo.sUserInfo.name)
                                    End If
                                    If val = 0 Then
                                        Exit For
                                    End If
                                Next
                            Else

                                Dim validPin As Integer
                                Try
                                    ' The typed user must convert to Int32. Otherwise "Invalid
                                    ' User" is shown and GoTo jumps to closing the shared
                                    ' connection; the device is still unlocked and closed, and the
                                    ' loop continues.
                                    validPin = Convert.ToInt32(TextSelectUser.Text.Trim())
                                Catch
                                    XtraMessageBox.Show(ulf, "<size=10>Invalid User</size>", "<size=9>Error</size>")
                                    XtraMasterTest.LabelControlStatus.Text = ""
                                    Application.DoEvents()
                                    GoTo CloseBio1Eco
                                End Try
                                ' Valid ids are 1 to 65534, so CUShort cannot overflow here.
                                If validPin < UInt16.MaxValue And validPin > 0 Then
                                    result0 = HSeriesSampleCSharp.SyFunctions.CmdGetUserInfo(ecoUserInfo, CUShort(validPin))
                                    If result0 = 0 Then
                                        SaveBio1EcoFPData(ecoUserInfo, nMachineNumber, isMK8001)

                                    Else

                                    End If

                                    ' In single-user mode, lst receives the typed pin with
                                    ' ecoUserInfo's name whenever the create toggle is on.
                                    If ToggleCreateEmp.IsOn = True Then
                                        lst.Add(validPin & ";" + ecoUserInfo.sUserInfo.name)
                                    End If
                                End If

                                ' A user number of 0 leaves the device loop once this device is
                                ' closed, so later selected devices are not read.
                                If validPin = 0 Then
                                    stopAfterEco = True
                                End If
                            End If

CloseBio1Eco:
                            ' This is the GoTo target for an invalid typed user and the normal end
                            ' of both modes. It closes the shared connection.
                            If Common.servername = "Access" Then
                                If Common.con1.State <> ConnectionState.Closed Then
                                    Common.con1.Close()
                                End If
                            Else
                                If Common.con.State <> ConnectionState.Closed Then
                                    Common.con.Close()
                                End If

                            End If

                        End If
                        ' Unlock and CloseCom run for every device that opened, including when the
                        ' count was 0, and before the stopAfterEco exit.
                        HSeriesSampleCSharp.SyFunctions.CmdUnLockDevice()
                        HSeriesSampleCSharp.SyFunctions.CloseCom()
                        If stopAfterEco Then
                            Exit For
                        End If
                    Else

                        lstnotconnected.Add(vpszIPAddress.ToString)
                    End If
                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "EF45" Then
                    Dim cl As AlraTo.UMXClient.Client = Nothing
                    Dim val As Boolean = False
                    Try
                        ' initClientEF45 builds a UMXClient for the address, and StealConnect
                        ' returns whether the connection succeeded. An exception anywhere in this
                        ' Try reports the device as failed.
                        cl = cmn.initClientEF45(vpszIPAddress)
                        val = cl.StealConnect(True, True, False)
                        If val = True Then
                            If ToggleDownloadAll.IsOn = False Then
                                Dim uid As String = TextSelectUser.Text.Trim
                                Dim uf As New AlraTo.UMXClient.Entities.UserInfo
                                ' The single user is looked up by the typed text as its UUID.
                                uf = cl.GetUserInfoByUUID(uid)
                                Try
                                    Dim per_det As String = ""

                                    ' per_det is passed to SaveEF45Template, and its value
                                    ' afterwards becomes the part after the semicolon in lst.
                                    SaveEF45Template(uf, nMachineNumber, cl, per_det)
                                    If ToggleCreateEmp.IsOn = True Then
                                        lst.Add(uf.UUID + ";" + per_det)
                                    End If
                                Catch ex As Exception

                                End Try
                            Else
                                Dim uflist As List(Of AlraTo.UMXClient.Entities.UserInfo) = cl.GetAllUserInfo()
                                For Each uf As AlraTo.UMXClient.Entities.UserInfo In uflist
                                    ' Errors for each user are swallowed, so one bad record does
                                    ' not stop the rest. Such users are saved nothing and not
                                    ' reported.
                                    Try
                                        Dim per_det As String = ""

                                        SaveEF45Template(uf, nMachineNumber, cl, per_det)
                                        If ToggleCreateEmp.IsOn = True Then
                                            lst.Add(uf.UUID + ";" + per_det)
                                        End If
                                    Catch ex As Exception

                                    End Try
                                Next
                            End If
                            ' Disconnect runs only when the connect succeeded and the reads did
                            ' not throw.
                            cl.Disconnect()
                        Else
                            lstnotconnected.Add(vpszIPAddress.ToString)
                            ' Continue For inside the Try goes straight to the next device.
                            Continue For
                        End If
                    Catch ex As Exception
                        lstnotconnected.Add(vpszIPAddress.ToString)
                        ''don't show any message
                    End Try
                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "F9" Then

                    ' F9 uses mdlPublic_f9's FK_ functions with port 5005 and the shared fields.
                    ' The axs instance is handed to both helpers.
                    vpszNetPort = "5005"
                    vpszNetPassword = "0"
                    vnTimeOut = "5000"
                    vnProtocolType = 0
                    vnLicense = 7881 'If you want to test device that is more than 10,please input the contact of our technical
                    Dim axs As New mdlPublic_f9

                    If A_R = "S" Then
                        vnResult = mdlPublic_f9.FK_ConnectUSB(CInt((GridView1.GetRowCellValue(rowHandle, "ID_NO")).ToString.Trim), vnLicense)
                    Else
                        vnResult = mdlPublic_f9.FK_ConnectNet(CInt((GridView1.GetRowCellValue(rowHandle, "ID_NO")).ToString.Trim), vpszIPAddress, vpszNetPort, vnTimeOut, vnProtocolType, vpszNetPassword, vnLicense)


                    End If
                    If vnResult > 0 Then
                        ' Like Bio-1, the single-user helper gets the typed id and the all-users
                        ' helper gets only the handle, and both append to lst.
                        If ToggleDownloadAll.IsOn = False Then
                            cmdGetAllEnrollData_F9_ONE(ar(l), TextSelectUser.Text.Trim, lst, axs, vnResult)
                        Else
                            cmdGetAllEnrollData_F9_all(ar(l), vnResult, lst, axs)
                        End If
                    Else
                        lstnotconnected.Add(vpszIPAddress.ToString)
                    End If


                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "ATF686n" Then
                    vpszNetPort = "5005"
                    vpszNetPassword = "0"
                    vnTimeOut = "5000"
                    vnProtocolType = 0
                    vnLicense = 7881 'If you want to test device that is more than 10,please input the contact of our technical
                    ' ATF686n opens serial connections with ST_ConnectUSB and network connections
                    ' with the instance method ConnectNet, which takes only the address. Both give
                    ' vnResult above zero on success.
                    Dim ax As New mdlFunction_Atf686n


                    If A_R = "S" Then
                        vnResult = mdlFunction_Atf686n.ST_ConnectUSB(CInt((GridView1.GetRowCellValue(rowHandle, "ID_NO")).ToString.Trim), vnLicense)
                    Else

                        vnResult = ax.ConnectNet(vpszIPAddress)
                    End If


                    If vnResult > 0 Then
                        If ToggleDownloadAll.IsOn = False Then
                            ' Download-all mode calls the same single-user routine with an empty
                            ' user id. lst is not passed in either mode.
                            cmdGetAllEnrollData_ATF686n_ONE(ar(l), TextSelectUser.Text.Trim, ax, vnResult)
                        Else
                            cmdGetAllEnrollData_ATF686n_ONE(ar(l), "", ax, vnResult)
                        End If

                    Else
                        lstnotconnected.Add(vpszIPAddress.ToString)
                    End If
                    ' ST_DisConnect is called with vnResult whether or not the connection
                    ' succeeded.
                    mdlFunction_Atf686n.ST_DisConnect(vnResult)
                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "TF-01" Then

                    ' TF-01 goes through the AxFP_CLOCK1 ActiveX control on the form, using the
                    ' shared port and password fields.
                    vpszNetPort = "5005"
                    vpszNetPassword = "0"
                    vnTimeOut = "5000"
                    vnProtocolType = 0
                    vnLicense = 7881 'If you want to test device that is more than 10,please input the contact of our technical

                    Dim anMachineNumber As Integer
                    Dim ab As Boolean
                    anMachineNumber = Convert.ToInt32((GridView1.GetRowCellValue(rowHandle, "ID_NO")).ToString.Trim)
                    ab = AxFP_CLOCK1.SetIPAddress(vpszIPAddress, vpszNetPort, vpszNetPassword)
                    ab = AxFP_CLOCK1.OpenCommPort(anMachineNumber) AndAlso ab
                    ' The results of SetIPAddress and OpenCommPort are checked together after
                    ' both calls.
                    If ab = False Then
                        ' A failed open is reported both in lstnotconnected and with its own
                        ' message box, and the port is closed before the next device.
                        lstnotconnected.Add(vpszIPAddress.ToString)
                        XtraMessageBox.Show(ulf, "<size=10>Connection Failed</size>", "Failed")
                        AxFP_CLOCK1.CloseCommPort()
                        Continue For
                    End If
                    ' The device is disabled while reading. The re-enable and CloseCommPort at the
                    ' end of the branch run whether or not this call succeeded.
                    ab = AxFP_CLOCK1.EnableDevice(anMachineNumber, False)
                    If ab = True Then

                        If ToggleDownloadAll.IsOn = True Then

                            cmdGetAllEnrollData_TF01_ONE(anMachineNumber, "", lst, vnResult)
                        Else
                            ' Typing "0" reads every Presentcardno in tblemployee from this
                            ' device, rather than a single id.
                            If TextSelectUser.Text.Trim = "0" Then
                                Try

                                    Dim sqlemp As String

                                    ' The query uses whichever shared connection matches
                                    ' servername. DataAdapter.Fill opens and closes the connection
                                    ' itself if it is closed.
                                    sqlemp = "Select Presentcardno from tblemployee"
                                    Dim dset As New DataSet
                                    If Common.servername = "Access" Then
                                        Dim da As New OleDbDataAdapter(sqlemp, Common.con1)
                                        da.Fill(dset)
                                    Else
                                        Dim da As New SqlDataAdapter(sqlemp, Common.con)
                                        da.Fill(dset)
                                    End If
                                    If dset.Tables(0).Rows.Count > 0 Then
                                        For a As Integer = 0 To dset.Tables(0).Rows.Count - 1
                                            Dim user_id As String = dset.Tables(0).Rows(a).Item("Presentcardno").ToString.Trim
                                            ' Numeric card numbers pass through Decimal to drop
                                            ' leading zeros, so "000123" becomes "123".
                                            ' Non-numeric values are used as they are.
                                            If IsNumeric(user_id) = True Then
                                                user_id = Convert.ToDecimal(user_id).ToString
                                            End If

                                            XtraMasterTest.LabelControlStatus.Text = "Downloading Users from Device. EnrollNumber. " & user_id
                                            Application.DoEvents()
                                            cmdGetAllEnrollData_TF01_ONE(anMachineNumber, user_id, lst, vnResult)

                                        Next
                                    End If


                                Catch ex As Exception

                                End Try
                            Else
                                ' Any other typed text is treated as one enroll number for this
                                ' device.
                                cmdGetAllEnrollData_TF01_ONE(anMachineNumber, TextSelectUser.Text.Trim, lst, vnResult)
                            End If

                        End If

                    End If

                    ab = AxFP_CLOCK1.EnableDevice(anMachineNumber, True)


                    AxFP_CLOCK1.CloseCommPort()

                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "Ultra800" Then


                    ' The licence check runs only when LicenseKey is not empty. The row's
                    ' MAC_ADDRESS must appear as a substring of DeviceSerialNo; otherwise the
                    ' device is skipped with a message and is not added to lstnotconnected.
                    If license.LicenseKey <> "" Then
                        If license.DeviceSerialNo.Contains(GridView1.GetRowCellValue(rowHandle, GridView1.Columns("MAC_ADDRESS")).ToString.Trim) = True Then
                        Else
                            XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " & GridView1.GetRowCellValue(rowHandle, GridView1.Columns("MAC_ADDRESS")).ToString.Trim & "</size>", "Failed")
                            Continue For
                        End If
                    End If
                    Dim commkey As String
                    commkey = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("commkey")).ToString.Trim
                    ' Us lists the person ids whose faces are fetched. In single-user mode it
                    ' holds only the typed id.
                    Dim Us As New List(Of String)
                    Dim pagecount As Integer = 0
                    XtraMasterTest.LabelControlStatus.Text = "Reading Users from Device No. " & nMachineNumber
                    Application.DoEvents()
                    If ToggleDownloadAll.IsOn = False Then
                        Us.Add(TextSelectUser.Text.Trim)
                    Else


                        ' Records are read in pages of 100, starting at index 0. The loop ends
                        ' when pageInfo.index reaches size - 1, so with size 3 the pages read are
                        ' 0, 1 and 2.
                        Do
                            Dim url As String = "http://" & vpszIPAddress & ":8090/newFindRecords?pass=" & commkey & "&personId=-1&startTime=0&endTime=0&index=" & pagecount & "&length=100&order=1"

                            Dim client As New WebClient()
                            Dim requestURL As String = String.Format(url)
                            Dim bytesReceived() As Byte = client.DownloadData(requestURL)

                            Dim stream1 As Stream = New MemoryStream(bytesReceived)
                            Dim allthetextindata = System.Text.Encoding.UTF8.GetString(bytesReceived)
                            Dim myattlog As New AttlogUltra800
                            myattlog = JsonConvert.DeserializeObject(Of AttlogUltra800)(allthetextindata)
                            ' pageInfo is read after this check whether or not success is True.
                            If myattlog.success = True Then
                                For aa As Integer = 0 To myattlog.data.records.Count - 1
                                    XtraMasterTest.LabelControlStatus.Text = "Reading Users from Device No. " & nMachineNumber
                                    Application.DoEvents()
                                    ' Empty personIds and "STRANGERBABY" are excluded. The same
                                    ' person appears in many records, which is why Distinct is
                                    ' applied later; lst entries get "id;" with no name.
                                    If myattlog.data.records(aa).personId <> "" And myattlog.data.records(aa).personId <> "STRANGERBABY" Then
                                        Us.Add(myattlog.data.records(aa).personId)
                                        lst.Add(myattlog.data.records(aa).personId & ";")
                                    End If

                                Next
                            End If
                            If myattlog.data.pageInfo.index >= myattlog.data.pageInfo.size - 1 Then
                                Exit Do
                            Else
                                pagecount = pagecount + 1
                            End If


                        Loop

                    End If

                    ' Distinct keeps each id once, in first-seen order, and the count shown in
                    ' progress is taken from this array.
                    Dim User As String() = Us.Distinct().ToArray
                    For c As Integer = 0 To User.Count - 1

                        XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & User(c) & " from Device No. " & nMachineNumber
                        XtraMasterTest.LabelControlCount.Text = "Downloading " & c + 1 & " of " & User.Count
                        Application.DoEvents()
                        ' face/find is sent as a POST for each person, passing commkey as the pass
                        ' value. Only the first data entry of the reply is used.
                        Dim url As String = "http://" & vpszIPAddress & ":8090/face/find?pass=" & commkey & "&personId=" & User(c)
                        Dim request As WebRequest = WebRequest.Create(url)
                        request.ContentType = "application/json"
                        request.Method = "POST"


                        Dim response As HttpWebResponse = request.GetResponse
                        Using streamReader = New StreamReader(response.GetResponseStream())
                            Dim responseText = streamReader.ReadToEnd()
                            Dim myperson As New FaceUltra800
                            myperson = JsonConvert.DeserializeObject(Of FaceUltra800)(responseText)

                            ' A save needs the exact message "Photo query success", a non-empty
                            ' feature, and an image path that resolves inside EmpImages.
                            If myperson.msg = "Photo query success" Then
                                If myperson.data(0).feature <> "" AndAlso IsPathInsideFolder(My.Application.Info.DirectoryPath & "\EmpImages\", myperson.data(0).personId & "_" & Now.ToString("HH") & ".jpg") Then
                                    Dim enrollNo As String = ""
                                    Dim userlen As Integer = 50
                                    Dim fidnew As Integer = userlen

                                    ' The file name is personId plus the current hour, so
                                    ' downloading the same person again within the same hour
                                    ' overwrites the earlier file.
                                    Dim file1 As String = My.Application.Info.DirectoryPath & "\EmpImages\" & myperson.data(0).personId & "_" & Now.ToString("HH") & ".jpg"
                                    Dim imgFile As New System.IO.FileStream(file1, System.IO.FileMode.Create)
                                    Dim request1 As FtpWebRequest
                                    ' The photo is fetched over FTP from the path the device
                                    ' returns, using user "admin" with commkey as the password, in
                                    ' binary mode, and copied in chunks of 25,000 bytes.
                                    request1 = CType(WebRequest.Create(New Uri(myperson.data(0).path)), FtpWebRequest)
                                    request1.Method = WebRequestMethods.Ftp.DownloadFile
                                    request1.UseBinary = True
                                    request1.Credentials = New NetworkCredential("admin", commkey)
                                    Dim response1 As FtpWebResponse = DirectCast(request1.GetResponse, FtpWebResponse)
                                    Dim responseStream As Stream = response1.GetResponseStream
                                    Dim cl As Long = response1.ContentLength
                                    Dim bufferSize As Integer = 100 * 250
                                    Dim readCount As Integer
                                    Dim buffer(bufferSize - 1) As Byte
                                    readCount = responseStream.Read(buffer, 0, bufferSize)
                                    While readCount > 0
                                        imgFile.Write(buffer, 0, readCount)
                                        readCount = responseStream.Read(buffer, 0, bufferSize)
                                        Application.DoEvents()
                                    End While
                                    responseStream.Close()
                                    imgFile.Close()
                                    response1.Close()
                                    ' The saved file is read back whole and Base64-encoded. That
                                    ' string is what goes into FPTABLE.Template.
                                    Dim fileReadyBytes As Byte() = System.IO.File.ReadAllBytes(file1)
                                    Dim Image_Base64String As String = Convert.ToBase64String(fileReadyBytes)


                                    ' Numeric ids are padded to 12 digits, so "457" becomes
                                    ' "000000000457". A non-numeric id leaves enrollNo as an empty
                                    ' string.
                                    If IsNumeric(myperson.data(0).personId) = True Then
                                        enrollNo = Convert.ToDouble(myperson.data(0).personId)
                                        enrollNo = Convert.ToDouble(enrollNo).ToString("000000000000")
                                    End If
                                    Dim faceId As String = myperson.data(0).faceId & ""
                                    ' FingerNumber is fixed at 50 for face rows. An existing row
                                    ' must match enroll number, finger, type, machine and the
                                    ' faceId parameter.
                                    Dim SqlFP As String = "select Enrollnumber from fptable where Enrollnumber='" & enrollNo & "' and FingerNumber=" & fidnew & " and DeviceType ='Ultra800' and EMachineNumber=" & nMachineNumber & " and Ultra800FId=@Ultra800FId"
                                    Dim dsfp As New DataSet
                                    If Common.servername = "Access" Then
                                        Dim adqFP As New OleDbDataAdapter(SqlFP, Common.con1)
                                        adqFP.SelectCommand.Parameters.AddWithValue("@Ultra800FId", faceId)
                                        adqFP.Fill(dsfp)
                                    Else
                                        Dim adqFP As New SqlDataAdapter(SqlFP, Common.con)
                                        adqFP.SelectCommand.Parameters.AddWithValue("@Ultra800FId", faceId)
                                        adqFP.Fill(dsfp)
                                    End If

                                    ' An existing row gets its Template replaced and UserName and
                                    ' Privilege reset. Otherwise a row is inserted carrying
                                    ' faceId, which is why the parameter is added only when no row
                                    ' was found.
                                    If dsfp.Tables(0).Rows.Count > 0 Then
                                        SqlFP = "Update FPTABLE set Template = '" & Image_Base64String & "', UserName='', Privilege=0 where Enrollnumber = '" & enrollNo & "' and FingerNumber=" & fidnew.ToString & " and DeviceType ='Ultra800' and EMachineNumber=" & nMachineNumber & ""
                                    Else
                                        SqlFP = "insert into fptable (Emachinenumber, EnrollNumber, UserName, Template, FingerNumber, Privilege, DeviceType, Ultra800FId) values (" & nMachineNumber & ",'" & enrollNo & "', '','" & Image_Base64String & "', " & fidnew & ", 0,'Ultra800',@Ultra800FId)"
                                    End If
                                    ' For the write, the connection is opened and closed around
                                    ' this single command. cmd1 and cmd are fields, not local
                                    ' variables.
                                    If Common.servername = "Access" Then
                                        If Common.con1.State <> ConnectionState.Open Then Common.con1.Open()
                                        cmd1 = New OleDbCommand(SqlFP, Common.con1)
                                        If dsfp.Tables(0).Rows.Count = 0 Then cmd1.Parameters.AddWithValue("@Ultra800FId", faceId)
                                        cmd1.ExecuteNonQuery()
                                        If Common.con1.State <> ConnectionState.Closed Then Common.con1.Close()
                                    Else
                                        If Common.con.State <> ConnectionState.Open Then Common.con.Open()
                                        cmd = New SqlCommand(SqlFP, Common.con)
                                        If dsfp.Tables(0).Rows.Count = 0 Then cmd.Parameters.AddWithValue("@Ultra800FId", faceId)
                                        cmd.ExecuteNonQuery()
                                        If Common.con.State <> ConnectionState.Closed Then Common.con.Close()
                                    End If
                                End If
                            End If
                            ' A line is appended to JsonResponse.txt in the working directory.
                            ' Seeking to the end keeps OpenOrCreate from overwriting earlier
                            ' lines, and any error is ignored.
                            Try
                                Using strm As New FileStream("JsonResponse.txt", FileMode.OpenOrCreate, FileAccess.Write)
                                Dim sw As New StreamWriter(strm)
                                sw.BaseStream.Seek(0, SeekOrigin.End)
                                sw.WriteLine(vbNewLine & url & ", " & myperson.data(0).personId & "::" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                                sw.Flush()
                                sw.Close()
                                End Using
                            Catch ex As Exception

                            End Try

                        End Using

                    Next

                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "VF" Then

                    ' VF picks FK_ConnectUSB only when A_R is "USB". Any other value connects over
                    ' the network with ConnectNetVF, which takes only the address.
                    Dim VF As New mdlFunction_VF

                    If A_R = "USB" Then
                        vnResult = mdlFunction_VF.FK_ConnectUSB(CInt((GridView1.GetRowCellValue(rowHandle, "ID_NO")).ToString.Trim), vnLicense)
                    Else
                        vnResult = VF.ConnectNetVF(vpszIPAddress)
                    End If


                    If vnResult > 0 Then

                        Dim sdwSerialName As String
                        sdwSerialName = Space(256)
                        idwErrorCode = mdlFunction_VF.FK_GetProductData(vnResult, 1, sdwSerialName)
                        If license.LicenseKey <> "" Then
                        End If
                        ' As with Bio-1, both VF helpers append to lst.
                        If ToggleDownloadAll.IsOn = False Then
                            cmdGetAllEnrollData_BIO_ONE_VF(ar(l), TextSelectUser.Text.Trim, lst, vnResult)
                        Else
                            cmdGetAllEnrollData_BIO_all_VF(ar(l), vnResult, lst)
                        End If

                        ' The device is re-enabled and then disconnected through mdlFunction_VF.
                        idwErrorCode = FK_EnableDevice(vnResult, 1)
                        mdlFunction_VF.FK_DisConnect(vnResult)
                    Else
                        lstnotconnected.Add(vpszIPAddress.ToString)
                    End If


                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "AI Series" Then
                    Dim commkey As String
                    ' AI Series sends JSON commands through SocKetClient_AISeries to port 5005
                    ' with commkey. Recive writes the reply back into the same StringBuilder that
                    ' held the request.
                    commkey = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("commkey"))
                    Dim socket As New SocKetClient_AISeries
                    Dim ret As Integer
                    Dim device_info_total As Integer = 0
                    Dim GetUsersCmd As GetUserInfoCmd = Nothing
                    Try
                        Dim packageid As Integer = 0
                        Dim UserList As New List(Of String)
                        Dim cmdstring As String = ""
                        If ToggleDownloadAll.IsOn = True Then

                            XtraMasterTest.LabelControlStatus.Text = "Reading all data from " & vpszIPAddress & "..."
                            Application.DoEvents()
                            ' GetUserIdList is paged by packageId, starting at 0. Each reply's ids
                            ' are appended, a reply packageId of 0 ends the loop, and otherwise
                            ' the request's packageId goes up by one.
                            cmdstring = "GetUserIdList"
                            Dim cmdData As New GetUserIdListCmd(0)
                            Dim Command As New _DeviceCmd(Of GetUserIdListCmd)(cmdstring, cmdData)

                            While True
                                Dim sendstr As New StringBuilder(JsonConvert.SerializeObject(Command))
                                socket.SendData(sendstr, vpszIPAddress, "5005", commkey)
                                ret = socket.Recive(sendstr, "Y")
                                ' A non-zero receive result reports the device, and Continue For
                                ' leaves the While and moves on to the next device.
                                If ret <> 0 Then
                                    lstnotconnected.Add(vpszIPAddress.ToString)
                                    Continue For
                                End If
                                Dim cmdresultinfo As _ResultInfo(Of DeviceInfo) = JsonConvert.DeserializeObject(Of _ResultInfo(Of DeviceInfo))(sendstr.ToString)
                                Dim resultPersonsinfo = JsonConvert.DeserializeObject(Of _ResultInfo(Of UserListInfo(Of UserIdName)))(sendstr.ToString)
                                ' The same reply is parsed twice, once for userCount as the total
                                ' and once for the id list.
                                device_info_total = cmdresultinfo.result_data.userCount
                                For i As Integer = 0 To resultPersonsinfo.result_data.usersCount - 1
                                    UserList.Add(resultPersonsinfo.result_data.users(i).userId)

                                Next

                                If resultPersonsinfo.result_data.packageId = 0 Then
                                    Exit While
                                Else
                                    Command.data.packageId += 1
                                End If

                            End While
                            ' There is a two-second pause after listing ids, before detail
                            ' requests begin.
                            Thread.Sleep(2000)
                        Else


                            UserList.Add(TextSelectUser.Text.Trim)
                            If UserList Is Nothing Then
                                lstnotconnected.Add(vpszIPAddress.ToString)
                                Continue For
                            Else

                                device_info_total = UserList.Count
                                ' In single-user mode the list holds just the typed id, so the
                                ' total is 1.
                                GetUsersCmd = New GetUserInfoCmd(packageid, UserList)

                            End If
                        End If
                        If UserList.Count > 0 Then

                            cmdstring = "GetUserInfo"

                            ' PersonInfoList is a form-level list, cleared for each device and
                            ' then filled with every GetUserInfo reply page.
                            PersonInfoList.Clear()
                            GetUsersCmd = New GetUserInfoCmd(packageid, UserList)
                            Dim personinfoCommand As New _DeviceCmd(Of GetUserInfoCmd)(cmdstring, GetUsersCmd)
                            While True
                                Dim sendstr As New StringBuilder(JsonConvert.SerializeObject(personinfoCommand))
                                socket.SendData(sendstr, vpszIPAddress, "5005", commkey)
                                ret = socket.Recive(sendstr, "Y")
                                If ret = 0 Then
                                    Dim resultPersonsinfo = JsonConvert.DeserializeObject(Of _ResultInfo(Of PersonInfo(Of GetUsers)))(sendstr.ToString)
                                    ' A page with no users ends the whole method after restoring
                                    ' the controls and cursor. Remaining devices, employee
                                    ' creation, the grid reload and the summary are all skipped.
                                    If resultPersonsinfo.result_data.users Is Nothing Then
                                        XtraMessageBox.Show(ulf, "<size=10>No Data Found To Download</size>", "Failed")
                                        For Each ctl As Control In Me.Controls
                                            ctl.Enabled = True
                                        Next
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    Else


                                        PersonInfoList.Add(resultPersonsinfo)
                                        If resultPersonsinfo.result_data.packageId <> 0 Then
                                            personinfoCommand.data.packageId += 1
                                        Else
                                            Exit While
                                        End If
                                    End If
                                Else
                                    lstnotconnected.Add(vpszIPAddress.ToString)
                                    Continue For
                                End If
                            End While
                            If PersonInfoList.Count > 0 Then
                                ' All pages, the machine number, lst and the total go to
                                ' SavePersonInfo_AI together.
                                SavePersonInfo_AI(PersonInfoList, nMachineNumber, lst, device_info_total)
                            End If

                        End If
                    Catch ex As Exception
                        ' An exception shows its message, counts the device as failed, and moves
                        ' on to the next device.
                        MessageBox.Show(ex.Message)

                        lstnotconnected.Add(vpszIPAddress.ToString)
                        Continue For
                    Finally


                    End Try


                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "TrueFace" Then


                    Dim objHCNetSDK As New AscDemo.CHCNetSDK.NET_DVR_DEVICEINFO_V40
                    Dim IpAddress As String = vpszIPAddress
                    ' TrueFace logs in through NETClient with the name and password from
                    ' My.Settings. The port comes from the commkey column and stays 37777 if that
                    ' value does not convert.
                    Dim Login As String = My.Settings.TrueFaceUserName
                    Dim Pass As String = My.Settings.TrueFacePassword
                    Dim loginUserId As Integer = -1
                    Dim errstr As String = ""

                    Dim DeviceInfo As New NET_DEVICEINFO_Ex
                    Dim CommPortNo As UInt32 = 37777

                    Dim EmployeeID As String = ""
                    Try
                        CommPortNo = Convert.ToUInt32(GridView1.GetRowCellValue(rowHandle, GridView1.Columns("commkey")))
                    Catch ex As Exception

                    End Try

                    m_LoginID = NETClient.LoginWithHighLevelSecurity(IpAddress.Trim, CommPortNo, Login.Trim, Pass.Trim, EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, DeviceInfo)

                    ' m_LoginID is a form field, and IntPtr.Zero means the login failed. The
                    ' device is then skipped with a message but not added to lstnotconnected.
                    If IntPtr.Zero = m_LoginID Then
                        XtraMessageBox.Show(ulf, "<size=10>Unable To Connect Device</size>", "Failed")

                        Continue For


                    End If

                    Dim inParam As NET_IN_USERINFO_START_FIND
                    inParam = New NET_IN_USERINFO_START_FIND
                    Dim outParam As NET_OUT_USERINFO_START_FIND
                    outParam = New NET_OUT_USERINFO_START_FIND
                    ' The dwSize fields carry each structure's marshalled size. The start call
                    ' asks for up to 50 results per capture.
                    inParam.dwSize = Convert.ToUInt32(Marshal.SizeOf(GetType(NET_IN_USERINFO_START_FIND)))
                    outParam.dwSize = Convert.ToUInt32(Marshal.SizeOf(GetType(NET_OUT_USERINFO_START_FIND)))
                    outParam.nTotalCount = 0
                    outParam.nCapNum = 50
                    m_FindUserID = NETClient.StartFindUserInfo(m_LoginID, inParam, outParam, m_WaitTime)

                    ' A zero find handle logs out and clears m_LoginID before the next device.
                    If IntPtr.Zero = m_FindUserID Then
                        NETClient.Logout(m_LoginID)
                        m_LoginID = IntPtr.Zero
                        Continue For
                    End If
                    userInfoList.Clear()
                    If ToggleDownloadAll.IsOn = False Then


                        EmployeeID = TextSelectUser.Text.Trim
                    Else
                        EmployeeID = ""

                    End If
                    Dim inCondParam As NET_IN_USERINFO_DO_FIND
                    inCondParam = New NET_IN_USERINFO_DO_FIND
                    Dim outCondParam As NET_OUT_USERINFO_DO_FIND
                    outCondParam = New NET_OUT_USERINFO_DO_FIND
                    inCondParam.dwSize = Convert.ToUInt32(Marshal.SizeOf(GetType(NET_IN_USERINFO_DO_FIND)))
                    ' QueryNum sets both the number of records requested per call and how many
                    ' structures the output buffer holds.
                    inCondParam.nCount = QueryNum
                    outCondParam.dwSize = Convert.ToUInt32(Marshal.SizeOf(GetType(NET_OUT_USERINFO_DO_FIND)))
                    outCondParam.nMaxNum = QueryNum
                    Dim outCondParamArray(outCondParam.nMaxNum - 1) As NET_ACCESS_USER_INFO

                    Dim pBuf As IntPtr = IntPtr.Zero
                    ' One unmanaged block holds QueryNum records back to back, initialised from
                    ' the managed array. pstuInfo points the SDK at that block.
                    pBuf = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) * outCondParam.nMaxNum)
                    For loopCount As Integer = 0 To outCondParam.nMaxNum - 1
                        Dim ptr As IntPtr = CType(pBuf + loopCount * Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)), IntPtr)

                        If outCondParamArray(loopCount).[GetType]() Is GetType(NET_ACCESS_USER_INFO) Then
                            Marshal.StructureToPtr(outCondParamArray(loopCount), ptr, True)
                        Else
                            Dim i As Integer = 0
                            While i < Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO))
                                Marshal.WriteByte(ptr, i, 0)
                                i = i + 1
                            End While
                        End If
                    Next

                    outCondParam.pstuInfo = pBuf

                    Dim icount As Integer = 0
                    While True

                        ' nStartNo advances by the number of records returned. With QueryNum 10
                        ' and 23 users, the calls start at 0, 10 and 20.
                        inCondParam.nStartNo = icount
                        Dim bFind As Boolean = NETClient.DoFindUserInfo(m_FindUserID, inCondParam, outCondParam, m_WaitTime)

                        If Not bFind Then
                            Exit While
                        End If

                        If outCondParam.nRetNum > 0 Then
                            icount = icount + outCondParam.nRetNum

                            For i As Integer = 0 To outCondParam.nRetNum - 1

                                ' Record i is read at offset i times the structure size inside
                                ' pstuInfo.
                                Dim myuserInfo As NET_ACCESS_USER_INFO = CType(Marshal.PtrToStructure(IntPtr.Add(outCondParam.pstuInfo, Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) * i), GetType(NET_ACCESS_USER_INFO)), NET_ACCESS_USER_INFO)
                                ' With the create toggle on, every listed user is added to lst,
                                ' including in single-user mode before the match.
                                If ToggleCreateEmp.IsOn = True Then
                                    lst.Add(myuserInfo.szUserID.Trim & ";" & myuserInfo.szName)
                                End If
                                If ToggleDownloadAll.IsOn = False Then


                                    ' In single-user mode only the trimmed szUserID equal to the
                                    ' typed id is saved. GoTo 1 then leaves both loops and goes to
                                    ' cleanup.
                                    If myuserInfo.szUserID.Trim = EmployeeID Then
                                        SaveTrueFaceData(myuserInfo.szUserID, myuserInfo.szName, nMachineNumber, myuserInfo.szPsw, myuserInfo.emAuthority)
                                        GoTo 1
                                    End If
                                Else
                                    SaveTrueFaceData(myuserInfo.szUserID, myuserInfo.szName, nMachineNumber, myuserInfo.szPsw, myuserInfo.emAuthority)
                                End If

                            Next
                        End If
                    End While


1:
                    ' Cleanup stops the find, frees the record buffer, logs out and resets
                    ' m_LoginID. Both the normal end and the match jump arrive here.
                    NETClient.StopFindUserInfo(m_FindUserID)
                    Marshal.FreeHGlobal(pBuf)
                    NETClient.Logout(m_LoginID)
                    m_LoginID = IntPtr.Zero

                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "HKSeries" Then

                    XtraMasterTest.LabelControlStatus.Text = "Connecting " & vpszIPAddress & "..."
                    Application.DoEvents()

                    Dim m_info As New AscDemo.CHCNetSDK.NET_DVR_DEVICEINFO_V40
                    Dim ipaddress As String = vpszIPAddress
                    Dim login As String = Trim(GridView1.GetRowCellValue(rowHandle, ("HLogin")).ToString.Trim)
                    Dim pass As String = Trim(GridView1.GetRowCellValue(rowHandle, ("HPassword")).ToString.Trim)
                    Dim errorcode As String = ""
                    ' HikvisionLogin fills lUserID and errorcode. A failed login is skipped with
                    ' or without a message and is not added to lstnotconnected.
                    Dim bTestOK As Boolean = cmn.HikvisionLogin(ipaddress, login, pass, m_info, lUserID, errorcode)
                    If bTestOK = False Then
                        If errorcode <> "" Then
                            XtraMessageBox.Show(ulf, "<size=10>" & errorcode & "</size>", "Failed")
                            XtraMasterTest.LabelControlStatus.Text = ""
                            Application.DoEvents()
                            Continue For

                        Else
                            Continue For
                        End If
                    Else
                        ' A successful login that still returns error text logs out and skips the
                        ' device.
                        If errorcode <> "" Then
                            XtraMessageBox.Show(ulf, "<size=10>" & errorcode & "</size>", "Failed")
                            XtraMasterTest.LabelControlStatus.Text = ""
                            Application.DoEvents()
                            bTestOK = cmn.HikvisionLogOut(lUserID)
                            Continue For
                        Else

                            Downloading = True 'Don't show DIN on % Changed event because that event is also used to download users from device.
                            m_lUserID = lUserID
                            ' A search handle left open from earlier is stopped first and reset to
                            ' -1 only if the stop succeeds.
                            If -1 <> m_lUserInfoSearchHandle Then
                                If AscDemo.CHCNetSDK.NET_DVR_StopRemoteConfig(m_lUserInfoSearchHandle) Then
                                    m_lUserInfoSearchHandle = -1
                                End If
                            End If
                            Dim struUserInfoSearchCond As String
                            ' The ISAPI request line is passed as an ANSI buffer with its length.
                            ' A negative handle frees that buffer, logs out and skips the device.
                            struUserInfoSearchCond = "POST /ISAPI/AccessControl/UserInfo/Search?format=json"
                            Dim pBuf As IntPtr = Marshal.StringToHGlobalAnsi(struUserInfoSearchCond)
                            m_lSetUserCfgHandle = AscDemo.CHCNetSDK.NET_DVR_StartRemoteConfig(lUserID, AscDemo.CHCNetSDK.NET_DVR_JSON_CONFIG, pBuf, struUserInfoSearchCond.Length, Nothing, IntPtr.Zero)
                            If m_lSetUserCfgHandle < 0 Then
                                Marshal.FreeHGlobal(pBuf)
                                bTestOK = cmn.HikvisionLogOut(lUserID)
                                Continue For
                            End If

                            lst1.Clear()
                            Dim bCountinue As Boolean = True
                            Dim numt As Integer = 0
                            ' Searching runs in pages of 10, and searchResultPosition advances by
                            ' 10 per successful page, so the positions are 0, 10, 20 and so on. A
                            ' page with fewer than 10 matches ends the search.
                            While bCountinue
                                Dim employeeno As New AscDemo.CUserInfoSearchCondCfg()
                                employeeno.UserInfoSearchCond = New AscDemo.CUserInfoSearchCond()
                                Dim EmployeeID As String = ""
                                ' Download-all leaves EmployeeID empty for a paged search.
                                ' Single-user mode asks for that one employee number at position
                                ' 0.
                                If ToggleDownloadAll.IsOn = True Then
                                Else
                                    If TextSelectUser.Text.Trim <> "" Then
                                        EmployeeID = TextSelectUser.Text.Trim
                                    End If

                                End If

                                Dim strs As String

                                If EmployeeID.Length = 0 Then
                                    employeeno.UserInfoSearchCond.searchID = "1"
                                    employeeno.UserInfoSearchCond.searchResultPosition = numt
                                    employeeno.UserInfoSearchCond.maxResults = 10

                                Else
                                    employeeno.UserInfoSearchCond.searchID = "1"
                                    employeeno.UserInfoSearchCond.searchResultPosition = 0
                                    employeeno.UserInfoSearchCond.maxResults = 10
                                    employeeno.UserInfoSearchCond.EmployeeNoList = New List(Of AscDemo.CEmployeeNoList)()
                                    Dim userid As New AscDemo.CEmployeeNoList()
                                    userid.employeeNo = EmployeeID
                                    employeeno.UserInfoSearchCond.EmployeeNoList.Add(userid)
                                End If
                                strs = JsonConvert.SerializeObject(employeeno)

                                ' Each page allocates its request buffer and a zeroed 10 KB reply
                                ' buffer, and both are freed after the inner loop.
                                Dim outbuff As IntPtr = Marshal.StringToHGlobalAnsi(strs)

                                Dim input = Marshal.AllocHGlobal(1024 * 10)
                                For i As Integer = 0 To (1024 * 10) - 1
                                    Marshal.WriteByte(input, i, &H0)
                                Next
                                Dim STATUS As Integer = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS
                                Dim dwState As UInteger = 0

                                While True
                                    ' The inner loop polls the remote config call. NEEDWAIT sleeps
                                    ' 10 ms and retries, SUCCESS parses the reply and exits, and
                                    ' FINISH, EXCEPTION or any other status ends the search.
                                    ' FAILED falls through and retries.
                                    STATUS = AscDemo.CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lSetUserCfgHandle, outbuff, CUInt(strs.Length), input, 1024 * 10, dwState)
                                    Dim xmlStr As String = Marshal.PtrToStringAnsi(input)

                                    If STATUS = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_NEEDWAIT Then
                                        System.Threading.Thread.Sleep(10)
                                    ElseIf STATUS = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED Then

                                    ElseIf STATUS = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS Then

                                        Dim m_CGet As New AscDemo.CUserInfoSearchCfg()
                                        m_CGet = JsonConvert.DeserializeObject(Of AscDemo.CUserInfoSearchCfg)(xmlStr)
                                        ' A reply without UserInfoSearch is read as a response
                                        ' status instead. statusCode 1 keeps searching, and any
                                        ' other code stops the search.
                                        If m_CGet.UserInfoSearch Is Nothing Then

                                            Dim respo As New AscDemo.CResponseStatus()
                                            respo = JsonConvert.DeserializeObject(Of AscDemo.CResponseStatus)(xmlStr)
                                            If respo.statusCode = 1 Then

                                            Else
                                                bCountinue = False
                                            End If
                                        Else
                                            ' Zero total matches ends the search. Otherwise each
                                            ' match adds "employeeNo;name" to lst, skipping
                                            ' indexing errors, and the page object is kept in
                                            ' lst1.
                                            If m_CGet.UserInfoSearch.totalMatches = 0 Then
                                                bCountinue = False
                                                Exit While
                                            Else
                                                If m_CGet.UserInfoSearch.numOfMatches < 10 Then
                                                    bCountinue = False
                                                End If
                                                For i As Integer = 0 To m_CGet.UserInfoSearch.numOfMatches - 1
                                                    Try
                                                        lst.Add(m_CGet.UserInfoSearch.UserInfo(i).employeeNo & ";" & m_CGet.UserInfoSearch.UserInfo(i).name)

                                                    Catch
                                                    End Try
                                                Next


                                                lst1.Add(m_CGet)
                                                numt = numt + 10

                                            End If

                                        End If
                                        Exit While
                                    ElseIf STATUS = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_FINISH Then
                                        bCountinue = False
                                        Exit While
                                    ElseIf STATUS = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION Then
                                        bCountinue = False
                                        Exit While
                                    Else

                                        bCountinue = False
                                        Exit While
                                    End If

                                End While
                                Marshal.FreeHGlobal(outbuff)
                                Marshal.FreeHGlobal(input)
                            End While
                            ' After paging, the config handle is stopped and reset, the request
                            ' buffer is freed, every collected page goes to saveHikvision, and the
                            ' session logs out.
                            AscDemo.CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetUserCfgHandle)
                            m_lSetUserCfgHandle = -1
                            Marshal.FreeHGlobal(pBuf)
                            Dim userinfo1() As AscDemo.CUserInfoSearchCfg = lst1.ToArray()
                            saveHikvision(userinfo1, nMachineNumber)
                            bTestOK = cmn.HikvisionLogOut(lUserID)


                        End If

                    End If

                Else
                    ' An unmatched DeviceType writes -1 into ar(0), whatever the current index.
                    ' That device is not reported as failed.
                    ar(0) = -1
                End If
            Else

            End If


        Next

        ' Distinct removes only identical strings, so the same id read with different name text
        ' still reaches CreateEmployee twice. loadEmp then refreshes the employee data.
        If ToggleCreateEmp.IsOn = True Then
            Dim arr = lst.Distinct.ToArray
            Common.CreateEmployee(arr, "Device")
            Common.loadEmp()
        End If
        For Each ctl As Control In Me.Controls
            ctl.Enabled = True
        Next
        ' The labels are cleared after the controls are re-enabled, and DoEvents paints the change
        ' before the grid reloads.
        XtraMasterTest.LabelControlCount.Text = ""
        XtraMasterTest.LabelControlStatus.Text = ""

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        LoadFPGrid()
        ' Failed locations are joined with commas and the leading comma is trimmed, so failures at
        ' A and B give "A,B failed to download data". A device can appear more than once.
        Dim arrFailed As String() = lstnotconnected.ToArray
        Dim str1 As String = ""
        If arrFailed.Length > 0 Then
            For ab As Integer = 0 To arrFailed.Length - 1
                str1 = str1 + "," + arrFailed(ab)
            Next
            str1 = str1.TrimStart(",")
            XtraMessageBox.Show(ulf, "<size=10>" & str1 & " failed to download data</size>", "Failed")
        Else
            XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "Success")
        End If

    End Sub

    ''' <summary>
    ''' Both paths are resolved to full paths, and the root gets a trailing separator so a sibling
    ''' such as "EmpImagesX" cannot match. Names such as "..\x_10.jpg" that escape the folder return
    ''' False, and the face is skipped.
    ''' </summary>
    Private Shared Function IsPathInsideFolder(baseDir As String, fileName As String) As Boolean
        Dim root As String = Path.GetFullPath(baseDir)
        If Not root.EndsWith(Path.DirectorySeparatorChar.ToString()) Then root &= Path.DirectorySeparatorChar
        ' If fileName is rooted, Path.Combine returns it unchanged, so a rooted name outside the
        ' folder fails the prefix test.
        Dim full As String = Path.GetFullPath(Path.Combine(root, fileName))
        ' The comparison ignores case, matching how Windows treats paths.
        Return full.StartsWith(root, StringComparison.OrdinalIgnoreCase)
    End Function

End Class
