' Lets the operator pick attendance devices in a grid and pulls the enrolled user list from each
' one into the application's employee records. The click handler walks the selected rows and
' branches on the DeviceType cell to the matching SDK, COM control, HTTP call or socket protocol.
' Every branch appends "id;name" strings to one shared list, and any failure jumps to the contMe
' label so the next device is still tried. After the loop the list is de-duplicated, handed to
' Common.CreateEmployee, and the form closes. The nested classes and card callbacks hold JSON
' shapes and CHCNetSDK state used alongside this work.
Imports System.Management
Imports Microsoft.VisualBasic.PowerPacks
Imports AxFP_CLOCKLib
Imports System.Threading
Imports System
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Security
Imports System.Drawing.Imaging
Imports System.Collections.Generic
Imports System.Reflection
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Net
Imports System.Net.Http
Imports libzkfpcsharp
Imports Bio_SDK
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Web.HttpUtility
Imports dralaVia.AscDemo
Public Class XtraEmployeeCopyFromDevice
    ''''''' Copy USER FROM Device '''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Inherits DevExpress.XtraEditors.XtraForm
    Dim serialNo As String = ""

    ''' <summary>
    ''' Paging block of the Ultra800 newFindRecords reply. The download loop compares index with
    ''' size - 1 to decide whether another page must be requested.
    ''' </summary>
    Public Class pageInfo
        Public index As Integer
        Public length As Integer
        Public size As Integer
        Public total As Integer
    End Class
    ''' <summary>
    ''' One record from the Ultra800 reply. Only personId is read by this form. The string fields
    ''' given "" keep that value when the JSON has no matching key.
    ''' </summary>
    Public Class records
        Public aliveType As Integer
        Public id As String
        Public idcardNum As String
        Public identifyType As Integer
        Public isImgDeleted As Integer
        Public isPass As Boolean
        Public model As Integer
        Public name As String
        Public passTimeType As Integer
        Public path As String
        Public permissionTimeType As Integer
        Public personId As String
        Public recModeType As Integer
        Public recType As Integer
        Public standard As String = ""
        Public state As Integer
        Public tempUnit As String = ""
        Public temperature As String = ""
        Public temperatureState As String
        Public time As String
        Public type As Integer
    End Class
    ''' <summary>
    ''' The records array starts empty, so a reply with no "records" key gives a loop of zero
    ''' passes.
    ''' </summary>
    Public Class data
        Public pageInfo As pageInfo
        Public records() As records = New records() {}
    End Class
    ''' <summary>
    ''' Top-level shape that JsonConvert fills from the Ultra800 reply. Only success, data.records
    ''' and data.pageInfo are read here, and success gates whether any records are taken.
    ''' </summary>
    Public Class AttlogUltra800
        Public code As String
        Public data As data
        Public msg As String
        Public result As Integer
        Public success As Boolean
    End Class
#Region "HIKVISION"
    ' **************************************************************** HIKVISION - FACE RECORD   ******************
    Public Delegate Sub invokeDelegate()

    ''' <summary>
    ''' Handle fields use -1 to mean "no handle open"; the HKSeries branch and SendNextCard test
    ''' against -1 before using a handle.
    ''' </summary>
    Dim m_lUserInfoSearchHandle As Integer = -1
    Dim g_fUserInfoSearchCallback As CHCNetSDK.RemoteConfigCallback = Nothing
    Dim m_JsonUserInfoSearch As CUserInfoSearch

    ''' <summary>
    ''' Both counters are reset to 0 at the start of each HKSeries device.
    ''' </summary>
    Public m_iSearchPosition As Integer = 0
    Public m_iUserCount As Integer = 0
    Public m_lUserInfoRecordHandle As Integer = -1
    ''' <summary>
    ''' Receives the login id that HikvisionLogin returns for the current HKSeries device, so it
    ''' always refers to the most recently contacted device.
    ''' </summary>
    Public m_lUserID As Integer = -1
    Public m_lUserInfoDeleteHandle As Integer = -1
    Public m_iUserInfoRecordIndex As Integer = 0

    Public m_bSearchAll As Boolean = True
    Public m_bDeleteAll As Boolean = True
    Public m_iUserInfoSettingHandle As Integer = -1
    Dim lUserID As Integer = -1

#End Region
#Region "TF01"
    Dim paycodelist As New List(Of String)()
    Dim paycodeArray As Object
#End Region
#Region "HIKVISION S2"
    Private m_lGetFingerPrintCfgHandle As Integer = -1

    Private HCardNos As List(Of String) = Nothing

    Dim iMaxCardNum As Integer = 1000

    Private m_struFingerPrintOne As New CHCNetSDK.NET_DVR_FINGER_PRINT_CFG_V50
    Private m_struDelFingerPrint As New CHCNetSDK.NET_DVR_FINGER_PRINT_INFO_CTRL_BYCARD_V50
    ''' <summary>
    ''' Upper bound iMaxCardNum - 1 gives each array exactly 1000 slots, indexed 0 to 999;
    ''' SendNextCard and AddToCardList index into m_struCardInfo.
    ''' </summary>
    Private m_struRecordCardCfg(iMaxCardNum - 1) As CHCNetSDK.NET_DVR_FINGER_PRINT_CFG_V50
    Private m_struCardInfo(iMaxCardNum - 1) As CHCNetSDK.NET_DVR_CARD_CFG_V50

    Dim g_fSetFingerPrintCallback As CHCNetSDK.RemoteConfigCallback = Nothing
    Dim g_fGetFingerPrintCallback As CHCNetSDK.RemoteConfigCallback = Nothing
    Dim g_fDelFingerPrintCallback As CHCNetSDK.RemoteConfigCallback = Nothing
    Dim g_fSetGatewayCardCallback As CHCNetSDK.RemoteConfigCallback = Nothing

    Dim m_lSetCardCfgHandle As Integer = -1

    ''' <summary>
    ''' m_dwSendIndex and m_dwCardNum together drive SendNextCard: the index is advanced before each
    ''' send and compared with the card count to detect the end.
    ''' </summary>
    Dim m_bSendOne As Boolean = False
    Dim m_struSelSendCardCfg As CHCNetSDK.NET_DVR_CARD_CFG_V50
    Dim m_struNowSendCard As CHCNetSDK.NET_DVR_CARD_CFG_V50
    Dim m_BSendSel As Boolean = False
    Dim m_dwCardNum As UInteger = 0
    Dim m_dwSendIndex As UInteger = 0

    Private m_lSetFingerPrintCfgHandle As Integer = -1
    Private m_iSendIndex As Integer = -1
#End Region
#Region "ML"
    ''' <summary>
    ''' Set to True when an HKSeries download starts.
    ''' </summary>
    Dim Downloading As Boolean = False
    Dim m_LoginID As IntPtr = IntPtr.Zero
    Dim m_FindUserID As IntPtr = IntPtr.Zero
    ''' <summary>
    ''' Cleared for each TrueFace device, then filled with the full user structs read from the
    ''' device, in the order returned.
    ''' </summary>
    Dim userInfoList As New List(Of NET_ACCESS_USER_INFO)()
    ''' <summary>
    ''' Page size for TrueFace queries; it sets both nCount and nMaxNum and the number of struct
    ''' slots allocated in unmanaged memory.
    ''' </summary>
    Dim QueryNum As Integer = 10
#End Region
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDb.OleDbCommand
    ''' <summary>
    ''' Handles for the HKSeries remote-config session; the JSON search is opened on
    ''' m_lSetUserCfgHandle, while m_lGetUserCfgHandle is checked and stopped before and after.
    ''' </summary>
    Public m_lGetUserCfgHandle As Integer = -1
    Public m_lSetUserCfgHandle As Integer = -1

    ''' <summary>
    ''' Builds the form, sets the grid font and the skin, and enables HTML text in message boxes so
    ''' the &lt;size&gt; tags used in every message are rendered.
    ''' </summary>
    Sub New()
        InitializeComponent()
        Common.SetGridFont(GridView1, New Font("Tahoma", 10))

        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
#Region "HIKVISION S2"
        ' Init prepares the finger-print struct, and ReDim with upper bound 9 gives
        ' byFingerPrintID ten elements, indexes 0 to 9.
        m_struFingerPrintOne.Init()
        ReDim m_struDelFingerPrint.struByCard.byFingerPrintID(9)
#End Region
    End Sub

    ''' <summary>
    ''' Binds the grid to all non-admin machines from Common and clears the selection, so the import
    ''' button finds no rows until the user picks devices.
    ''' </summary>
    Private Sub XtraEmployeeCopyFromDevice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GridControl1.DataSource = Common.MachineNonAdminAll
        GridView1.ClearSelection()
    End Sub
    ''' <summary>
    ''' Converts a non-negative number to a binary digit string by prepending each remainder.
    ''' Example D = 6: 6 Mod 2 = 0 gives "0", D = 3; 3 Mod 2 = 1 gives "10", D = 1; 1 Mod 2 = 1
    ''' gives "110", D = 0. It returns "110". Zero or a negative value returns "".
    ''' </summary>
    Function D2B(ByVal D As Long) As String
        ' D is a denary number
        Dim B = ""
        While D > 0
            B = CStr(D Mod 2) & B
            D = D \ 2
        End While
        Return B
    End Function

    ''' <summary>
    ''' Reads the user list from every selected device and turns it into employees. Each device type
    ''' has its own connect, read and disconnect sequence; they all feed uids and all skip to contMe
    ''' on failure.
    ''' </summary>
    Private Sub btnUploadFinger_Click(sender As Object, e As EventArgs) Handles btnUploadFinger.Click
        If GridView1.GetSelectedRows.Count = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        ' Declared outside the loop because the ZK branch passes it by reference to
        ' SSR_GetAllUserInfo, which overwrites it with each enroll number.
        Dim sdwEnrollNumber As String = ""
        Dim c As New Common
        Dim iFal As Integer = 0
        Dim Fekete As Boolean = False
        Dim rowHandles() As Integer = GridView1.GetSelectedRows
        Dim cmk As New Common
        Dim found As New List(Of String)
        '''''''''''''''''start splash''''''''''''''''
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        ' Shared across all devices; each entry is "id;name". The same user from several devices
        ' is collapsed later only when both parts of the text match.
        Dim uids As New List(Of String)
        For Each RowHandle In rowHandles
            ' LOCATION holds the IP or host, ID_NO the machine number, A_R the link type ("S", "T"
            ' or "USB", depending on the branch) and Purpose is read but not used below.
            Dim lct = GridView1.GetRowCellValue(RowHandle, GridView1.Columns("LOCATION"))
            Dim IDn = GridView1.GetRowCellValue(RowHandle, GridView1.Columns("ID_NO"))
            Dim dvc = GridView1.GetRowCellValue(RowHandle, GridView1.Columns("DeviceType"))
            Dim ar = GridView1.GetRowCellValue(RowHandle, GridView1.Columns("A_R"))
            Dim Purpose = GridView1.GetRowCellValue(RowHandle, GridView1.Columns("Purpose"))
            ' DoEvents after each status change lets the label repaint, because the whole download
            ' runs on the UI thread.
            XtraMasterTest.LabelControlStatus.Text = "Connecting " & lct & "..."
            System.Windows.Forms.Application.DoEvents()
            Common.LogPost("Import from Device; Device Id: " & IDn)
            ' Device types are matched as exact trimmed strings, so any change to the text stored
            ' in DeviceType must be mirrored here.
            If dvc.ToString.Trim = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then  ' ''''''' BIOSERIES'''''''''''''''
                Dim IDnum As Integer = IDn.ToString
                Dim IP1 As String = lct.ToString
                Dim Port1 As Integer = 5005
                Dim framedelay1 As Integer = 0
                Dim Timeout1 As Long = 5000
                Dim ProtocolType1 As Long = 0
                Dim Channel1 As Long = 1261
                Dim ConnectMode As Long
                ' A_R = "S" connects over USB; any other value uses TCP on port 5005 with a 5000
                ' ms timeout.
                If ar = "S" Then
                    ConnectMode = FK_ConnectUSB(IDnum, Channel1)
                Else
                    ConnectMode = FK_ConnectNet(IDnum, IP1, Port1, Timeout1, ProtocolType1, framedelay1, Channel1)
                End If
                ' A positive ConnectMode is the connection handle; zero or negative means the
                ' connect failed and the device is skipped.
                If ConnectMode > 0 Then
                Else
                    GoTo contMe
                End If
                Dim ret As Integer
                ' The device is disabled with 0 while the user list is read and re-enabled with 1
                ' at the end; the error paths below also restore or disconnect before skipping.
                ret = FK_EnableDevice(ConnectMode, 0)
                If ret <> 1 Then
                    FK_DisConnect(ConnectMode)
                    GoTo contMe
                End If
                ' ReadAllUserID loads the user table into the SDK, and the GetAllUserID calls
                ' below then step through it one entry at a time.
                ret = FK_ReadAllUserID(ConnectMode)
                If ret <> 1 Then
                    FK_EnableDevice(ConnectMode, 1)
                    GoTo contMe
                End If
                Dim idValue As String = ""
                Dim FingerNumber As Integer
                Dim AdminLevel As Integer
                Dim LimitCount As Integer
                ' Devices that report string ID support are read with the StringID calls; others
                ' give integer PINs.
                If FK_GetIsSupportStringID(ConnectMode) = 1 Then     ' string userid
                    While (1)
                        ret = FK_GetAllUserID_StringID(ConnectMode, idValue, FingerNumber, AdminLevel, LimitCount)
                        ' RUN_SUCCESS means an entry was returned and processing continues;
                        ' RUNERR_DATAARRAY_END is the normal end of the table; any other code
                        ' stops reading but still re-enables and disconnects.
                        If (ret = RUN_SUCCESS) Then
                        ElseIf (ret = RUNERR_DATAARRAY_END) Then
                            ret = RUN_SUCCESS
                            Exit While
                        Else
                            Exit While
                        End If

                        ' The 256-space buffer gives the SDK room to write the name; the name is
                        ' stored untrimmed, so trailing padding becomes part of the "id;name"
                        ' entry.
                        Dim name_str As String = New String(" "c, 256)

                        ret = FK_GetUserName_StringID(ConnectMode, idValue.Trim, name_str)

                        uids.Add(idValue & ";" & name_str)

                    End While
                Else
                    Dim dwPIN111 As Integer
                    While (1)
                        ret = FK_GetAllUserID(ConnectMode, dwPIN111, FingerNumber, AdminLevel, LimitCount)
                        If (ret = RUN_SUCCESS) Then
                        ElseIf (ret = RUNERR_DATAARRAY_END) Then
                            ret = RUN_SUCCESS
                            Exit While
                        Else
                            Exit While
                        End If
                        Dim name_str As String = New String(" "c, 256)
                        ret = FK_GetUserName(ConnectMode, dwPIN111, name_str)

                        uids.Add(dwPIN111 & ";" & name_str)

                    End While
                End If
                FK_EnableDevice(ConnectMode, 1)
                FK_DisConnect(ConnectMode)
            ElseIf dvc.ToString.Trim = "ZK(TFT)" Or dvc.ToString.Trim = "Bio-1Pro/ATF305Pro/ATF686Pro" Then
                Dim sName As String
                Dim sPassword As String
                Dim iPrivilege As Integer
                Dim bEnabled As Boolean
                Dim iMachineNumber As Integer
                Dim IDnum As Integer
                Dim idwErrorCode As Integer

                ' The commkey column is passed as the communication password before connecting on
                ' TCP port 4370.
                IDnum = Convert.ToInt32(GridView1.GetRowCellValue(RowHandle, GridView1.Columns("commkey")))
                Dim objCZKEM = New CommonZK
                Dim bIsConnected = False
                Dim axCZKEM1 = New zkemkeeper.CZKEM
                axCZKEM1.SetCommPassword(IDnum)
                bIsConnected = axCZKEM1.Connect_Net(lct, 4370)
                If bIsConnected = True Then
                    iMachineNumber = 1 'In fact,when you are using the tcp/ip communication,this parameter will be ignored,that is any integer will all right.Here we use 1.
                    axCZKEM1.RegEvent(iMachineNumber, 65535)
                    ' The device is locked with EnableDevice False during the read and unlocked
                    ' again once SSR_GetAllUserInfo has walked the list.
                    axCZKEM1.EnableDevice(iMachineNumber, False)
                    Dim sn As String = ""
                    Dim bSnGet = axCZKEM1.GetSerialNumber(iMachineNumber, sn)
                    ' The device serial number must appear inside the licence's DeviceSerialNo
                    ' text; the check is a substring test, not an exact match.
                    If Not license.DeviceSerialNo.Contains(sn.Trim) Then
                        ' The wait form is closed so the error box can be shown, the device is
                        ' unlocked and disconnected, and the wait form is opened again before
                        ' moving to the next row.
                        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                        axCZKEM1.EnableDevice(iMachineNumber, True)
                        axCZKEM1.Disconnect()
                        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " & sn & "</size>", "<size=9>Error</size>")
                        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                        GoTo contMe
                    End If
                    XtraMasterTest.LabelControlStatus.Text = "Downloading from " & lct & "..."
                    System.Windows.Forms.Application.DoEvents()
                    Dim idx As Integer = 0
                    ' SSR_GetAllUserInfo returns True for each user and False once the list is
                    ' exhausted, filling the by-reference enroll number and name each time.
                    While (axCZKEM1.SSR_GetAllUserInfo(iMachineNumber, sdwEnrollNumber, sName, sPassword, iPrivilege, bEnabled))
                        uids.Add(sdwEnrollNumber & ";" & sName)
                        idx += 1
                    End While
                    axCZKEM1.EnableDevice(iMachineNumber, True)
                    If Fekete Then
                        axCZKEM1.ClearGLog(iMachineNumber)
                    End If
                Else
                    ' A failed connect records the location in found and skips the device without
                    ' disconnecting, since no connection exists.
                    axCZKEM1.GetLastError(idwErrorCode)
                    found.Add(lct.ToString)
                    GoTo contMe
                End If
                axCZKEM1.Disconnect()
            ElseIf GridView1.GetRowCellValue(RowHandle, "DeviceType") = "Bio1Eco" Then
                Dim IDnum As Integer

                Dim IP1 As String = lct
                XtraMasterTest.LabelControlStatus.Text = "Connecting " & IP1 & "..."
                System.Windows.Forms.Application.DoEvents()
                IDnum = Convert.ToInt32(GridView1.GetRowCellValue(RowHandle, GridView1.Columns("commkey")))
                Dim btio1Eco As Boolean = False
                ' The byte arrays are allocated at their fixed sizes before CmdGetSystemInfo is
                ' called so the call has buffers to write into.
                Dim stDevinfo As New HSeriesSampleCSharp.SySystemInfo() With {
                   .cSerialNum = New Byte(20 - 1) {},
                   .cManuName = New Byte(24 - 1) {},
                   .cDevName = New Byte(24 - 1) {},
                   .cAlgVer = New Byte(16 - 1) {},
                   .cFirmwareVer = New Byte(24 - 1) {}
                }
                ' Starts non-zero so that, if CmdGetSystemInfo throws, the firmware check is
                ' skipped.
                Dim iertVal As Integer = 66
                Try
                    iertVal = HSeriesSampleCSharp.SyFunctions.CmdGetSystemInfo(stDevinfo)
                Catch ex As Exception
                End Try
                If iertVal = 0 Then
                    Dim firmver As String = System.Text.Encoding.[Default].GetString(stDevinfo.cFirmwareVer)
                    ' btio1Eco becomes True only when the firmware text contains "MK8001/8002".
                    If (firmver.Contains("MK8001/8002")) Then
                        btio1Eco = True
                    Else
                        btio1Eco = False
                    End If
                End If
                ' Starts non-zero so that only a successful open, which sets it to 0, leads to the
                ' user read. An A_R value other than "T" or "S" leaves it at 5 and the device is
                ' skipped.
                Dim isOpened As Integer = 5
                ' ID_NO is taken as the device serial number passed to the open calls; a
                ' non-numeric value throws here.
                Dim serNum As UInteger = Convert.ToUInt32(IDn)
                Dim serNum1 As UInteger = serNum
                If ar = "T" Then
                    Dim openKey As UInteger = 0
                    Dim hexms As String = IDnum
                    ' A commkey of "0" is replaced by "FFFFFFFF" before it is parsed as
                    ' hexadecimal into openKey.
                    If hexms = "0" Then
                        hexms = "FFFFFFFF"
                    End If
                    Try
                        openKey = UInteger.Parse(hexms, System.Globalization.NumberStyles.HexNumber)
                    Catch ex As Exception
                        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Incorrect Comm Key</size>", "Failed")
                        ' 19 marks an unparseable key; it stops the address from being filled in
                        ' below.
                        isOpened = 19
                    End Try
                    Dim stNetCfg As HSeriesSampleCSharp.SyNetCfg
                    If isOpened <> 19 Then
                        stNetCfg.mIsTCP = 1
                        stNetCfg.mPortNo = 8000
                        stNetCfg.mIPAddr = New Byte(4 - 1) {}
                        ' Each dot-separated segment becomes one address byte; a segment such as
                        ' "300" or "abc" fails Convert.ToByte and is stored as 255, and the loop
                        ' stops after four bytes.
                        Dim ipsegs() As String = IP1.Split("."c)
                        Dim i As Byte = 0
                        For Each s As String In ipsegs
                            Try
                                stNetCfg.mIPAddr(i) = Convert.ToByte(s.Trim)
                            Catch ex As Exception
                                stNetCfg.mIPAddr(i) = 255
                            End Try
                            i += CByte(1)
                            If (i > 3) Then Exit For
                        Next
                    End If
                    ' The config struct is copied into unmanaged memory for CmdOpenDevice; the
                    ' Finally frees it even if the open call throws. fDeleteOld is False because
                    ' the block is freshly allocated.
                    Dim tpntr As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(Of HSeriesSampleCSharp.SyNetCfg)(stNetCfg))
                    Try
                        Marshal.StructureToPtr(Of HSeriesSampleCSharp.SyNetCfg)(stNetCfg, tpntr, False)
                        isOpened = HSeriesSampleCSharp.SyFunctions.CmdOpenDevice(2, tpntr, serNum, openKey, Convert.ToByte(1))
                    Finally
                        Marshal.FreeHGlobal(tpntr)
                    End Try
                ElseIf ar = "S" Then
                    Dim deviceName = "Finger Module USB Device"
                    Dim openKey As UInteger
                    openKey = UInteger.Parse("FFFFFFFF", System.Globalization.NumberStyles.HexNumber)
                    isOpened = HSeriesSampleCSharp.SyFunctions.CmdOpenDeviceByUsb(deviceName, serNum, openKey, Convert.ToByte(1))
                End If
                If isOpened = 0 Then
                    ' After a successful open, the connection is tested and CmdGetCount reports
                    ' how many users are stored; users are read only when the count is positive
                    ' and that call returned 0.
                    isOpened = HSeriesSampleCSharp.SyFunctions.CmdTestConn2Device()
                    Dim iCount As UShort = 0
                    isOpened = HSeriesSampleCSharp.SyFunctions.CmdGetCount(iCount)
                    If iCount > 0 And isOpened = 0 Then
                        If Common.servername = "Access" Then
                            If Common.con1.State <> ConnectionState.Open Then
                                Common.con1.Open()
                            End If
                        Else
                            If Common.con.State <> ConnectionState.Open Then
                                Common.con.Open()
                            End If
                        End If

                        ' The array is sized to iCount and zeroed, then CmdGetAllValidUserID fills
                        ' it with user ids.
                        Dim userIDlist() As UShort = New UShort(iCount - 1) {}
                        Array.Clear(userIDlist, 0, userIDlist.Length)
                        isOpened = HSeriesSampleCSharp.SyFunctions.CmdGetAllValidUserID(userIDlist, iCount)
                        Dim userArry As New HSeriesSampleCSharp.SyUserInfoExt()
                        ' Each id is added, including a 0, and the loop stops after the first 0,
                        ' so zero slots after it are not added.
                        For Each item As UShort In userIDlist
                            uids.Add(CUInt(item).ToString & ";" & userArry.sUserInfo.name)
                            If item = 0 Then Exit For
                        Next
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
                    ' The device is unlocked and the port closed whenever the open succeeded,
                    ' whether or not users were read.
                    HSeriesSampleCSharp.SyFunctions.CmdUnLockDevice()
                    HSeriesSampleCSharp.SyFunctions.CloseCom()
                Else
                    GoTo contMe
                End If
            ElseIf GridView1.GetRowCellValue(RowHandle, "DeviceType") = "EF45" Then
                Dim IP1 As String = lct
                XtraMasterTest.LabelControlStatus.Text = "Connecting " & IP1 & "..."
                System.Windows.Forms.Application.DoEvents()
                Dim objClient As AlraTo.UMXClient.Client = Nothing
                Dim bIsConnected As Boolean = False
                Try
                    ' initClientEF45 builds the client for the address. Any exception while
                    ' connecting or listing lands in the Catch, which records the address and
                    ' skips the device.
                    objClient = cmk.initClientEF45(IP1)
                    bIsConnected = objClient.StealConnect(True, True, False, -1)
                    If bIsConnected = True Then
                        Dim lstUsers As List(Of AlraTo.UMXClient.Entities.UserInfo) = objClient.GetAllUserInfo()
                        ' Each subject lookup has its own Try, so a user whose subject cannot be
                        ' read is left out while the rest are still added.
                        For Each curUser In lstUsers
                            Try
                                Dim aSubject As AlraTo.UMXClient.Entities.Subject = objClient.GetSubject(curUser.UUID)
                                uids.Add(curUser.UUID & ";" & aSubject.LastName)
                            Catch ex As Exception
                            End Try

                        Next

                        objClient.Disconnect()
                    Else
                        found.Add(IP1.ToString)
                        GoTo contMe
                    End If
                Catch ex As Exception
                    found.Add(IP1.ToString)
                    GoTo contMe
                End Try
            ElseIf dvc.ToString.Trim = "F9" Then  ' ''''''' F9'''''''''''''''
                Dim IDnum As Integer = IDn.ToString
                Dim IP1 As String = lct.ToString
                Dim Port1 As Integer = 5005
                Dim framedelay1 As Integer = 0
                Dim Timeout1 As Long = 5000
                Dim ProtocolType1 As Long = 0
                Dim Channel1 As Long = 7881
                Dim ConnectMode As Long
                ' Follows the same sequence as the first branch but through mdlPublic_f9 and with
                ' channel 7881.
                Dim mdlv4 As New mdlPublic_f9
                If ar = "S" Then
                    ConnectMode = mdlPublic_f9.FK_ConnectUSB(IDnum, Channel1)
                Else
                    ConnectMode = mdlPublic_f9.FK_ConnectNet(IDnum, IP1, Port1, Timeout1, ProtocolType1, framedelay1, Channel1)
                End If
                If ConnectMode > 0 Then

                Else
                    GoTo contMe
                End If
                Dim ret As Integer
                ret = mdlPublic_f9.FK_EnableDevice(ConnectMode, 0)
                If ret <> 1 Then
                    FK_DisConnect(ConnectMode)
                    GoTo contMe
                End If
                ret = mdlPublic_f9.FK_ReadAllUserID(ConnectMode)
                If ret <> 1 Then
                    mdlPublic_f9.FK_EnableDevice(ConnectMode, 1)
                    GoTo contMe
                End If
                Dim idValue As String = ""
                Dim FingerNumber As Integer
                Dim AdminLevel As Integer
                Dim LimitCount As Integer
                If mdlPublic_f9.FK_GetIsSupportStringID(ConnectMode) = 1 Then     ' string userid
                    While (1)
                        ret = mdlPublic_f9.FK_GetAllUserID_StringID(ConnectMode, idValue, FingerNumber, AdminLevel, LimitCount)
                        If (ret = RUN_SUCCESS) Then
                        ElseIf (ret = RUNERR_DATAARRAY_END) Then
                            ret = RUN_SUCCESS
                            Exit While
                        Else
                            Exit While
                        End If

                        Dim name_str As String = New String(" "c, 256)

                        ret = mdlPublic_f9.FK_GetUserName_StringID(ConnectMode, idValue.Trim, name_str)

                        uids.Add(idValue & ";" & name_str)

                    End While
                Else
                    Dim dwPIN111 As Integer
                    While (1)
                        ret = mdlPublic_f9.FK_GetAllUserID(ConnectMode, dwPIN111, FingerNumber, AdminLevel, LimitCount)
                        If (ret = RUN_SUCCESS) Then
                        ElseIf (ret = RUNERR_DATAARRAY_END) Then
                            ret = RUN_SUCCESS
                            Exit While
                        Else
                            Exit While
                        End If
                        Dim name_str As String = New String(" "c, 256)
                        ret = mdlPublic_f9.FK_GetUserName(ConnectMode, dwPIN111, name_str)
                        uids.Add(dwPIN111 & ";" & name_str)
                    End While
                End If
                mdlPublic_f9.FK_EnableDevice(ConnectMode, 1)
                mdlPublic_f9.FK_DisConnect(ConnectMode)
            ElseIf dvc.ToString.Trim = "ATF686n" Then
                Dim IDnum As Integer = IDn.ToString
                Dim IP1 As String = lct.ToString
                Dim Port1 As Integer = 5005
                Dim framedelay1 As Integer = 0
                Dim Timeout1 As Long = 5000
                Dim ProtocolType1 As Long = 0
                Dim Channel1 As Long = 7881
                Dim ConnectMode As Long
                Dim mdlv4 As New mdlFunction_Atf686n
                ' USB uses ST_ConnectUSB with the machine number and channel; the network path
                ' passes only the IP to ConnectNet.
                If ar = "S" Then
                    ConnectMode = mdlFunction_Atf686n.ST_ConnectUSB(IDnum, Channel1)
                Else
                    ConnectMode = mdlv4.ConnectNet(IP1)
                End If
                If ConnectMode > 0 Then

                Else
                    GoTo contMe
                End If
                Dim ret As Integer
                ret = mdlFunction_Atf686n.ST_EnableDevice(ConnectMode, 0)
                If ret <> 1 Then
                    mdlFunction_Atf686n.ST_DisConnect(ConnectMode)
                    GoTo contMe
                End If
                ret = mdlFunction_Atf686n.ST_ReadAllUserID(ConnectMode)
                If ret <> 1 Then
                    mdlFunction_Atf686n.ST_EnableDevice(ConnectMode, 1)
                    GoTo contMe
                End If
                Dim idValue As String = ""
                Dim FingerNumber As Integer
                Dim AdminLevel As Integer
                Dim LimitCount As Integer

                ' Only the string-ID read path exists here, so a device that does not report
                ' string-ID support contributes no users.
                If mdlFunction_Atf686n.ST_GetIsSupportStringID(ConnectMode) = 1 Then     ' string userid
                    While (1)
                        ret = mdlFunction_Atf686n.ST_GetAllUserID_SID(ConnectMode, idValue, FingerNumber, AdminLevel, LimitCount)
                        If (ret = RUN_SUCCESS) Then
                        ElseIf (ret = RUNERR_DATAARRAY_END) Then
                            ret = RUN_SUCCESS
                            Exit While
                        Else
                            Exit While
                        End If
                        Try
                            ' Keeps the id text up to its first space. If there is no space,
                            ' IndexOf returns -1, Substring throws, and the Catch leaves idValue
                            ' as it was.
                            idValue = idValue.Substring(0, idValue.IndexOf(" ")).Trim
                        Catch ex As Exception
                        End Try
                        Dim name_str As String = ""
                        ' The buffer is sized to the USER_NAME_STRING_ID struct so
                        ' ST_GetOnlyUserName_SID can fill it, then it is converted back to the
                        ' struct and its UserName is read as UTF-16.
                        Dim userNameStringID_buff(Marshal.SizeOf(GetType(USER_NAME_STRING_ID)) - 1) As Byte
                        ret = mdlFunction_Atf686n.ST_GetOnlyUserName_SID(ConnectMode, idValue.Trim, userNameStringID_buff)
                        Dim userNameStringID_clz = mdlPublic.ConvertByteArrayToStructure(userNameStringID_buff, GetType(USER_NAME_STRING_ID))
                        If userNameStringID_clz Is Nothing Then
                            ' Return leaves the whole handler at once, so later devices,
                            ' CreateEmployee and the splash close do not run for this click.
                            Return
                        End If
                        Dim userNameStringID As USER_NAME_STRING_ID = DirectCast(userNameStringID_clz, USER_NAME_STRING_ID)
                        name_str = mdlPublic.ByteArrayUtf16ToString(userNameStringID.UserName)
                        uids.Add(idValue & ";" & name_str.Trim)
                    End While
                End If
                mdlFunction_Atf686n.ST_EnableDevice(ConnectMode, 1)
                mdlFunction_Atf686n.ST_DisConnect(ConnectMode)
            ElseIf dvc.ToString.Trim = "TF-01" Then
                Dim IDnum As Integer = IDn.ToString
                Dim IP1 As String = lct.ToString
                Dim Port1 As Integer = 5005
                Dim framedelay1 As Integer = 0
                Dim Timeout1 As Long = 5000
                Dim ProtocolType1 As Long = 0
                Dim Channel1 As Long = 7881
                Dim mdlv4 As New mdlPublic_f9
                Dim ret As Boolean = False
                ' OpenCommPort sits on the left of AndAlso, so it is called even when SetIPAddress
                ' failed; ret is True only when both returned True.
                ret = AxFP_CLOCK1.SetIPAddress(IP1, Port1, framedelay1)
                ret = AxFP_CLOCK1.OpenCommPort(IDnum) AndAlso ret
                If Not ret Then
                    GoTo contMe
                End If
                ' The device is disabled with 0 during the read; the failure paths close the port
                ' before skipping.
                ret = AxFP_CLOCK1.EnableDevice(IDnum, 0)
                If Not ret Then
                    AxFP_CLOCK1.CloseCommPort()
                    GoTo contMe
                End If
                ' ReadAllUserIDLongID loads the user table, and GetAllUserIDLongID then returns
                ' one id per call until it returns False.
                ret = AxFP_CLOCK1.ReadAllUserIDLongID(IDnum)
                If Not ret Then
                    AxFP_CLOCK1.CloseCommPort()
                    GoTo contMe
                End If
                Dim idwEnrollNumber As Integer = 0
                Dim sSpare As Integer = 0
                Dim iPrivilege As Integer = 0
                Dim iTimeSet As Integer = 0
                Dim iIsOnlyRFCard As Integer = 0
                Dim enableFlag As Boolean = True
                Dim Yst As String = ""
                While enableFlag
                    Dim bin As String = ""
                    ' The by-reference VARIANT arguments of the COM control are passed through
                    ' VariantWrapper objects so the control can write the id and name back.
                    Dim VarCheckSum As Object = New VariantWrapper(bin)
                    enableFlag = AxFP_CLOCK1.GetAllUserIDLongID(IDnum, VarCheckSum, iPrivilege, iTimeSet, iIsOnlyRFCard)
                    Dim vbin As Object = New VariantWrapper(VarCheckSum)
                    Dim sName As String = ""
                    Dim idain As Object = New VariantWrapper(sName)
                    Dim Pass As String = ""
                    Dim vPass As Object = New VariantWrapper(Pass)
                    Dim emPri As Integer = 0
                    Dim iFace As Integer = 0
                    Dim tz1 As Integer = 0
                    Dim tz2 As Integer = 0
                    Dim tz3 As Integer = 0
                    Dim tz4 As Integer = 0
                    Dim tz5 As Integer = 0
                    Dim tz6 As Integer = 0
                    Dim tz7 As Integer = 0
                    Dim tz8 As Integer = 0
                    Dim tz9 As Integer = 0
                    Dim tz10 As Integer = 0
                    Dim tz11 As Integer = 0
                    Dim tz12 As Integer = 0
                    ' GetUserInfoLongID receives the id wrapper from the previous call and writes
                    ' the user's name into idain, along with privilege, password, face flag and
                    ' twelve values that are not used here.
                    ret = AxFP_CLOCK1.GetUserInfoLongID(IDnum, vbin, idain, emPri, vPass, iFace, tz1,
                      tz2, tz3, tz4, tz5, tz6, tz7, tz8, tz9, tz10, tz11, tz12)

                    XtraMasterTest.LabelControlStatus.Text = "Data Downloaded From Device UserID: " & vbin & " User Name:" & idain
                    System.Windows.Forms.Application.DoEvents()
                    Common.TraceServiceText("Data Downloaded From Device UserID: " & vbin & " User Name:" & idain)
                    ' The wrappers are turned into text with ToString and trimmed, so this branch
                    ' stores names without padding.
                    uids.Add(vbin.ToString.Trim & ";" & idain.ToString.Trim)
                End While
                ' EnableDevice is called with -1 before closing the port.
                AxFP_CLOCK1.EnableDevice(IDnum, -1)
                AxFP_CLOCK1.CloseCommPort()
            ElseIf dvc.ToString.Trim = "Ultra800" Then
                ' The licence check runs only when a licence key is set; the MAC_ADDRESS cell must
                ' then appear inside DeviceSerialNo.
                If license.LicenseKey <> "" Then
                    If Not license.DeviceSerialNo.Contains(GridView1.GetRowCellValue(RowHandle, GridView1.Columns("MAC_ADDRESS")).ToString.Trim) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " & GridView1.GetRowCellValue(RowHandle, GridView1.Columns("MAC_ADDRESS")).ToString.Trim & "</size>", "Failed")
                        GoTo contMe
                    End If
                End If
                ' The commkey column is sent as the pass query parameter of the HTTP API on port
                ' 8090.
                Dim pass As String = GridView1.GetRowCellValue(RowHandle, GridView1.Columns("commkey")).ToString.Trim
                Dim paycodelist As New List(Of String)()
                Dim indx As Integer = 0
                While 1
                    ' Requests page indx of up to 100 records with personId=-1, startTime and
                    ' endTime 0 and order=1; indx starts at 0 and grows by one per page.
                    Dim url As String = "http://" & lct.ToString & ":8090/newFindRecords?pass=" & pass & "&personId=-1&startTime=0&endTime=0&index=" & indx.ToString & "&length=100&order=1"
                    'Create web client object
                    Dim client As New WebClient()

                    Dim Dwnurl As String = String.Format(url)
                    ' DownloadData blocks until the reply arrives; a network or HTTP error throws
                    ' out of this call, and nothing in this branch catches it.
                    Dim data As Byte() = client.DownloadData(Dwnurl)
                    Dim stream As New MemoryStream(data)
                    Dim strJSON As String = Encoding.UTF8.GetString(data)
                    Dim getdata As New XtraEmployeeCopyFromDevice.AttlogUltra800()
                    getdata = JsonConvert.DeserializeObject(Of XtraEmployeeCopyFromDevice.AttlogUltra800)(strJSON)
                    If getdata.success = True Then
                        For j As Integer = 0 To getdata.data.records.Count - 1
                            ' Records with an empty personId or the value "STRANGERBABY" are
                            ' skipped; the rest are added with an empty name.
                            If getdata.data.records(j).personId <> "" And getdata.data.records(j).personId <> "STRANGERBABY" Then
                                paycodelist.Add(getdata.data.records(j).personId)
                                uids.Add(getdata.data.records(j).personId & ";" & "")
                            End If
                        Next
                    End If
                    ' Stops once the reply's page index reaches size - 1. Example: with size 3,
                    ' pages 0 and 1 increase indx, and the reply with index 2 ends the loop.
                    If getdata.data.pageInfo.index >= getdata.data.pageInfo.size - 1 Then
                        Exit While
                    Else
                        indx += 1
                    End If
                End While
                Dim paycodeArr = paycodelist.Distinct.ToArray()
            ElseIf dvc.ToString.Trim = "HKSeries" Then
                ''' hikvision
                m_iUserCount = 0
                ' Search state is reset so each HKSeries device starts counting from zero.
                m_iSearchPosition = 0

                Dim struDeviceInfoV40 As New CHCNetSDK.NET_DVR_DEVICEINFO_V40
                Dim strip As String = lct
                Dim strUsername As String = Trim(GridView1.GetRowCellValue(RowHandle, "HLogin").ToString.Trim)
                Dim strPassword As String = Trim(GridView1.GetRowCellValue(RowHandle, "HPassword").ToString.Trim)
                Dim errormsg As String = ""
                ' HikvisionLogin fills lUserID, the device info and errormsg. On failure a message
                ' is shown only when errormsg is not empty; either way the device is skipped.
                Dim bret = cmk.HikvisionLogin(strip, strUsername, strPassword, struDeviceInfoV40, lUserID, errormsg)
                If bret = False Then
                    If errormsg <> "" Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & errormsg & "</size>", "Failed")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        System.Windows.Forms.Application.DoEvents()
                        GoTo contMe
                    Else
                        GoTo contMe
                    End If
                Else
                    ' A login that succeeds but still returns an error message is shown to the
                    ' user, logged out and skipped.
                    If errormsg <> "" Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & errormsg & "</size>", "Failed")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        System.Windows.Forms.Application.DoEvents()
                        bret = cmk.HikvisionLogOut(lUserID)
                        GoTo contMe
                    End If
                End If

                Downloading = True
                m_lUserID = lUserID
                ' Any earlier session on m_lGetUserCfgHandle is stopped first; the handle goes
                ' back to -1 only when the stop succeeds.
                If m_lGetUserCfgHandle <> -1 Then
                    If (CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetUserCfgHandle) = True) Then
                        m_lGetUserCfgHandle = -1
                    End If
                End If
                ' The ISAPI search request line is copied into unmanaged ANSI memory for
                ' StartRemoteConfig; it is freed either on the failure path or after the paging
                ' loop.
                Dim strUserInfoSearchURL As String = "POST /ISAPI/AccessControl/UserInfo/Search?format=json"
                Dim ptrUserInfoSearchURL As IntPtr = Marshal.StringToHGlobalAnsi(strUserInfoSearchURL)
                ' A negative handle means the JSON session could not be opened; the SDK error is
                ' shown, memory freed and the device logged out.
                m_lSetUserCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(lUserID, CHCNetSDK.NET_DVR_JSON_CONFIG, ptrUserInfoSearchURL, strUserInfoSearchURL.Length, Nothing, IntPtr.Zero)
                If (m_lSetUserCfgHandle < 0) Then
                    MessageBox.Show("NET_DVR_StartRemoteConfig fail [url:" & strUserInfoSearchURL & "] error:" & CHCNetSDK.NET_DVR_GetLastError())
                    Marshal.FreeHGlobal(ptrUserInfoSearchURL)
                    bret = cmk.HikvisionLogOut(lUserID)
                    GoTo contMe
                Else
                    ' Outer loop: one search request per page. pos is the searchResultPosition
                    ' sent with each request and go stays True while more pages are expected.
                    Dim go As Boolean = True
                    Dim pos As Integer = 0
                    While go
                        Dim CCtons As New CUserInfoSearchCondCfg
                        CCtons.UserInfoSearchCond = New CUserInfoSearchCond
                        ' searchID stays "1" for every page of the same search while
                        ' searchResultPosition moves forward by the page size of 10.
                        CCtons.UserInfoSearchCond.searchID = "1"
                        CCtons.UserInfoSearchCond.searchResultPosition = pos
                        CCtons.UserInfoSearchCond.maxResults = 10
                        Dim StrJSON = JsonConvert.SerializeObject(CCtons)
                        Dim struUserInfoSearchCondJSON As IntPtr = Marshal.StringToHGlobalAnsi(StrJSON)
                        ' The 10 KB reply buffer is zeroed so PtrToStringAnsi stops at the end of
                        ' the JSON text the SDK writes.
                        Dim lpOutBuffer As IntPtr = Marshal.AllocHGlobal(10 * 1024)
                        For dwIndex As Integer = 0 To 1024 * 10 - 1
                            Marshal.WriteByte(lpOutBuffer, dwIndex, 0)
                        Next
                        Dim dwState As Integer = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS
                        Dim dwJSONSize As UInteger = 0
                        While (True)
                            dwState = CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lSetUserCfgHandle, struUserInfoSearchCondJSON, CUInt(StrJSON.Length), lpOutBuffer, 1024 * 10, dwJSONSize)
                            Dim strSourceData1 As String = Marshal.PtrToStringAnsi(lpOutBuffer)
                            ' NEEDWAIT sends the same request again after 10 ms; only SUCCESS,
                            ' FINISH, EXCEPTION or an unknown state leave this inner loop.
                            If (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_NEEDWAIT) Then
                                Thread.Sleep(10)
                                Continue While
                            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED) Then
                            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS) Then
                                Dim JsonUserInfoSearch As New CUserInfoSearchCfg
                                JsonUserInfoSearch = JsonConvert.DeserializeObject(Of CUserInfoSearchCfg)(strSourceData1)
                                ' A reply without UserInfoSearch is read as a status object;
                                ' statusCode 1 keeps paging, any other code ends the search.
                                If (JsonUserInfoSearch.UserInfoSearch Is Nothing) Then
                                    Dim struStatus As New CResponseStatus
                                    struStatus = JsonConvert.DeserializeObject(Of CResponseStatus)(strSourceData1)
                                    If (struStatus.statusCode = 1) Then
                                    Else
                                        go = False
                                    End If
                                Else
                                    ' Paging ends on zero total matches or on a page with fewer
                                    ' than 10 matches. Example, 23 users: pos 0 returns 10, pos 10
                                    ' returns 10, pos 20 returns 3 and ends the search.
                                    If (JsonUserInfoSearch.UserInfoSearch.totalMatches = 0) Then
                                        go = False
                                        Exit While
                                    End If
                                    If (JsonUserInfoSearch.UserInfoSearch.numOfMatches < 10) Then
                                        go = False
                                    End If
                                    For index As Integer = 0 To JsonUserInfoSearch.UserInfoSearch.numOfMatches - 1
                                        uids.Add(JsonUserInfoSearch.UserInfoSearch.UserInfo(index).employeeNo & ";" & JsonUserInfoSearch.UserInfoSearch.UserInfo(index).name)
                                    Next
                                    pos += 10
                                End If
                                Exit While
                            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_FINISH) Then
                                go = False
                                Exit While
                            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION) Then
                                go = False
                                Exit While
                            Else
                                go = False
                                Exit While
                            End If
                        End While
                        ' Both unmanaged buffers are allocated per page and freed here before the
                        ' next page is built.
                        Marshal.FreeHGlobal(struUserInfoSearchCondJSON)
                        Marshal.FreeHGlobal(lpOutBuffer)
                    End While
                    If m_lGetUserCfgHandle <> -1 Then
                        If (CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetUserCfgHandle) = True) Then
                            m_lSetUserCfgHandle = -1
                        End If
                    End If
                    Marshal.FreeHGlobal(ptrUserInfoSearchURL)
                    cmk.HikvisionLogOut(lUserID)
                End If
            ElseIf dvc.ToString.Trim = "VF" Then  ' ''''''' VF Series'''''''''''''''
                Dim IDnum As Integer = IDn.ToString
                Dim IP1 As String = lct.ToString
                Dim Channel1 As Long
                Dim ConnectMode As Long
                Dim mdlVF As New mdlFunction_VF

                ' This branch tests A_R for "USB" rather than "S"; Channel1 is never assigned, so
                ' the USB call receives 0.
                If ar = "USB" Then
                    ConnectMode = mdlFunction_VF.FK_ConnectUSB(IDnum, Channel1)
                Else
                    ConnectMode = mdlVF.ConnectNetVF(IP1)
                End If
                If ConnectMode > 0 Then

                Else
                    GoTo contMe
                End If

                Dim ret As Integer
                ret = mdlFunction_VF.FK_EnableDevice(ConnectMode, 0)
                If ret <> 1 Then
                    mdlFunction_VF.FK_DisConnect(ConnectMode)
                    GoTo contMe
                End If
                ret = mdlFunction_VF.FK_ReadAllUserID(ConnectMode)
                If ret <> 1 Then
                    mdlFunction_VF.FK_EnableDevice(ConnectMode, 1)
                    GoTo contMe
                End If
                Dim dwPIN111 As Integer
                Dim FingerNumber As Integer
                Dim AdminLevel As Integer
                Dim LimitCount As Integer
                Dim EnrollNumber As String = ""

                ' VF devices are read only through integer PINs; the end-of-table and error codes
                ' are handled the same way as in the first branch.
                While (1)
                    ret = mdlFunction_VF.FK_GetAllUserID(ConnectMode, dwPIN111, FingerNumber, AdminLevel, LimitCount)
                    If ret = RUN_SUCCESS Then
                    ElseIf ret = RUNERR_DATAARRAY_END Then
                        ret = RUN_SUCCESS
                        Exit While
                    Else
                        Exit While
                    End If

                    Dim name_str As String = New String(" "c, 256)
                    ret = mdlFunction_VF.FK_GetUserName(ConnectMode, dwPIN111, name_str)
                    uids.Add(dwPIN111 & ";" & name_str)
                End While
                mdlFunction_VF.FK_EnableDevice(ConnectMode, 1)
                mdlFunction_VF.FK_DisConnect(ConnectMode)
            ElseIf dvc.ToString.Trim = "AI Series" Then
                Dim strCmd As String = ""
                Dim IDnum As Integer = IDn.ToString
                Dim IP1 As String = lct.ToString
                Dim pass As String = GridView1.GetRowCellValue(RowHandle, GridView1.Columns("commkey"))
                Dim AISCLIENT As New SocKetClient_AISeries
                Dim ret As Integer = 0

                XtraMasterTest.LabelControlStatus.Text = "Reading all data from " & IP1 & "..."
                System.Windows.Forms.Application.DoEvents()
                ' Sends a GetUserIdList command as JSON wrapped in _DeviceCmd; the argument 0 is
                ' passed to GetUserIdListCmd as given.
                strCmd = "GetUserIdList"
                Dim getCmd = New GetUserIdListCmd(0)
                Dim cmd As _DeviceCmd(Of GetUserIdListCmd) = New _DeviceCmd(Of GetUserIdListCmd)(strCmd, getCmd)
                Dim otext As System.Text.StringBuilder = New System.Text.StringBuilder(JsonConvert.SerializeObject(cmd))
                ' The command goes to port "5005" with the commkey column as the password.
                AISCLIENT.SendData(otext, IP1, "5005", pass)
                ' Recive returns 0 on success and writes the reply into the same StringBuilder,
                ' which is then parsed as a user list.
                If AISCLIENT.Recive(otext, "Y") = 0 Then
                    Dim obj As _ResultInfo(Of UserListInfo(Of UserIdName)) = JsonConvert.DeserializeObject(Of _ResultInfo(Of UserListInfo(Of UserIdName)))(otext.ToString)
                    ' Reads usersCount entries from result_data.users, taking each userId and
                    ' name.
                    For i = 0 To obj.result_data.usersCount - 1
                        uids.Add(obj.result_data.users(i).userId & ";" & obj.result_data.users(i).name)
                    Next
                End If
            ElseIf dvc.ToString.Trim = "TrueFace" Then
                Dim Iplan As String = lct
                ' Login name and password come from application settings; for this type the
                ' commkey column holds the port number.
                Dim ausnm As String = My.Settings.TrueFaceUserName
                Dim auspwd As String = My.Settings.TrueFacePassword
                Dim PortNumber As UInteger = Convert.ToUInt32(Trim(GridView1.GetRowCellValue(RowHandle, "commkey").ToString.Trim))
                Dim stDeviceInfo As NET_DEVICEINFO_Ex = New NET_DEVICEINFO_Ex()
                ' A zero login handle means the login failed and the device is skipped.
                m_LoginID = NETClient.LoginWithHighLevelSecurity(Iplan, PortNumber, ausnm.Trim, auspwd.Trim, EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, stDeviceInfo)

                If IntPtr.Zero = m_LoginID Then
                    GoTo contMe
                End If
                Dim stuStartFindParamIn As New NET_IN_USERINFO_START_FIND
                ' Each in/out struct carries its own marshaled size in dwSize before it is passed
                ' to the SDK.
                stuStartFindParamIn.dwSize = Marshal.SizeOf(GetType(NET_IN_USERINFO_START_FIND))
                Dim stuStartFindParamOut As New NET_OUT_USERINFO_START_FIND
                stuStartFindParamOut.dwSize = Marshal.SizeOf(GetType(NET_OUT_USERINFO_START_FIND))
                stuStartFindParamOut.nTotalCount = 0
                stuStartFindParamOut.nCapNum = 50
                ' StartFindUserInfo returns a find handle; zero shows the SDK error and logs out
                ' before skipping.
                m_FindUserID = NETClient.StartFindUserInfo(m_LoginID, stuStartFindParamIn, stuStartFindParamOut, 5000)
                If IntPtr.Zero = m_FindUserID Then
                    MessageBox.Show(NETClient.GetLastError())
                    NETClient.Logout(m_LoginID)
                    GoTo contMe
                End If
                userInfoList.Clear()
                Dim stuDoFindParamIn As New NET_IN_USERINFO_DO_FIND
                stuDoFindParamIn.dwSize = Marshal.SizeOf(GetType(NET_IN_USERINFO_DO_FIND))
                stuDoFindParamIn.nCount = QueryNum
                Dim stuDoFindParamOut As New NET_OUT_USERINFO_DO_FIND
                stuDoFindParamOut.dwSize = Marshal.SizeOf(GetType(NET_OUT_USERINFO_DO_FIND))
                stuDoFindParamOut.nMaxNum = Me.QueryNum
                ' call SDK interface to find
                Dim stuUserInfos(stuDoFindParamOut.nMaxNum - 1) As NET_ACCESS_USER_INFO
                Dim ptr As IntPtr = IntPtr.Zero
                ' One unmanaged block holds nMaxNum consecutive NET_ACCESS_USER_INFO slots; slot i
                ' starts at i times the struct size.
                ptr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) * stuDoFindParamOut.nMaxNum)
                For i As Integer = 0 To stuDoFindParamOut.nMaxNum - 1
                    Dim ptr2 As IntPtr = ptr + i * Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO))
                    ' Each slot is written with an empty struct so the block starts initialised
                    ' before the SDK writes users into it.
                    If stuUserInfos(i).GetType() Is GetType(NET_ACCESS_USER_INFO) Then
                        Marshal.StructureToPtr(Of NET_ACCESS_USER_INFO)(stuUserInfos(i), ptr2, True)
                    Else
                        For j As Integer = 0 To Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) - 1
                            Marshal.WriteByte(ptr2, j, 0)
                        Next
                    End If
                Next
                stuDoFindParamOut.pstuInfo = ptr
                Dim nIndex As Integer = 0
                ' nStartNo advances by the number of users returned. The loop ends when
                ' DoFindUserInfo returns False or no users.
                While True
                    stuDoFindParamIn.nStartNo = nIndex
                    Dim bRet As Boolean = NETClient.DoFindUserInfo(m_FindUserID, stuDoFindParamIn, stuDoFindParamOut, 5000)
                    If Not bRet Then
                        Exit While
                    End If

                    If stuDoFindParamOut.nRetNum > 0 Then
                        nIndex += stuDoFindParamOut.nRetNum
                        For i As Integer = 0 To stuDoFindParamOut.nRetNum - 1
                            ' Reads user i back from its slot offset in pstuInfo; with QueryNum 10
                            ' at most ten users are read per call.
                            Dim userInfo As NET_ACCESS_USER_INFO = CType(Marshal.PtrToStructure(IntPtr.Add(stuDoFindParamOut.pstuInfo, Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) * i), GetType(NET_ACCESS_USER_INFO)), NET_ACCESS_USER_INFO)
                            userInfoList.Add(userInfo)
                            uids.Add(userInfo.szUserID & ";" & userInfo.szName)
                        Next
                    Else
                        Exit While
                    End If
                End While
                ' The find session is stopped before the buffer it wrote into is freed, and logout
                ' comes last.
                NETClient.StopFindUserInfo(m_FindUserID)
                Marshal.FreeHGlobal(ptr)
                NETClient.Logout(m_LoginID)
            ElseIf dvc.ToString.Trim = "Bio-2" Then
                Dim IDnum As Integer = IDn.ToString
                Dim IP1 As String = lct.ToString
                Dim Port1 As Integer = 5005
                Dim framedelay1 As Integer = 0
                Dim Timeout1 As Long = 5000
                Dim ProtocolType1 As Long = 0
                Dim Channel1 As Long = 7881
                Dim mdlv4 As New mdlPublic_f9
                Dim rets As Boolean = False
                Dim strError As String = ""
                ' ConnectTcpip uses the machine number, address, port 5005 and a frame delay of 0;
                ' a False result skips the device.
                If sbxpc.SBXPCDLL.ConnectTcpip(IDnum, IP1, Port1, framedelay1) Then
                Else
                    GoTo contMe
                End If
                Me.Cursor = Cursors.WaitCursor
                ' 0 disables the device for the read; &HFF re-enables it on every exit path before
                ' disconnecting.
                rets = sbxpc.SBXPCDLL.EnableDevice(IDnum, 0)
                If Not rets Then
                    sbxpc.SBXPCDLL.EnableDevice(IDnum, &HFF)
                    sbxpc.SBXPCDLL.Disconnect(IDnum)
                    Me.Cursor = Cursors.Default
                    GoTo contMe
                End If
                rets = sbxpc.SBXPCDLL.ReadAllUserID(IDnum)
                If Not rets Then
                    sbxpc.SBXPCDLL.EnableDevice(IDnum, &HFF)
                    sbxpc.SBXPCDLL.Disconnect(IDnum)
                    Me.Cursor = Cursors.Default
                    GoTo contMe
                End If
                Dim sTempEnrollNumber As Integer
                Dim sCardNumber As Integer
                Dim sDelFlag As Integer
                Dim sPrivilege As Integer
                Dim strTemp As String
                Dim getData As Boolean = False
                Dim cnt = 0
                While (1)
                    ' GetAllUserID returns True with one enroll number per call and False when the
                    ' table is exhausted or the call fails.
                    rets = sbxpc.SBXPCDLL.GetAllUserID(IDnum, sTempEnrollNumber, IDnum, sCardNumber, sPrivilege, sDelFlag)
                    If (Not rets) Then
                        Exit While
                    End If
                    getData = True
                    rets = sbxpc.SBXPCDLL.GetUserName1(IDnum, sTempEnrollNumber, strTemp)
                    If (rets = False) Then
                        ' When the name cannot be read, the enroll number is used as the name.
                        strTemp = sTempEnrollNumber
                    End If
                    uids.Add(sTempEnrollNumber & ";" & strTemp)
                    cnt += 1
                End While

                ' The machine number is re-read from the ID_NO cell with CInt for re-enabling and
                ' disconnecting.
                sbxpc.SBXPCDLL.EnableDevice(CInt(IDn), &HFF)
                sbxpc.SBXPCDLL.Disconnect(CInt(IDn))
                Me.Cursor = Cursors.Default
            ElseIf GridView1.GetRowCellValue(RowHandle, "DeviceType") = "IriGoPlus" Then
                Me.Cursor = Cursors.WaitCursor
                Try
                    ' Using disposes the session even when an exception is thrown; the login uses
                    ' fixed credentials on port 8080.
                    Using session As New DeviceSession(CStr(lct), 8080)
                        If session.Login("admin", "admin") Then
                            Dim users As New List(Of IRISModel.DeviceUserRecord)
                            Dim startIndex As Integer = 0
                            ' Pages of 50 are requested until a page is short. Example, 120 users:
                            ' 50, 50, then 20 ends the loop; with exactly 100 a third call returns
                            ' 0 and ends it.
                            Dim pageSize As Integer = 50 ' Adjust this value as needed
                            While True
                                Dim pageResults = session.Api.GetUserList(startIndex, pageSize)
                                users.AddRange(pageResults)
                                startIndex += pageSize
                                If pageResults.Count < pageSize Then
                                    Exit While
                                End If
                            End While
                            If users.Count > 0 Then
                                For i = 0 To users.Count - 1
                                    Dim nam As String = users(i).EmpName
                                    ' A blank employee name is replaced by the job number so every
                                    ' entry has a non-empty name part.
                                    If nam.Trim = "" Then
                                        nam = users(i).JobNo
                                    End If
                                    uids.Add(users(i).JobNo & ";" & nam)
                                Next
                            End If
                        End If
                    End Using
                Catch ex As Exception
                End Try
                Me.Cursor = Cursors.Default
            End If
' Every failure path in every branch jumps here, which moves straight on to the next selected row.
contMe:
        Next
        ' Distinct compares the whole "id;name" text, so the same id with different name padding
        ' from two devices stays as two entries.
        Dim result = uids.Distinct.ToArray()
        ' CreateEmployee receives every collected entry with "Device" as the source; it runs even
        ' when no device returned users.
        Common.CreateEmployee(result, "Device")
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        XtraMasterTest.LabelControlStatus.Text = ""
        System.Windows.Forms.Application.DoEvents()
        ' The form closes after the import, so each click handles one batch of devices.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Callback for a card-config remote session. Data items are copied and posted to the window in
    ''' pUserData as message 1003; the end or failure status is posted as 1002.
    ''' </summary>
    Private Sub ProcessGetGatewayCardCallback(dwType As UInteger, lpBuffer As IntPtr, dwBufLen As UInteger, pUserData As IntPtr)
        ' Without a target window there is nowhere to post results, so the callback returns at
        ' once.
        If pUserData = Nothing Then
            Return
        End If
        If (dwType = CHCNetSDK.NET_SDK_CALLBACK_TYPE_DATA) Then
            Dim StruCardInof As New CHCNetSDK.NET_DVR_CARD_CFG_V50()
            ' PtrToStructure copies the card record out of the SDK buffer, which is only valid
            ' during the callback.
            StruCardInof = DirectCast(Marshal.PtrToStructure(lpBuffer, GetType(CHCNetSDK.NET_DVR_CARD_CFG_V50)), CHCNetSDK.NET_DVR_CARD_CFG_V50)
            ' get the name of the key corresponding to the item
            Dim strKey As String = System.Text.Encoding.UTF8.GetString(StruCardInof.byCardNo)
            ' A second copy is placed in new unmanaged memory and its address posted as an Int32;
            ' this method does not free it, so the message handler must.
            Dim ptrStruCardInof As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(StruCardInof))
            Marshal.StructureToPtr(StruCardInof, ptrStruCardInof, True)
            CHCNetSDK.PostMessage(pUserData, 1003, ptrStruCardInof.ToInt32(), 0)
        Else
            If (dwType = CHCNetSDK.NET_SDK_CALLBACK_TYPE_STATUS) Then
                ' For status callbacks the first four bytes of lpBuffer hold the status code.
                Dim dwStatus As UInteger = CType(Marshal.ReadInt32(lpBuffer), UInteger)
                If (dwStatus = CHCNetSDK.NET_SDK_CALLBACK_STATUS_SUCCESS) Then
                    Dim m_listLog As New ListViewItem()
                    m_listLog.Text = "SUCC"
                    m_listLog.SubItems.Add("NET_DVR_GET_CARD_CFG_V50 Get finish")
                    ' Both the finish and failure statuses post 1002, so the receiver sees the
                    ' same message for either ending.
                    CHCNetSDK.PostMessage(pUserData, 1002, 0, 0)
                ElseIf (dwStatus = CHCNetSDK.NET_SDK_CALLBACK_STATUS_FAILED) Then
                    Dim dwErrorCode As UInteger = CType(Marshal.ReadInt32(lpBuffer + 1), UInteger)
                    Dim strCardNO As String = Marshal.PtrToStringAnsi(lpBuffer + 2)
                    Dim m_listLog As New ListViewItem()
                    m_listLog.Text = "FAIL"
                    m_listLog.SubItems.Add([String].Format("NET_DVR_GET_CARD_CFG_V50 Get Failed,ErrorCode:{0},CardNo:{1}", dwErrorCode, strCardNO))
                    CHCNetSDK.PostMessage(pUserData, 1002, 0, 0)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes struCardInfo into m_struCardInfo(0), because index is 0 when it reaches the
    ''' assignment; strCardNo is not read.
    ''' </summary>
    Private Sub AddToCardList(ByVal struCardInfo As CHCNetSDK.NET_DVR_CARD_CFG_V50, ByVal strCardNo As String)
        Dim index As Integer = 0
        If -1 = index Then
            index = 0
        End If
        m_struCardInfo(index) = struCardInfo
    End Sub
    ''' <summary>
    ''' Sends the next card from m_struCardInfo over m_lSetCardCfgHandle. It returns False when no
    ''' handle is open or a send fails, and True after a send or when all cards are done.
    ''' </summary>
    Private Function SendNextCard() As Boolean
        ' send n card(s)
        If -1 = m_lSetCardCfgHandle Then
            Return False
        End If

        ' check sending index
        m_dwSendIndex += 1
        ' The index is advanced before the check, so the card at index 0 must already have been
        ' sent. Example with 3 cards: calls send 1 and 2, and the next call reaches 3 and returns
        ' True without sending.
        If m_dwSendIndex >= m_dwCardNum Then
            Dim m_listLog As New ListViewItem()
            Dim str As String = Nothing
            m_listLog.Text = "SUCC"
            str = [String].Format("Send {0} card(s) over", m_dwCardNum)
            m_listLog.SubItems.Add(str)
            Return True
        End If

        m_struNowSendCard = m_struCardInfo(m_dwSendIndex)

        Dim dwSize As UInteger = CType(Marshal.SizeOf(m_struNowSendCard), UInteger)

        Dim ptrCard As IntPtr = Marshal.AllocHGlobal(CInt(dwSize))
        ' The card is copied into a fresh unmanaged block; fDeleteOld is False because the block
        ' holds nothing to release.
        Marshal.StructureToPtr(m_struNowSendCard, ptrCard, False)
        ' The block is freed on both the failure path and the success path, since
        ' NET_DVR_SendRemoteConfig is given only a pointer for the duration of the call.
        If Not CHCNetSDK.NET_DVR_SendRemoteConfig(m_lSetCardCfgHandle, CHCNetSDK.ENUM_ACS_SEND_DATA, ptrCard, dwSize) Then
            Marshal.FreeHGlobal(ptrCard)
            Dim m_listLog As New ListViewItem()
            Dim str As String = Nothing
            m_listLog.Text = "FAIL"
            ' The card number bytes are decoded as UTF-8 and trailing null characters removed for
            ' the failure text.
            str = [String].Format("Send Fail,CardNO:{0}", System.Text.Encoding.UTF8.GetString(m_struNowSendCard.byCardNo).TrimEnd(New Char() {ControlChars.NullChar}))
            m_listLog.SubItems.Add(str)
            Return False
        End If
        Marshal.FreeHGlobal(ptrCard)
        Return True
    End Function

    ''' <summary>
    ''' Closes the form without importing anything.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
