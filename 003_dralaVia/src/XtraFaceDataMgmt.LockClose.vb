' Closes the door lock on each access-control device selected in the grid, and reads face and card
' records from a CHCNetSDK device into the fptable table. The click handler checks the login
' password and asks for confirmation. It then logs into each selected row's device according to
' its DeviceType, sends a close command and logs out again. GetHFace and GetCard each open a
' remote-config session on the device in m_lUserID and send one JSON search; the results are
' written to fptable through OleDb or SqlClient, depending on Common.servername. GetHFace hands
' its response buffer to ProcessFaceData for that write. SendCardData pushes one card over the
' session already held in m_lSetCardCfgHandle, and every method clears its shared handle field
' when it is done.
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Text
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.Utils

Imports DevExpress.XtraEditors
Imports System.Runtime.InteropServices

Imports System.Collections.Generic
Imports System.Linq
Imports System.Web
Imports System.Windows.Forms

Imports dralaVia.AscDemo
Imports System.Xml
Imports NetSDKCS
Imports Newtonsoft.Json
Imports System.Threading

Partial Public Class XtraFaceDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm



    ''' <summary>
    ''' Runs on the UI thread. It validates the selection and the password, asks for confirmation,
    ''' then processes the selected rows one after another. A row whose login or command fails is
    ''' skipped with a message, and the loop goes on to the next row.
    ''' </summary>
    Private Sub btnLockClose_Click(sender As System.Object, e As System.EventArgs) Handles btnLockClose.Click

        Dim ds As New DataSet
        Dim ret As Boolean
        Dim SQL As String

        Dim lvi As ListViewItem
        Dim deviceId As Long
        Dim deviceType As Long

        Dim i As Integer
        Dim s As String
        Dim r As Integer
        deviceId = 0

        ' With no grid row selected nothing is sent and no controls are disabled, because the
        ' method exits before the Try block.
        If GridView1.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        If TextPassword.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please Enter Login Password</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        ElseIf TextPassword.Text <> Common.PASSWORD Then
            XtraMessageBox.Show(ulf, "<size=10>Login Password Incorrect</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        End If
        If XtraMessageBox.Show(ulf, "<size=10>Are you sure to Close Door Lock for selected machine</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        ' The wait cursor and the disabled controls are restored in the Finally block below, so
        ' every path after this point undoes them.
        Me.Cursor = Cursors.WaitCursor

        ' All controls are disabled while the loop runs. The loop calls Application.DoEvents, and
        ' without this a second click could re-enter the handler.
        For Each ctl As Control In Me.Controls
            ctl.Enabled = False
        Next
        Try
        Dim s_msg = ""
        ' These are handles of the selected rows, which may include group rows; those carry no
        ' cell values and are filtered out below.
        Dim selectedRowHandles As Integer() = GridView1.GetSelectedRows()
        Dim Adap As SqlDataAdapter
        Dim Adapa As OleDbDataAdapter
        Dim sSql As String
        Dim objectArray As Object() = New Object(selectedRowHandles.Length - 1) {}
        Dim index As Integer = 0
        For i1 As Integer = 0 To selectedRowHandles.Length - 1 Step 1
            index = selectedRowHandles(i1)
            If Not GridView1.IsGroupRow(index) Then
                Dim deviceSerial = GridView1.GetRowCellValue(index, "ID_NO").ToString().Trim
                Dim fail = False
                ' The implicit conversion requires ID_NO to be numeric. A non-numeric serial
                ' throws here, the exception passes through the Finally block, and the final "Task
                ' Completed" message is not shown.
                Dim dmacno As Long = deviceSerial

                Dim code1 As Long = 1261

                Dim location As String = GridView1.GetRowCellValue(index, "LOCATION").ToString().Trim
                ' LOCATION is used as the device IP address for both device types.
                s = Trim(location)
                ' Rows whose DeviceType is neither "HKSeries" nor "TrueFace" fall through both
                ' branches, so nothing is sent to them.
                If GridView1.GetRowCellValue(index, "DeviceType") = "HKSeries" Then
                    Dim Common1 As New Common
                    Dim m_netsdk As New dralaVia.AscDemo.CHCNetSDK.NET_DVR_DEVICEINFO_V40
                    Dim ip As String = s
                    Dim HLogin As String = Trim(GridView1.GetRowCellValue(index, "HLogin").ToString().Trim)
                    Dim HPassword As String = Trim(GridView1.GetRowCellValue(index, "HPassword").ToString().Trim)

                    ' admin_user_id starts at -1 and is filled in by the login call through its
                    ' ByRef argument; that value is what the gateway command and the logout use.
                    Dim admin_user_id As Int32 = -1
                    Dim revInfo As String = ""
                    ret = Common1.HikvisionLogin(ip, HLogin, HPassword, m_netsdk, admin_user_id, revInfo)
                    ' A false result means login failed, so the row is skipped without a logout.
                    ' revInfo is shown only when it is not empty.
                    If ret = False Then
                        If revInfo <> "" Then
                            XtraMessageBox.Show(ulf, "<size=10>" & revInfo & "</size>", "Failed")
                            XtraMasterTest.LabelControlStatus.Text = ""
                            Application.DoEvents()
                        End If
                        Continue For
                    ElseIf revInfo <> "" Then
                        XtraMessageBox.Show(ulf, "<size=10>" & revInfo & "</size>", "Failed")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                        ret = Common1.HikvisionLogOut(admin_user_id)
                        Continue For
                    End If

                    Dim xStruCardCfg As New CHCNetSDK.NET_DVR_ACS_PARAM_TYPE
                    ' The SDK structure carries its own marshalled size in dwSize, as CHCNetSDK
                    ' structures expect before they are copied to unmanaged memory.
                    xStruCardCfg.dwSize = Marshal.SizeOf(xStruCardCfg)
                    xStruCardCfg.dwParamType = 4096
                    Dim nSize As Integer = System.Runtime.InteropServices.Marshal.SizeOf(xStruCardCfg)
                    Dim ptrCardCfg As IntPtr = System.Runtime.InteropServices.Marshal.AllocHGlobal(nSize)
                    Marshal.StructureToPtr(xStruCardCfg, ptrCardCfg, False)
                    ' The gateway call's Boolean result decides the message. On failure,
                    ' NET_DVR_GetLastError is read right away so that the code belongs to this
                    ' call.
                    If True <> CHCNetSDK.NET_DVR_ControlGateway(admin_user_id, 1, 0) Then
                        Dim lvi1 As New ListViewItem
                        lvi1.Text = "FAIL"
                        Dim str As String = String.Format("NET_DVR_CLEAR_ACS_PARAM FAIL, ERROR CODE {0}", CHCNetSDK.NET_DVR_GetLastError())
                        lvi1.SubItems.Add(str)
                        XtraMessageBox.Show(ulf, "<size=10>Failed To Close Door Lock</size>", "Failed")
                    Else
                        Dim lvi1 As New ListViewItem
                        lvi1.Text = "SUCC"
                        lvi1.SubItems.Add("NET_DVR_CLEAR_ACS_PARAM SUCC")
                        ' Only a successful close is logged through Common.LogPost, keyed by the
                        ' device serial from ID_NO.
                        Common.LogPost("Close Door of Deviceid  " & deviceSerial)

                        XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "Success")
                    End If
                    ' The unmanaged buffer is released on both outcomes before logout, and the
                    ' logout runs for every row that reached this point.
                    Marshal.FreeHGlobal(ptrCardCfg)

                    Common1.HikvisionLogOut(admin_user_id)

                ElseIf GridView1.GetRowCellValue(index, "DeviceType") = "TrueFace" Then
                    Dim Common1 As New Common
                    Dim netsdk As New dralaVia.AscDemo.CHCNetSDK.NET_DVR_DEVICEINFO_V40
                    Dim ip As String = s
                    Dim User As String = My.Settings.TrueFaceUserName
                    Dim Password As String = My.Settings.TrueFacePassword
                    Dim CommKey As String = ""

                    Dim stDevInfo As New NET_DEVICEINFO_Ex
                    ' commpass keeps this default when the commkey cell is missing, empty or not
                    ' convertible to UInteger, because the conversion error is caught and ignored.
                    Dim commpass As UInteger = 37777
                    Try
                        commpass = Convert.ToUInt32(GridView1.GetRowCellValue(index, GridView1.Columns("commkey")))
                    Catch ex As Exception

                    End Try
                    ' m_LoginID is a field shared with GetConfig, SetConfig and the control call
                    ' below; IntPtr.Zero means the login failed.
                    m_LoginID = NETClient.LoginWithHighLevelSecurity(ip.Trim(), commpass, User.Trim(), Password.Trim(), EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, stDevInfo)
                    If IntPtr.Zero = m_LoginID Then
                        XtraMessageBox.Show(ulf, "<size=10>Unable To Connect Device</size>", "Failed")
                        Continue For
                    End If

                    ' cfg is read after GetConfig. If its access state is not NORMAL, it is set to
                    ' NORMAL and written back before the close command. A failed write shows the
                    ' SDK error, logs out and skips the row.
                    GetConfig()
                    If cfg.emState <> EM_CFG_ACCESS_STATE.NORMAL Then
                        cfg.emState = EM_CFG_ACCESS_STATE.NORMAL
                        ret = SetConfig(cfg)
                        If False = ret Then
                            MessageBox.Show(Me, NETClient.GetLastError)
                            NETClient.Logout(m_LoginID)
                            Continue For
                        End If
                    End If
                    ' Channel 0 is the only channel addressed, and dwSize is set to the marshalled
                    ' size of the close structure.
                    Dim stuOpenDoor As NET_CTRL_ACCESS_CLOSE = New NET_CTRL_ACCESS_CLOSE()
                    stuOpenDoor.dwSize = System.Runtime.InteropServices.Marshal.SizeOf(GetType(NET_CTRL_ACCESS_CLOSE))
                    stuOpenDoor.nChannelID = 0

                    Dim pOpen As IntPtr = IntPtr.Zero
                    ' Continue For inside this Try still runs the Finally block. The buffer is
                    ' therefore freed and the session logged out whether the close succeeds or
                    ' fails, and the success message after End Try appears only when ControlDevice
                    ' returned True.
                    Try
                        pOpen = System.Runtime.InteropServices.Marshal.AllocHGlobal(System.Runtime.InteropServices.Marshal.SizeOf(GetType(NET_CTRL_ACCESS_CLOSE)))
                        Marshal.StructureToPtr(stuOpenDoor, pOpen, True)
                        Dim result As Boolean = NETClient.ControlDevice(m_LoginID, EM_CtrlType.ACCESS_CLOSE, pOpen, m_WaitTime)
                        If result = False Then
                            XtraMessageBox.Show(ulf, "<size=10>Unable To Close Door</size>", "Failed")
                            Continue For
                        End If
                    Finally
                        Marshal.FreeHGlobal(pOpen)
                        NETClient.Logout(m_LoginID)
                    End Try
                    XtraMessageBox.Show(ulf, "<size=10>Door Close Success</size>", "Success")

                End If
            End If
        Next
        Finally
        ' Runs even when an exception escapes the loop: controls are re-enabled, the password box
        ' is cleared so each batch needs the password again, and the cursor is reset.
        For Each ctl As Control In Me.Controls
            ctl.Enabled = True
        Next
        TextPassword.Text = ""
        Me.Cursor = Cursors.Default
        End Try
        ' This summary appears after the loop ends normally, even if every row failed. It does not
        ' appear when an exception leaves the Try block, because there is no Catch.
        XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "<size=9>Information</size>")

    End Sub



    ''' <summary>
    ''' Needs m_lUserID to hold a logged-in CHCNetSDK session. It searches the face library for the
    ''' one face whose FPID equals CardNo and passes the result to ProcessFaceData, together with
    ''' the user details to store.
    ''' </summary>
    Private Sub GetHFace(ByVal CardNo As String, ByVal Name As String, ByVal Privilege As Integer, ByVal Password As String, ByVal serialNo As String)
        ' m_lGetFaceCfgHandle is a shared field. Any session left open by an earlier call is
        ' stopped first, so the new handle does not orphan it.
        If (m_lGetFaceCfgHandle <> -1) Then
            CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetFaceCfgHandle)
            m_lGetFaceCfgHandle = -1
        End If
        Dim sUrlF As String = "POST /ISAPI/Intelligent/FDLib/FDSearch?format=json"
        Dim ptrUrl As IntPtr = Marshal.StringToHGlobalAnsi(sUrlF)
        ' The URL is sent as an ANSI string with its character length. When the start fails, the
        ' handle stays at -1 and the URL buffer is freed before returning.
        m_lGetFaceCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(m_lUserID, 2552, ptrUrl, sUrlF.Length, Nothing, IntPtr.Zero)
        If (m_lGetFaceCfgHandle = -1) Then
            Marshal.FreeHGlobal(ptrUrl)
            Return
        End If
        Marshal.FreeHGlobal(ptrUrl)
        '开启成功，下发URL+Json数据information
        '生成person数据信息
        Dim struSearchFaceInfo = New AscDemo.CSearchFaceDataCond()
        ' The search starts at position 0 and asks for at most one result, so only the first
        ' matching face is processed.
        struSearchFaceInfo.searchResultPosition = 0
        struSearchFaceInfo.maxResults = 1
        struSearchFaceInfo.faceLibType = "blackFD"
        struSearchFaceInfo.FDID = "1"
        struSearchFaceInfo.FPID = CardNo
        '将person信息转换为Json
        Dim sJsonSend As String = JsonConvert.SerializeObject(struSearchFaceInfo, Newtonsoft.Json.Formatting.Indented, New JsonSerializerSettings With {
            .NullValueHandling = NullValueHandling.Ignore
        })
        ' Null fields were dropped from the JSON by NullValueHandling.Ignore. The request is
        ' copied to unmanaged memory because the SDK reads it through a pointer.
        Dim ptrSend As IntPtr = Marshal.StringToHGlobalAnsi(sJsonSend)
        Dim struSearchFace As CHCNetSDK.NET_DVR_JSON_DATA_CFG = New CHCNetSDK.NET_DVR_JSON_DATA_CFG()
        struSearchFace.dwSize = CType(Marshal.SizeOf(struSearchFace), UInteger)
        ' The output buffer is sized to exactly one NET_DVR_JSON_DATA_CFG. The SDK fills it with
        ' pointers and sizes for the JSON text and the picture bytes, which ProcessFaceData reads.
        Dim ptrFaceData As IntPtr = Marshal.AllocHGlobal(CType(struSearchFace.dwSize, Integer))
        Marshal.StructureToPtr(struSearchFace, ptrFaceData, False)
        Dim dwState As Integer = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS '设置状态，循环之前要至于1000（NET_SDK_CONFIG_STATUS_PROGRESS）,结果处理需要根据返回值来判断

        Dim dwReturn As UInteger = 0
        ' Every branch ends with Exit While, so the request is sent exactly once. A success state
        ' hands off the buffer, and any other state, including failure, ends the search without a
        ' database write.
        While (True)
            dwState = CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lGetFaceCfgHandle, ptrSend, CType(sJsonSend.Length, UInteger), ptrFaceData, CType(Marshal.SizeOf(struSearchFace), UInteger), dwReturn)
            If (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS) Then
                ProcessFaceData(ptrFaceData, CardNo, Name, Privilege, Password, serialNo)
                Exit While
            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED) Then
                Exit While
            Else
                Exit While
            End If
        End While
        ' The session is closed and the handle reset to -1 on every path after a successful start.
        ' Both unmanaged buffers are then freed, which is why ProcessFaceData must finish reading
        ' ptrFaceData before this point.
        If (m_lGetFaceCfgHandle <> -1) Then
            CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetFaceCfgHandle)
            m_lGetFaceCfgHandle = -1
        End If

        Marshal.FreeHGlobal(ptrSend)
        Marshal.FreeHGlobal(ptrFaceData)
    End Sub


    ''' <summary>
    ''' Reads the search reply from lpBuffer and upserts one fptable row for this device. The row is
    ''' keyed by EMachineNumber = serialNo, EnrollNumber = CardNo and FingerNumber 50, and stores
    ''' the picture bytes as Template_Face.
    ''' </summary>
    Private Sub ProcessFaceData(ByVal lpBuffer As IntPtr, ByVal CardNo As String, ByVal name As String, ByVal Privilege As Integer, ByVal Password As String, ByVal serialNo As String)
        Dim struJsonData As New CHCNetSDK.NET_DVR_JSON_DATA_CFG()
        struJsonData =
            CType(Marshal.PtrToStructure(lpBuffer, GetType(CHCNetSDK.NET_DVR_JSON_DATA_CFG)),  _
            CHCNetSDK.NET_DVR_JSON_DATA_CFG)
        ' dwJsonDataSize gives the byte count, so the JSON is read by length rather than up to a
        ' terminator.
        Dim strTest As String = Marshal.PtrToStringAnsi(struJsonData.lpJsonData, CType(struJsonData.dwJsonDataSize, Integer))
        Dim JsonBack As AscDemo.CSearchFaceDataReturn = JsonConvert.DeserializeObject(Of AscDemo.CSearchFaceDataReturn)(strTest)
        ' A reply with zero matches returns before any database access, so no row is created for a
        ' user who has no face.
        If (JsonBack.totalMatches = 0) Then
            Return
        End If

        Dim EnrollNumber As String
        Dim index As Integer

        Try
            EnrollNumber = CardNo.Trim
            EnrollNumber = EnrollNumber.Trim
            Dim dwPicDataSize As Int32 = CType(struJsonData.dwPicDataSize, Int32)
            ' VB array bounds are inclusive, so dwPicDataSize - 1 gives exactly dwPicDataSize
            ' bytes; a size of 0 gives an empty array.
            Dim lpPicDataBuffer(dwPicDataSize - 1) As [Byte]
            Marshal.Copy(struJsonData.lpPicData, lpPicDataBuffer, 0, dwPicDataSize)
            Dim test As String = System.Text.ASCIIEncoding.ASCII.GetString(lpPicDataBuffer)
            Dim cn1 As OleDbConnection
            Dim cn As SqlConnection
            Try
                ' Exactly one of cn1 and cn is created, chosen by Common.servername. The Finally
                ' block below disposes whichever one is not Nothing.
                If Common.servername = "Access" Then
                    cn1 = New OleDbConnection(Common.ConnectionString)
                Else
                    cn = New SqlConnection(Common.ConnectionString)
                End If

                Dim objCmd As SqlCommand
                Dim objCmd1 As OleDbCommand
                Dim ds As New DataSet
                ' The status label on XtraMasterTest is updated and DoEvents is called so the
                ' label repaints while the query runs.
                XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & EnrollNumber
                Application.DoEvents()
                Dim Adap As SqlDataAdapter
                Dim Adapa As OleDbDataAdapter
                Dim FingerIndex = 50

                Dim serial_No As String = serialNo.Trim
                ' The existence check runs first. Its row count later chooses between the update
                ' and the insert text for both providers.
                Dim Qstring As String = "select * from fptable Where  [EMachineNumber] = " & serial_No & " and EnrollNumber =@EnrollNumber and FingerNumber=" & FingerIndex & ""
                If Common.servername = "Access" Then
                    Adapa = New OleDbDataAdapter(Qstring, cn1)
                    Adapa.SelectCommand.Parameters.AddWithValue("@EnrollNumber", EnrollNumber)
                    Adapa.Fill(ds)
                Else
                    Adap = New SqlDataAdapter(Qstring, cn)
                    Adap.SelectCommand.Parameters.AddWithValue("@EnrollNumber", EnrollNumber)
                    Adap.Fill(ds)
                End If


                If ds.Tables(0).Rows.Count > 0 Then
                    ' The SQL Server statements also write Password. The Access branch below
                    ' replaces them with variants that leave out the Password column and the
                    ' @Password parameter.
                    Qstring = "update fptable set UserName=@UserName, Template_Face=@Template_Face, Privilege=" & Privilege & " , Password=@Password where EMachineNumber = '" & serial_No & "' and EnrollNumber =@EnrollNumber and FingerNumber=" & FingerIndex & " and DeviceType='HKSeries'"
                Else
                    Qstring = "insert into fptable (Emachinenumber, EnrollNumber, UserName, CardNumber, FingerNumber, Template_Face,Privilege, Password, DeviceType) values ('" & serial_No & "',@EnrollNumber, @UserName,'', " & FingerIndex & ",@Template_Face, " & Privilege & ",@Password,'HKSeries')"
                End If

                If Common.servername = "Access" Then
                    If cn1.State <> ConnectionState.Open Then cn1.Open()
                    If ds.Tables(0).Rows.Count > 0 Then
                        Qstring = "update fptable set UserName=@UserName, Template_Face=@Template_Face, Privilege=" & Privilege & " where EMachineNumber = '" & serial_No & "' and EnrollNumber =@EnrollNumber and FingerNumber=" & FingerIndex & " and DeviceType='HKSeries'"
                    Else
                        Qstring = "insert into fptable (Emachinenumber, EnrollNumber, UserName, CardNumber, FingerNumber, Template_Face,Privilege, DeviceType) values ('" & serial_No & "',@EnrollNumber, @UserName,'', " & FingerIndex & ",@Template_Face, " & Privilege & ",'HKSeries')"
                    End If
                    ' OleDb binds parameters by position, not by name. For the update the order
                    ' must be UserName, Template_Face, EnrollNumber, and for the insert
                    ' EnrollNumber, UserName, Template_Face, as the branches below add them.
                    objCmd1 = New OleDbCommand(Qstring, cn1)
                    If ds.Tables(0).Rows.Count > 0 Then
                        objCmd1.Parameters.AddWithValue("@UserName", If(name, ""))
                        objCmd1.Parameters.AddWithValue("@Template_Face", lpPicDataBuffer)
                        objCmd1.Parameters.AddWithValue("@EnrollNumber", EnrollNumber)
                    Else
                        objCmd1.Parameters.AddWithValue("@EnrollNumber", EnrollNumber)
                        objCmd1.Parameters.AddWithValue("@UserName", If(name, ""))
                        objCmd1.Parameters.AddWithValue("@Template_Face", lpPicDataBuffer)
                    End If
                    objCmd1.ExecuteNonQuery()
                    If cn1.State <> ConnectionState.Closed Then cn1.Close()
                Else
                    If cn.State <> ConnectionState.Open Then cn.Open()
                    ' SqlClient binds by name, so one fixed parameter order serves both the update
                    ' and the insert text.
                    objCmd = New SqlCommand(Qstring, cn)
                    objCmd.Parameters.AddWithValue("@Template_Face", lpPicDataBuffer)
                    objCmd.Parameters.AddWithValue("@UserName", If(name, ""))
                    objCmd.Parameters.AddWithValue("@Password", If(Password, ""))
                    objCmd.Parameters.AddWithValue("@EnrollNumber", EnrollNumber)
                    objCmd.ExecuteNonQuery()
                    If cn.State <> ConnectionState.Closed Then cn.Close()
                End If

            Catch ex As Exception
            Finally
                If cn1 IsNot Nothing Then cn1.Dispose()
                If cn IsNot Nothing Then cn.Dispose()
            End Try


        Catch ex As Exception
            ' A failure before the database step, such as the picture copy, stops the face session
            ' here. GetHFace still runs its own stop afterwards, because the handle field is not
            ' reset in this path.
            CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetFaceCfgHandle)
            Return
        End Try

    End Sub

    ''' <summary>
    ''' Needs m_lUserID to be logged in. It searches for up to 10 cards held by EmployeeNo and
    ''' writes each card found into fptable under FingerNumber 11, together with name and Privilege.
    ''' </summary>
    Private Sub GetCard(ByVal EmployeeNo As String, ByVal name As String, Privilege As Integer, ByVal serialNo As String)

        ' The previous card-search session is stopped first. The handle is reset only when the
        ' stop reports success, and the new start below overwrites it in either case.
        If (m_lGetCardCfgHandle <> -1) Then
            If (CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetCardCfgHandle)) Then
                m_lGetCardCfgHandle = -1
            End If
        End If
        Dim sUrlF As String = "POST /ISAPI/AccessControl/CardInfo/Search?format=json"
        Dim ptrUrl As IntPtr = Marshal.StringToHGlobalAnsi(sUrlF)
        m_lGetCardCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(m_lUserID, CHCNetSDK.NET_DVR_JSON_CONFIG, ptrUrl, sUrlF.Length, Nothing, IntPtr.Zero)

        ' Any negative handle counts as a failed start, and the method returns after freeing only
        ' the URL buffer.
        If (m_lGetCardCfgHandle < 0) Then
            Marshal.FreeHGlobal(ptrUrl)
            Return
        End If

        '长连接建立完成，下发URL+Json包体

        Dim struSearchCond As New CCardInfoSearchCondCfg()
        struSearchCond.CardInfoSearchCond = New CCardInfoSearchCond
        struSearchCond.CardInfoSearchCond.searchID = "1"
        struSearchCond.CardInfoSearchCond.searchResultPosition = 0
        ' maxResults 10 caps one reply at ten cards; an employee with more cards is not fully
        ' listed by this single search.
        struSearchCond.CardInfoSearchCond.maxResults = 10
        struSearchCond.CardInfoSearchCond.EmployeeNoList = New List(Of CEmployeeNoList)()
        Dim employeeNoItem = New CEmployeeNoList()
        employeeNoItem.employeeNo = EmployeeNo
        struSearchCond.CardInfoSearchCond.EmployeeNoList.Add(employeeNoItem)

        Dim sJsonSend As String = JsonConvert.SerializeObject(struSearchCond, Newtonsoft.Json.Formatting.Indented, New JsonSerializerSettings With {
            .NullValueHandling = NullValueHandling.Ignore
            })
        Dim ptrSend As IntPtr = Marshal.StringToHGlobalAnsi(sJsonSend)
        ' The 1024-byte reply buffer is zero-filled first. PtrToStringAnsi stops at the first zero
        ' byte, and without the fill it could read stale memory past the reply.
        Dim ptrGetCardCfg As IntPtr = Marshal.AllocHGlobal(1024)
        Dim i As Integer = 0
        While i <= 1023
            Marshal.WriteByte(ptrGetCardCfg, i, New [Byte]())
            i = i + 1
        End While
        Dim dwState As Integer = 0

        Dim dwReturn As UInteger = 0

        While (True)
            ' The same 1024 is passed as the output size. NEED_WAIT sleeps 10 ms and sends again,
            ' while success, failure, exception and any other state end the loop.
            dwState = CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lGetCardCfgHandle, ptrSend, CType(sJsonSend.Length, UInteger), ptrGetCardCfg, 1024, dwReturn)

            Dim outputxml As String = Marshal.PtrToStringAnsi(ptrGetCardCfg)


            If (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_NEED_WAIT) Then
                Threading.Thread.Sleep(10)
            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED) Then
                Exit While
            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS) Then
                Dim JsonBack As New CCardInfoSearchCfg()
                JsonBack = JsonConvert.DeserializeObject(Of CCardInfoSearchCfg)(outputxml)
                ' A reply without CardInfoSearch is parsed as a status response instead. Its
                ' statusCode is read, but neither branch acts on it, so nothing is written.
                If JsonBack.CardInfoSearch Is Nothing Then
                    Dim JsonErrorBack As New CResponseStatus()
                    JsonErrorBack = JsonConvert.DeserializeObject(Of CResponseStatus)(outputxml)
                    If (JsonErrorBack.statusCode = 1) Then
                    Else
                    End If

                Else
                    If (JsonBack.CardInfoSearch.totalMatches = 0) Then
                        Exit While
                    End If
                    Dim serial_No As String = serialNo.Trim
                    ' Every match is written to the same row (EmployeeNo, FingerNumber 11) of this
                    ' machine. With two cards, the first pass inserts, the second pass finds that
                    ' row and updates it, and the second card number is kept.
                    For i1 As Integer = 0 To JsonBack.CardInfoSearch.numOfMatches - 1
                        Dim cn1 As OleDbConnection
                        Dim cn As SqlConnection
                        If Common.servername = "Access" Then
                            cn1 = New OleDbConnection(Common.ConnectionString)
                        Else
                            cn = New SqlConnection(Common.ConnectionString)
                        End If
                        Dim ds As New DataSet

                        Dim Adap As SqlDataAdapter
                        Dim Adapa As OleDbDataAdapter
                        ' The lookup is repeated on each pass, so a row inserted by an earlier
                        ' pass turns later passes into updates.
                        Dim Qstring As String = "select * from fptable where [EMachineNumber]=" & serial_No & " and EnrollNumber =@EnrollNumber and FingerNumber=11"
                        Dim dsUser As New DataSet
                        If Common.servername = "Access" Then
                            Adapa = New OleDbDataAdapter(Qstring, cn1)
                            Adapa.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(EmployeeNo, ""))
                            Adapa.Fill(dsUser)
                        Else
                            Adap = New SqlDataAdapter(Qstring, cn)
                            Adap.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(EmployeeNo, ""))
                            Adap.Fill(dsUser)
                        End If
                        Dim CardNo As String = JsonBack.CardInfoSearch.CardInfo(i1).cardNo
                        If dsUser.Tables(0).Rows.Count = 0 Then
                            Qstring = "insert into fptable (Emachinenumber, EnrollNumber, UserName, CardNumber, FingerNumber, Privilege,DeviceType) values (" & serialNo.Trim & ",@EnrollNumber, @UserName,@CardNumber, '11', " & Privilege & ",'HKSeries')"
                        Else
                            Qstring = "update fptable set CardNumber=@CardNumber , UserName=@UserName, Privilege=" & Privilege & " where EnrollNumber=@EnrollNumber and Emachinenumber =" & serialNo.Trim & " and FingerNumber=11 and DeviceType='HKSeries'"
                        End If

                        Dim objCmd1 As OleDbCommand
                        Dim objCmd As SqlCommand
                        Try
                        If Common.servername = "Access" Then
                            If cn1.State <> ConnectionState.Open Then cn1.Open()
                            objCmd1 = New OleDbCommand(Qstring, cn1)
                            ' The OleDb parameter order follows each statement's placeholders:
                            ' EnrollNumber, UserName, CardNumber for the insert, and CardNumber,
                            ' UserName, EnrollNumber for the update.
                            If dsUser.Tables(0).Rows.Count = 0 Then
                                objCmd1.Parameters.AddWithValue("@EnrollNumber", If(EmployeeNo, ""))
                                objCmd1.Parameters.AddWithValue("@UserName", If(name, ""))
                                objCmd1.Parameters.AddWithValue("@CardNumber", CardNo.Trim)
                            Else
                                objCmd1.Parameters.AddWithValue("@CardNumber", CardNo.Trim)
                                objCmd1.Parameters.AddWithValue("@UserName", If(name, ""))
                                objCmd1.Parameters.AddWithValue("@EnrollNumber", If(EmployeeNo, ""))
                            End If
                            objCmd1.ExecuteNonQuery()
                            If cn1.State <> ConnectionState.Closed Then cn1.Close()
                        Else
                            If cn.State <> ConnectionState.Open Then cn.Open()
                            objCmd = New SqlCommand(Qstring, cn)
                            objCmd.Parameters.AddWithValue("@EnrollNumber", If(EmployeeNo, ""))
                            objCmd.Parameters.AddWithValue("@UserName", If(name, ""))
                            objCmd.Parameters.AddWithValue("@CardNumber", CardNo.Trim)
                            objCmd.ExecuteNonQuery()
                            If cn.State <> ConnectionState.Closed Then cn.Close()
                        End If
                        Finally
                            ' Only the connection created for this card is disposed, and a new one
                            ' is opened on the next pass.
                            If cn1 IsNot Nothing Then cn1.Dispose()
                            If cn IsNot Nothing Then cn.Dispose()
                        End Try

                    Next
                End If
                Exit While
            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION) Then
                Exit While
            Else
                Exit While
            End If
        End While
        ' The card session is stopped and the handle reset after the loop, whatever state ended
        ' it.
        If (m_lGetCardCfgHandle <> -1) Then
            CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetCardCfgHandle)
            m_lGetCardCfgHandle = -1
        End If
        Marshal.FreeHGlobal(ptrSend)
        Marshal.FreeHGlobal(ptrGetCardCfg)
        Marshal.FreeHGlobal(ptrUrl)
    End Sub

    ''' <summary>
    ''' Needs m_lSetCardCfgHandle to already hold an open remote-config session, because this method
    ''' never starts one. It sends one card record binding CardNo to EmployeeNo, then closes that
    ''' session.
    ''' </summary>
    Private Sub SendCardData(ByVal EmployeeNo As String, ByVal CardNo As String)
        Dim struSendData As New CCardInfoCfg()
        struSendData.CardInfo = New CCardInfo()
        struSendData.CardInfo.employeeNo = EmployeeNo
        struSendData.CardInfo.cardNo = CardNo
        struSendData.CardInfo.cardType = "normalCard"
        ' DefaultValueHandling.Ignore leaves out fields still at their type default. The JSON sent
        ' therefore holds only the values set above plus any non-default fields of CCardInfo.
        Dim sJsonSend = JsonConvert.SerializeObject(struSendData, Newtonsoft.Json.Formatting.Indented, New JsonSerializerSettings With {
            .DefaultValueHandling = DefaultValueHandling.Ignore
            })
        Dim ptrSend As IntPtr = Marshal.StringToHGlobalAnsi(sJsonSend)

        ' Zero-filled for the same reason as the search buffer: the reply is read as a
        ' zero-terminated ANSI string.
        Dim ptrSetCardCfg As IntPtr = Marshal.AllocHGlobal(1024)
        Dim i As Integer = 0
        While i <= 1023
            Marshal.WriteByte(ptrSetCardCfg, i, New [Byte]())
            i = i + 1
        End While


        Dim dwState As Integer = 0
        Dim dwReturn As UInteger = 0
        ' NEED_WAIT sleeps 10 ms and resends the same JSON. Any other state ends the loop after at
        ' most one parse of the reply.
        While (True)
            dwState = CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lSetCardCfgHandle, ptrSend, CType(sJsonSend.Length, UInteger), ptrSetCardCfg, 1024, dwReturn)

            Dim outputxml As String = Marshal.PtrToStringAnsi(ptrSetCardCfg)

            If (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_NEED_WAIT) Then
                Threading.Thread.Sleep(10)
            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED) Then
                Exit While
            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS) Then
                Dim JsonBack As New CResponseStatus()
                JsonBack = JsonConvert.DeserializeObject(Of CResponseStatus)(outputxml)
                ' statusCode is parsed from the reply, but both branches are empty, so a rejected
                ' card is not reported to the caller.
                If (JsonBack.statusCode = 1) Then

                Else
                End If

                Exit While
            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION) Then
                Exit While
            Else
                Exit While
            End If

        End While


        ' The handle is set to -1 only when the stop succeeds. After a failed stop the field keeps
        ' the old handle, and the next call sends on it again.
        If (m_lSetCardCfgHandle <> -1) Then
            If (CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetCardCfgHandle)) Then
                m_lSetCardCfgHandle = -1
            End If
        End If
        Marshal.FreeHGlobal(ptrSend)
        Marshal.FreeHGlobal(ptrSetCardCfg)
    End Sub


End Class
