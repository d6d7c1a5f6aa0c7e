' Downloads user records from one selected biometric device into the local database and resolves
' display text for the device and record grids. The load handler binds the device grid and calls
' setDefault, which resets the form; the download button then checks the selection, disables the
' form and handles the chosen row by its DeviceType. TrueFace devices are paged through NETClient
' and each user is saved with SaveTrueFaceData, while HKSeries devices are paged through JSON user
' searches whose results go to saveHikvision. Names gathered from HKSeries pages can then create
' employees, and the form is re-enabled at the end.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports dralaVia.QueryDataDemo
Imports dralaVia.RTEventDemo
Imports dralaVia.TaskDemo
Imports dralaVia.ConfigurationRemote
Imports dralaVia.ConfigurationLocal
Imports Newtonsoft.Json
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class XtraFaceDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Variables"
#End Region

    ''' <summary>
    ''' Puts the form back to its ready state after load. The download-all toggle is switched on
    ''' first, so the check that follows always hides the user label and text box here, and every
    ''' top-level control is re-enabled after a download has disabled them.
    ''' </summary>
    Private Sub setDefault()
        ToggleDownloadAll.IsOn = True
        If ToggleDownloadAll.IsOn = True Then
            LabelControl1.Visible = False
            TextSelectUser.Visible = False
        Else
            LabelControl1.Visible = True
            TextSelectUser.Visible = True
        End If
        TextSelectUser.Text = ""
        ToggleCreateEmp.IsOn = False
        ' Clears any device or record selection, so the next download needs a fresh device pick.
        GridView1.ClearSelection()
        GridView2.ClearSelection()
        TextPassword.Text = ""
        For Each c As Control In MyBase.Controls
            c.Enabled = True
        Next
        CheckFace.Checked = True
    End Sub

    ''' <summary>
    ''' Builds the look-and-feel object used by every message box here, binds the device grid to
    ''' Common.MachineNonAdminUltra, resets the inputs, and lets pending paint messages run before
    ''' LoadFPGrid fills the record grid.
    ''' </summary>
    Private Sub XtraFaceDataMgmt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' HTML text is enabled because the messages below wrap their text in <size=...> tags.
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        GridControl1.DataSource = Common.MachineNonAdminUltra
        setDefault()
        Application.DoEvents()
        LoadFPGrid()
    End Sub

#Region "Function"

  ''' <summary>
  ''' Formats two kinds of cells in the record grid, each in its own Try block, so a failure in one
  ''' block does not stop the other. Any exception leaves the cell's default text in place.
  ''' </summary>
  Private Sub GridView2_CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs) Handles GridView2.CustomColumnDisplayText
        Try
            Dim row As DataRow
            row = GridView2.GetDataRow(GridView2.FocusedRowHandle)
            Dim view As ColumnView = TryCast(sender, ColumnView)
            ' FingerNumber is compared as trimmed text against numbers, so VB converts it at run
            ' time. Values 0 to 9 show as "FP-n" (3 becomes "FP-3"), 12 or 50 show "FACE", 11
            ' shows "CARD" and 10 shows "PASSWORD". Any other number, such as 13, keeps its raw
            ' text, and text that is not a number throws and is caught.
            If e.Column.FieldName = "FingerNumber" Then
                If ((view.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString().Trim()) >= 0 And (view.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString().Trim()) < 10) Then
                    e.DisplayText = "FP-" + (view.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString().Trim())
                ElseIf ((view.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString().Trim()) = 12 Or (view.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString().Trim()) = 50) Then
                    e.DisplayText = "FACE"
                ElseIf ((view.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString().Trim()) = 11) Then
                    e.DisplayText = "CARD"
                ElseIf ((view.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString().Trim()) = 10) Then
                    e.DisplayText = "PASSWORD"
                End If
            End If
        Catch

        End Try
        Try
            Dim row As DataRow
            row = GridView2.GetDataRow(GridView2.FocusedRowHandle)
            Dim view As ColumnView = TryCast(sender, ColumnView)
            If e.Column.FieldName = "UserName" Then
                Dim strsql As String
                Dim emp As String

                ' A numeric enroll number is padded to twelve digits to match the stored card
                ' number, so "123" becomes "000000000123". A non-numeric value is used as it
                ' stands after trimming.
                If IsNumeric(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "EnrollNumber").ToString().Trim()) Then
                    emp = Convert.ToInt64(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "EnrollNumber").ToString().Trim()).ToString("000000000000")
                Else
                    emp = (view.GetListSourceRowCellValue(e.ListSourceRowIndex, "EnrollNumber").ToString().Trim())
                End If

                strsql = "SELECT EMPNAME from TblEmployee where PRESENTCARDNO = @emp"
                Dim ds As New DataSet
                ' The name query goes to the Access connection or the SQL Server connection
                ' depending on Common.servername. Both use the same @emp parameter, and if nothing
                ' matches, the cell keeps its default text.
                If Common.servername = "Access" Then
                    Dim cmd As New OleDb.OleDbDataAdapter(strsql, Common.con1)
                    cmd.SelectCommand.Parameters.AddWithValue("@emp", emp)
                    cmd.Fill(ds)
                Else
                    Dim cmd As New SqlClient.SqlDataAdapter(strsql, Common.con)
                    cmd.SelectCommand.Parameters.AddWithValue("@emp", emp)
                    cmd.Fill(ds)
                End If

                If ds.Tables(0).Rows.Count > 0 Then
                    e.DisplayText = ds.Tables(0).Rows(0)(0).ToString()
                Else

                End If
            End If
            ' Every cell in the column captioned "Device Type" shows "HKSeries", whatever the row
            ' holds.
            If e.Column.Caption = "Device Type" Then
                e.DisplayText = "HKSeries"
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Try
            Dim row As DataRow
            row = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim view As ColumnView = TryCast(sender, ColumnView)
            ' The long Bio model string maps to "Bio", and the two ZK model strings map to "ZK".
            ' Other device types keep their stored text at this step.
            If e.Column.FieldName = "DeviceType" Then
                If (view.GetListSourceRowCellValue(e.ListSourceRowIndex, "DeviceType").ToString().Trim()) = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then
                    e.DisplayText = "Bio"
                ElseIf (view.GetListSourceRowCellValue(e.ListSourceRowIndex, "DeviceType").ToString().Trim()) = "ZK(TFT)" Or (view.GetListSourceRowCellValue(e.ListSourceRowIndex, "DeviceType").ToString().Trim()) = "Bio-1Pro/ATF305Pro/ATF686Pro" Then
                    e.DisplayText = "ZK"
                End If
                e.DisplayText = (CLng(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "SHIFTDURATION").ToString().Trim()) \ 60).ToString("00") & ":" & (CDbl(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "SHIFTDURATION").ToString().Trim()) Mod 60).ToString("00")
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Runs the whole download for one device. It checks that exactly one device is selected and,
    ''' when download-all is off, that a user was entered. It then disables the form, handles the
    ''' device row by its type, may create employees from the collected names, and restores the form
    ''' when done.
    ''' </summary>
    Private Sub btnDownloadFinger_Click(sender As Object, e As EventArgs) Handles btnDownloadFinger.Click

        If GridView1.GetSelectedRows().Count() = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select Device</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        If ToggleDownloadAll.IsOn = False Then
            If TextSelectUser.Text = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Please Enter User</size>", "<size=9>Error</size>")
                Exit Sub
            End If
        End If
        If GridView1.SelectedRowsCount > 1 Then
            XtraMessageBox.Show(ulf, "<size=10>Please Select Single device at a time</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Every top-level control is disabled so nothing else can be started while the device
        ' calls block the UI thread. setDefault and the end of this method re-enable them.
        For Each c As Control In MyBase.Controls
            c.Enabled = False
        Next
        Dim obj As New Common
        ' GmList collects "employeeNo;name" strings from HKSeries pages for optional employee
        ' creation. userList keeps each search page whole for saveHikvision.
        Dim GmList As List(Of String) = New List(Of String)
        Dim userList As List(Of AscDemo.CUserInfoSearchCfg) = New List(Of AscDemo.CUserInfoSearchCfg)
        Dim key() As Integer = GridView1.GetSelectedRows()
        Dim ID(key.Length - 1) As Object
        For i As Integer = 0 To key.Length - 1
            Dim intI As Integer = key(i)
            ' Group rows carry no device, so only data rows are processed; a group row writes -1
            ' into ID(0) instead.
            If Not Me.GridView1.IsGroupRow(intI) Then
                ID(i) = (GridView1.GetRowCellValue(intI, "ID_NO"))
                ' The device address comes from the LOCATION column and is kept in the form field,
                ' which the TrueFace branch copies into a local of the same name. mno is the
                ' device ID passed to the save routines.
                vpszIPAddress = Trim(GridView1.GetRowCellValue(intI, "LOCATION").ToString().Trim())
                Dim mno As Integer = ID(i)
                Dim ar As String = GridView1.GetRowCellValue(intI, "A_R")
                ' This device type is matched but has no download steps, so it falls through to
                ' the end of the loop body.
                If GridView1.GetRowCellValue(intI, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then
                ElseIf GridView1.GetRowCellValue(intI, "DeviceType") = "TrueFace" Then
                    Dim pDeviceInfo As New AscDemo.CHCNetSDK.NET_DVR_DEVICEINFO_V40
                    Dim vpszIPAddress As String = Me.vpszIPAddress
                    Dim vpszUserName As String = My.Settings.TrueFaceUserName
                    Dim vpszPassword As String = My.Settings.TrueFacePassword
                    Dim userID As Integer = -1
                    Dim sDeviceName As String = ""
                    Dim xDeviceInfo As New NET_DEVICEINFO_Ex
                    ' 37777 is used when the row's commkey cell is missing or will not convert to
                    ' an unsigned integer, because the conversion error is swallowed.
                    Dim commkey As UInt32 = 37777
                    Try
                        commkey = Convert.ToUInt32(GridView1.GetRowCellValue(intI, GridView1.Columns("commkey")))
                    Catch ex As Exception
                    End Try
                    ' A zero handle means the login failed, so the user is told and the next
                    ' selected row is tried.
                    m_LoginID = NETClient.LoginWithHighLevelSecurity(vpszIPAddress.Trim, commkey, vpszUserName.Trim, vpszPassword.Trim, EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, xDeviceInfo)

                    If IntPtr.Zero = m_LoginID Then
                        XtraMessageBox.Show(ulf, "<size=10>Unable To Connect Device</size>", "Failed")
                        Continue For

                    End If

                    Dim findCond As New NET_IN_USERINFO_START_FIND()
                    findCond.dwSize = CUInt(Marshal.SizeOf(GetType(NET_IN_USERINFO_START_FIND)))

                    Dim m_findRet As New NET_OUT_USERINFO_START_FIND()
                    m_findRet.dwSize = CUInt(Marshal.SizeOf(GetType(NET_OUT_USERINFO_START_FIND)))
                    m_findRet.nTotalCount = 0
                    m_findRet.nCapNum = 50

                    ' The find session must be open before DoFindUserInfo can page through users.
                    ' If it fails, the SDK error is shown and the login is closed so the handle is
                    ' not left open.
                    m_FindUserID = NETClient.StartFindUserInfo(m_LoginID, findCond, m_findRet, m_WaitTime)
                    If IntPtr.Zero = m_FindUserID Then
                        MessageBox.Show(NETClient.GetLastError())
                        NETClient.Logout(m_LoginID)
                        m_LoginID = IntPtr.Zero
                        Continue For
                    End If

                    userInfoList.Clear()
                    Dim stuFindIn As New NET_IN_USERINFO_DO_FIND()
                    stuFindIn.dwSize = CUInt(Marshal.SizeOf(GetType(NET_IN_USERINFO_DO_FIND)))
                    ' Each page asks for up to QueryNum records, and the output block is sized to
                    ' hold that many structures.
                    stuFindIn.nCount = QueryNum
                    Dim stuFindOut As New NET_OUT_USERINFO_DO_FIND()
                    stuFindOut.dwSize = CUInt(Marshal.SizeOf(GetType(NET_OUT_USERINFO_DO_FIND)))
                    stuFindOut.nMaxNum = QueryNum

                    Dim objPInfo(stuFindOut.nMaxNum - 1) As NET_ACCESS_USER_INFO

                    Dim ptrUserInfo As IntPtr = IntPtr.Zero
                    Dim PerUserInfoSIZE As Integer = 0
                    Dim ptrPerUserInfo As IntPtr

                    ' One unmanaged block holds nMaxNum records laid end to end, so slot i1 starts
                    ' at i1 times the structure size. For example, slot 2 starts two structure
                    ' sizes in. Each slot is initialised below before the SDK writes into it.
                    ptrUserInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) * stuFindOut.nMaxNum)

                    For i1 = 0 To stuFindOut.nMaxNum - 1
                        ptrPerUserInfo = ptrUserInfo + i1 * Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO))

                        If objPInfo(i1).[GetType]() Is GetType(NET_ACCESS_USER_INFO) Then
                            Marshal.StructureToPtr(objPInfo(i1), ptrPerUserInfo, True)
                        Else
                            Dim k As Integer = 0
                            While k < Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO))
                                Marshal.WriteByte(ptrPerUserInfo, k, 0)
                                k += 1
                            End While
                        End If
                    Next

                    ' The SDK fills this same buffer on every DoFindUserInfo call, so it is read
                    ' before the next call and freed only after StopFindUserInfo.
                    stuFindOut.pstuInfo = ptrUserInfo

                    Dim loadCount As Integer = 0

                    While True
                        ' nStartNo advances by however many records the last call returned. For
                        ' example, a first call returning 20 makes the next call start at 20. The
                        ' loop ends when DoFindUserInfo returns False or no records.
                        stuFindIn.nStartNo = loadCount
                        Dim blRet As Boolean = NETClient.DoFindUserInfo(m_FindUserID, stuFindIn, stuFindOut, m_WaitTime)
                        If blRet Then
                            If stuFindOut.nRetNum > 0 Then
                                loadCount += stuFindOut.nRetNum
                                For i2 As Integer = 0 To stuFindOut.nRetNum - 1
                                    ' Record i2 is copied out of the unmanaged buffer at offset i2
                                    ' times the structure size and saved at once with its ID and
                                    ' name for device mno.
                                    Dim userInfo = DirectCast(Marshal.PtrToStructure(IntPtr.Add(stuFindOut.pstuInfo, Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) * i2), GetType(NET_ACCESS_USER_INFO)), NET_ACCESS_USER_INFO)
                                    SaveTrueFaceData(userInfo.szUserID, userInfo.szName, mno)
                                Next
                            Else
                                Exit While
                            End If
                        Else
                            Exit While
                        End If

                    End While

                    ' The find session is stopped before its buffer is freed, then the login is
                    ' closed and the handle reset to zero.
                    NETClient.StopFindUserInfo(m_FindUserID)
                    Marshal.FreeHGlobal(ptrUserInfo)
                    NETClient.Logout(m_LoginID)
                    m_LoginID = IntPtr.Zero

                ElseIf GridView1.GetRowCellValue(intI, "DeviceType") = "HKSeries" Then
                    ' The status label on the main form shows progress, and DoEvents lets it
                    ' repaint before the blocking login call.
                    XtraMasterTest.LabelControlStatus.Text = "Connecting " & vpszIPAddress & "..."
                    Application.DoEvents()
                    Dim DeviceInfo As New AscDemo.CHCNetSDK.NET_DVR_DEVICEINFO_V40
                    Dim Loc As String = vpszIPAddress
                    Dim uname As String = Trim(GridView1.GetRowCellValue(intI, "HLogin").ToString().Trim())
                    Dim pass As String = Trim(GridView1.GetRowCellValue(intI, "HPassword").ToString().Trim())
                    Dim msg As String = ""
                    ' The login can fail with or without a message, and a message is shown only
                    ' when one was returned. A successful login that still returns a message is
                    ' treated as failed: the message is shown and the session is logged out.
                    Dim blret As Boolean = obj.HikvisionLogin(Loc, uname, pass, DeviceInfo, lUserID, msg)
                    If Not blret Then
                        If msg <> "" Then
                            XtraMessageBox.Show(ulf, "<size=10>" & msg & "</size>", "Failed")
                            XtraMasterTest.LabelControlStatus.Text = ""
                            Application.DoEvents()
                        Else

                        End If
                        Continue For
                    Else
                        If msg <> "" Then
                            XtraMessageBox.Show(ulf, "<size=10>" & msg & "</size>", "Failed")
                            XtraMasterTest.LabelControlStatus.Text = ""
                            Application.DoEvents()
                            blret = obj.HikvisionLogOut(lUserID)
                            Continue For
                        End If
                        Downloading = True
                        m_lUserID = lUserID
                        ' For read card
                        If Not m_lUserInfoSearchHandle = -1 Then
                            ' Stop remote config
                            If AscDemo.CHCNetSDK.NET_DVR_StopRemoteConfig(m_lUserInfoSearchHandle) Then
                                m_lUserInfoSearchHandle = -1
                            End If
                        End If

                        ' The search request is an ISAPI POST with a JSON body. Its ANSI copy must
                        ' stay allocated while the remote-config handle exists and is freed on
                        ' both the failure path and the normal end.
                        Dim strUserInfoSearch As String = ("POST /ISAPI/AccessControl/UserInfo/Search?format=json")
                        Dim ptrUserInfoSearch As IntPtr = Marshal.StringToHGlobalAnsi(strUserInfoSearch)

                        m_lSetUserCfgHandle = AscDemo.CHCNetSDK.NET_DVR_StartRemoteConfig(lUserID, AscDemo.CHCNetSDK.NET_DVR_JSON_CONFIG,
                                                                                      ptrUserInfoSearch, strUserInfoSearch.Length,
                                                                                      Nothing, IntPtr.Zero)

                        If m_lSetUserCfgHandle < 0 Then
                            Marshal.FreeHGlobal(ptrUserInfoSearch)
                            blret = obj.HikvisionLogOut(lUserID)
                            Continue For
                        End If

                        Dim bFlag As Boolean = True
                        Dim pos As Integer = 0
                        ' Pages through users ten at a time. For a full download, pos moves 0, 10,
                        ' 20 and so on. For example, 23 users give pages of 10, 10 and 3, and the
                        ' page of 3 clears bFlag because it holds fewer than 10. A single employee
                        ' is always searched from position 0 with that number in EmployeeNoList.
                        While bFlag
                            Dim struCfg As New AscDemo.CUserInfoSearchCondCfg
                            struCfg.UserInfoSearchCond = New AscDemo.CUserInfoSearchCond()
                            Dim empNo As String = ""
                            If ToggleDownloadAll.IsOn = False Then
                                If TextSelectUser.Text.Trim <> "" Then
                                    empNo = TextSelectUser.Text.Trim
                                End If
                            End If
                            If empNo.Length = 0 Then
                                struCfg.UserInfoSearchCond.searchID = "1"
                                struCfg.UserInfoSearchCond.searchResultPosition = pos
                                struCfg.UserInfoSearchCond.maxResults = 10
                            Else
                                struCfg.UserInfoSearchCond.searchID = "1"
                                struCfg.UserInfoSearchCond.searchResultPosition = 0
                                struCfg.UserInfoSearchCond.maxResults = 10
                                struCfg.UserInfoSearchCond.EmployeeNoList = New List(Of AscDemo.CEmployeeNoList)()

                                Dim employeeNo As New AscDemo.CEmployeeNoList()
                                employeeNo.employeeNo = empNo
                                struCfg.UserInfoSearchCond.EmployeeNoList.Add(employeeNo)
                            End If

                            Dim strSearchCfg As String = JsonConvert.SerializeObject(struCfg) '转换为JSON报文
                            Dim ptSearchCfg As IntPtr = Marshal.StringToHGlobalAnsi(strSearchCfg)
                            ' The 10240-byte reply buffer is zeroed so PtrToStringAnsi stops at
                            ' the end of the JSON the device writes. It is allocated and freed
                            ' once per page.
                            Dim ptUserInfoSearch As IntPtr = Marshal.AllocHGlobal(10240)
                            For i3 As Integer = 0 To 10240 - 1
                                Marshal.WriteByte(ptUserInfoSearch, i3, 0)
                            Next
                            Dim dwState As Int32 = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS
                            Dim dwReturned As UInt32 = 0

                            While True
                                dwState = AscDemo.CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lSetUserCfgHandle, ptSearchCfg, strSearchCfg.Length,
                                                                                     ptUserInfoSearch, 10240, dwReturned)
                                Dim strSearchInfoResult As String = Marshal.PtrToStringAnsi(ptUserInfoSearch)
                                ' NEEDWAIT means the device has no reply yet, so the same request
                                ' is sent again after 10 ms.
                                If dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_NEEDWAIT Then
                                    Thread.Sleep(10)
                                    Continue While
                                ElseIf dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED Then
                                    Continue While
                                ElseIf dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS Then
                                    Dim userinfo As New AscDemo.CUserInfoSearchCfg()
                                    userinfo = JsonConvert.DeserializeObject(Of AscDemo.CUserInfoSearchCfg)(strSearchInfoResult)
                                    ' A reply without UserInfoSearch is read as a response status
                                    ' instead. Status 1 leaves bFlag set, so the outer loop asks
                                    ' again at the same position; any other status ends the
                                    ' search.
                                    If userinfo.UserInfoSearch Is Nothing Then
                                        Dim struErrorInfo As New AscDemo.CResponseStatus()
                                        struErrorInfo = JsonConvert.DeserializeObject(Of AscDemo.CResponseStatus)(strSearchInfoResult)
                                        If struErrorInfo.statusCode = 1 Then ' OK
                                        Else
                                            bFlag = False
                                            Exit While
                                        End If
                                    Else
                                        ' Zero total matches ends the search. A page with fewer
                                        ' than ten matches is kept but marks it as the last page.
                                        If userinfo.UserInfoSearch.totalMatches = 0 Then
                                            bFlag = False
                                            Exit While
                                        End If
                                        If userinfo.UserInfoSearch.numOfMatches < 10 Then
                                            bFlag = False
                                        End If
                                        For ii As Integer = 0 To userinfo.UserInfoSearch.numOfMatches - 1
                                            Try
                                                ' Each user adds an "employeeNo;name" entry. A
                                                ' missing entry is skipped by the empty Catch, so
                                                ' one bad record does not stop the page.
                                                GmList.Add(userinfo.UserInfoSearch.UserInfo(ii).employeeNo & ";" & userinfo.UserInfoSearch.UserInfo(ii).name)
                                            Catch ex As Exception

                                            End Try

                                        Next
                                        userList.Add(userinfo)
                                        pos += 10
                                    End If
                                    Exit While
                                ElseIf dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_FINISH Then
                                    bFlag = False
                                    Exit While
                                ElseIf dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION Then
                                    bFlag = False
                                    Exit While
                                Else
                                    bFlag = False
                                    Exit While
                                End If
                            End While
                            Marshal.FreeHGlobal(ptSearchCfg)
                            Marshal.FreeHGlobal(ptUserInfoSearch)
                        End While
                        ' The remote-config handle is closed and reset to -1 only after all pages
                        ' are read. The collected pages are then saved for device mno before
                        ' logging out.
                        AscDemo.CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetUserCfgHandle)
                        m_lSetUserCfgHandle = -1
                        Marshal.FreeHGlobal(ptrUserInfoSearch)

                        Dim userArr() As AscDemo.CUserInfoSearchCfg = userList.ToArray()
                        saveHikvision(userArr, mno)
                        obj.HikvisionLogOut(lUserID)
                    End If
                End If
            Else
                ' Reached only for group rows, which overwrite the first ID slot with -1.
                ID(0) = (-1)
            End If
        Next

        ' Only HKSeries pages fill GmList, so employees are created only from those names.
        ' Distinct drops duplicates before CreateEmployee, and loadEmp then reloads the employee
        ' list.
        If ToggleCreateEmp.IsOn = True Then
            Dim GEnrollNumbers = GmList.Distinct.ToArray()
            Common.CreateEmployee(GEnrollNumbers, "Device")
            Common.loadEmp()
        End If

        For Each c As Control In MyBase.Controls
            c.Enabled = True
        Next
        ' Clears the main form's status and count labels and repaints them before the completion
        ' message.
        XtraMasterTest.LabelControlStatus.Text = ""
        XtraMasterTest.LabelControlCount.Text = ""
        Application.DoEvents()

        Me.Cursor = Cursors.Default
        XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "<size=9>Information</size>")
    End Sub

    ''' <summary>
    ''' Copies the given card configuration into element 0 of m_struCardInfo, replacing what was
    ''' stored there.
    ''' </summary>
    Private Sub AddToCardList(ByVal struCardInfo As AscDemo.CHCNetSDK.NET_DVR_CARD_CFG_V50, ByVal strCardNo As String)
        Dim iIndex As Int32 = 0
        If -1 = iIndex Then
            iIndex = 0
        End If

        m_struCardInfo(iIndex) = struCardInfo
    End Sub

#End Region

End Class
