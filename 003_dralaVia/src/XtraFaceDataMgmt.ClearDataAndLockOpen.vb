' Two button handlers act on the machines selected in GridView1, and both follow the same path.
' Each one requires a selection, checks the typed password against Common.PASSWORD, asks for
' confirmation and disables the form's controls. It then loops over the selected rows, branches on
' each row's DeviceType and talks to the device, and finally re-enables the controls and clears
' the password box. Clearing data only contacts HKSeries rows: it logs in through Common, sends a
' remote-control request with a marshalled parameter block, then logs out. Opening the lock
' handles HKSeries rows through a gateway call and TrueFace rows through NETClient, where
' GetConfig, SetConfig and ControlDevice share the m_LoginID session and the cfg field, so they
' must run after login and before logout.
Imports System.Linq
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports System.Threading
Imports DevExpress.XtraCharts
Imports NetSDKCS
Imports dralaVia.AscDemo

Partial Public Class XtraFaceDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Config command name passed to both GetNewDevConfig and SetNewDevConfig, so the read and the
    ''' write address the same access-event configuration block.
    ''' </summary>
    Private Const CFG_CMD_ACCESS_EVENT As String = "AccessControl"

    ''' <summary>
    ''' Clears stored data on each selected HKSeries machine, opening one device session per row; a
    ''' failure on one row shows a message and moves on to the next row instead of stopping the
    ''' loop.
    ''' </summary>
    Private Sub btnClearDeviceData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearDeviceData.Click

        Dim ds2 As New DataSet
        Dim datee1 As Long
        Dim aaa1, sn1 As Long
        aaa1 = 0

        If GridView1.GetSelectedRows.Count = 0 Then

            XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        If TextPassword.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please Enter Login Password</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        End If
        ' Both sides are lower-cased, so "Admin" and "ADMIN" match; an empty entry never gets here
        ' because the previous check exits first.
        If TextPassword.Text.ToLower <> Common.PASSWORD.ToLower Then
            XtraMessageBox.Show(ulf, "<size=10>Login Password Incorrect</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        End If
        ' The dialog title is looked up from the resource manager under the "confirmdeleteion" key
        ' for the culture in Common.cul.
        If XtraMessageBox.Show(ulf, "<size=10>Are you sure to Clear Device Data for selected machine</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' Every top-level control is disabled while devices are contacted, so another button
        ' cannot be started mid-run; the loop's end turns them back on.
        Me.Cursor = Cursors.WaitCursor
        For Each ctl As Control In Controls
            ctl.Enabled = False
        Next
        Dim logid As String = ""
        ' Row handles are captured once before the loop, and group rows in the selection are
        ' skipped inside it.
        Dim rowHandles() As Integer = GridView1.GetSelectedRows()
        Dim arrTmChk(rowHandles.Length - 1) As Object

        For cc1 As Integer = 0 To rowHandles.Length - 1
            Dim rowHandle As Integer = rowHandles(cc1)
            If Not GridView1.IsGroupRow(rowHandle) Then
                Dim deviceid As String = GridView1.GetRowCellValue(rowHandle, "ID_NO").ToString.Trim
                Dim DB_ready As Boolean = False
                ' ID_NO must hold a number that fits in a Long, since CLng throws otherwise.
                sn1 = CLng(deviceid)

                datee1 = 1261
                ' The LOCATION column holds the device address used as the login host.
                Dim strAppDir1 As String = GridView1.GetRowCellValue(rowHandle, "LOCATION").ToString.Trim()
                Dim aa As String = Trim(strAppDir1)
                ' Only the HKSeries branch below contacts a device; rows of the other listed types
                ' pass through with no action.
                If GridView1.GetRowCellValue(rowHandle, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then

                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "ZK(TFT)" Or GridView1.GetRowCellValue(rowHandle, "DeviceType") = "Bio-1Pro/ATF305Pro/ATF686Pro" Then

                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "HKSeries" Then
                    Dim UserOBJ As New Common
                    Dim HKDeviceInfo As New CHCNetSDK.NET_DVR_DEVICEINFO_V40
                    Dim strip As String = aa
                    Dim Hlogin As String = Trim(GridView1.GetRowCellValue(rowHandle, "HLogin").ToString.Trim)
                    Dim Hpassword As String = Trim(GridView1.GetRowCellValue(rowHandle, "HPassword").ToString.Trim)
                    Dim UserID As Integer = -1
                    Dim strError As String = ""
                    Dim reply As Boolean
                    ' Login reports success in reply and problem text in strError; both are
                    ' checked, because a true reply with non-empty strError is still treated as
                    ' failure.
                    reply = UserOBJ.HikvisionLogin(strip, Hlogin, Hpassword, HKDeviceInfo, UserID, strError)
                    ' When login fails with an empty strError, nothing is shown and the row simply
                    ' ends without contacting the device.
                    If reply = False Then
                        If strError <> "" Then

                            XtraMessageBox.Show(ulf, "<size=10>" & strError & "</size>", "Failed")
                            XtraMasterTest.LabelControlStatus.Text = ""
                            Application.DoEvents()

                            Continue For
                        End If
                    Else
                        ' After a successful login, any error text still counts as failure, so the
                        ' session is logged out before moving on rather than left open.
                        If strError <> "" Then

                            XtraMessageBox.Show(ulf, "<size=10>" & strError & "</size>", "Failed")
                            XtraMasterTest.LabelControlStatus.Text = ""
                            Application.DoEvents()
                            Me.Cursor = Cursors.Default
                            reply = UserOBJ.HikvisionLogOut(UserID)
                            Continue For

                        Else

                            ' dwSize is set to the structure's own marshalled size, and the same
                            ' size is passed as iLen, so the native call reads exactly one
                            ' structure from the buffer.
                            Dim xpermition As New CHCNetSDK.NET_DVR_ACS_PARAM_TYPE
                            xpermition.dwSize = System.Runtime.InteropServices.Marshal.SizeOf(xpermition)
                            xpermition.dwParamType = 4096
                            Dim iLen As UInt32 = System.Runtime.InteropServices.Marshal.SizeOf(xpermition)
                            ' The structure is copied into a freshly allocated unmanaged block;
                            ' False is passed because the new block holds no earlier structure to
                            ' release.
                            Dim ptrpermition As IntPtr = System.Runtime.InteropServices.Marshal.AllocHGlobal(CInt(iLen))
                            System.Runtime.InteropServices.Marshal.StructureToPtr(xpermition, ptrpermition, False)

                            ' A zero return counts as failure, and the last error code is fetched
                            ' right after the call so it belongs to this request.
                            If CHCNetSDK.NET_DVR_RemoteControl(UserID, 2118, ptrpermition, iLen) = 0 Then

                                Dim md24 As New ListViewItem
                                md24.Text = "FAIL"
                                Dim inStr10 As String = String.Format("NET_DVR_CLEAR_ACS_PARAM FAIL, ERROR CODE {0}", CHCNetSDK.NET_DVR_GetLastError())
                                md24.SubItems.Add(inStr10)

                                XtraMessageBox.Show(ulf, "<size=10>Failed To Clear Device Data</size>", "Failed")
                            Else

                                Dim md24 As New ListViewItem
                                md24.Text = "SUCC"
                                md24.SubItems.Add("NET_DVR_CLEAR_ACS_PARAM SUCC")
                                ' The device id is appended with no separator, so id "12" logs
                                ' "Clear DeviceData from DeviceId12".
                                Common.LogPost("Clear DeviceData from DeviceId" & deviceid)
                                XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "Success")
                            End If
                            ' The buffer is freed and the session logged out after either outcome,
                            ' once per row.
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrpermition)
                            reply = UserOBJ.HikvisionLogOut(UserID)
                        End If

                    End If

                End If
            End If
        Next

        For Each ctl As Control In Controls
            ctl.Enabled = True
        Next
        ' Clearing the password means every new run needs it typed again.
        TextPassword.Text = ""
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Opens the door lock on each selected HKSeries or TrueFace machine and skips other types;
    ''' after the loop a final completion message appears regardless of per-row results.
    ''' </summary>
    Private Sub btnLockOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLockOpen.Click

        Dim ds2 As New DataSet
        Dim datee1 As Long
        Dim aaa1, sn1 As Long
        aaa1 = 0

        If GridView1.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        If TextPassword.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please Enter Login Password</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub

        End If
        If TextPassword.Text.ToLower <> Common.PASSWORD.ToLower Then
            XtraMessageBox.Show(ulf, "<size=10>Login Password Incorrect</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        End If

        If XtraMessageBox.Show(ulf, "<size=10>Are you sure to Open Door Lock for selected machine</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Exit Sub

        End If

        Me.Cursor = Cursors.WaitCursor
        For Each ctl As Control In Controls
            ctl.Enabled = False
        Next

        Dim logid As String = ""
        Dim rowHandles() As Integer = GridView1.GetSelectedRows()
        Dim arrTmChk(rowHandles.Length - 1) As Object

        For cc1 As Integer = 0 To rowHandles.Length - 1

            Dim rowHandle As Integer = rowHandles(cc1)
            If Not GridView1.IsGroupRow(rowHandle) Then

                Dim deviceid As String = GridView1.GetRowCellValue(rowHandle, "ID_NO").ToString.Trim
                Dim DB_ready As Boolean = False
                sn1 = CLng(deviceid)

                datee1 = 1261
                Dim strAppDir1 As String = GridView1.GetRowCellValue(rowHandle, "LOCATION").ToString.Trim()
                Dim aa As String = Trim(strAppDir1)
                ' The HKSeries path repeats the login and error handling of the clear handler up
                ' to the device call.
                If GridView1.GetRowCellValue(rowHandle, "DeviceType") = "HKSeries" Then
                    Dim UserOBJ As New Common
                    Dim HKDeviceInfo As New CHCNetSDK.NET_DVR_DEVICEINFO_V40
                    Dim strip As String = aa
                    Dim Hlogin As String = Trim(GridView1.GetRowCellValue(rowHandle, "HLogin").ToString.Trim)
                    Dim Hpassword As String = Trim(GridView1.GetRowCellValue(rowHandle, "HPassword").ToString.Trim)
                    Dim UserID As Integer = -1
                    Dim strError As String = ""
                    Dim reply As Boolean
                    reply = UserOBJ.HikvisionLogin(strip, Hlogin, Hpassword, HKDeviceInfo, UserID, strError)
                    If reply = False Then
                        If strError <> "" Then

                            XtraMessageBox.Show(ulf, "<size=10>" & strError & "</size>", "Failed")
                            XtraMasterTest.LabelControlStatus.Text = ""
                            Application.DoEvents()

                            Continue For
                        End If
                    Else
                        If strError <> "" Then
                            XtraMessageBox.Show(ulf, "<size=10>" & strError & "</size>", "Failed")
                            XtraMasterTest.LabelControlStatus.Text = ""
                            Application.DoEvents()
                            reply = UserOBJ.HikvisionLogOut(UserID)
                            Continue For

                        Else

                            Dim xpermition As New CHCNetSDK.NET_DVR_ACS_PARAM_TYPE
                            xpermition.dwSize = System.Runtime.InteropServices.Marshal.SizeOf(xpermition)
                            xpermition.dwParamType = 4096
                            Dim iLen As UInt32 = System.Runtime.InteropServices.Marshal.SizeOf(xpermition)
                            Dim ptrpermition As IntPtr = System.Runtime.InteropServices.Marshal.AllocHGlobal(CInt(iLen))
                            System.Runtime.InteropServices.Marshal.StructureToPtr(xpermition, ptrpermition, False)

                            ' As with the other SDK call, a zero return is treated as failure.
                            If CHCNetSDK.NET_DVR_ControlGateway(UserID, 1, 1) = 0 Then

                                Dim md24 As New ListViewItem
                                md24.Text = "FAIL"
                                Dim inStr10 As String = String.Format("NET_DVR_CLEAR_ACS_PARAM FAIL, ERROR CODE {0}", CHCNetSDK.NET_DVR_GetLastError())
                                md24.SubItems.Add(inStr10)

                                XtraMessageBox.Show(ulf, "<size=10>Failed To Open Door Lock</size>", "Failed")
                            Else

                                Dim md24 As New ListViewItem
                                md24.Text = "SUCC"
                                md24.SubItems.Add("NET_DVR_CLEAR_ACS_PARAM SUCC")
                                ' The log text keeps two spaces before the id, so id "7" logs
                                ' "Open Door of Deviceid  7".
                                Common.LogPost("Open Door of Deviceid  " & deviceid)

                                XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "Success")


                            End If
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrpermition)
                            reply = UserOBJ.HikvisionLogOut(UserID)
                        End If

                    End If

                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "TrueFace" Then

                    Dim TrueUser As New Common

                    Dim TrueMetaDevice As New CHCNetSDK.NET_DVR_DEVICEINFO_V40
                    Dim strip As String = aa
                    ' TrueFace credentials come from application settings rather than grid
                    ' columns, so every TrueFace device is reached with the same user name and
                    ' password.
                    Dim Tlogin As String = My.Settings.TrueFaceUserName
                    Dim Tpassword As String = My.Settings.TrueFacePassword
                    Dim strError As String = ""
                    Dim info As NET_DEVICEINFO_Ex = New NET_DEVICEINFO_Ex()
                    ' The port defaults to 37777 and is replaced by the row's commkey value when
                    ' that converts to UInt32; a value that fails conversion leaves the default,
                    ' since the exception is swallowed.
                    Dim MPort As UInt32 = 37777

                    Try
                        MPort = Convert.ToUInt32(GridView1.GetRowCellValue(rowHandle, GridView1.Columns("commkey")))
                    Catch ex As Exception

                    End Try

                    ' The session handle goes into the shared m_LoginID field that GetConfig,
                    ' SetConfig and ControlDevice read; IntPtr.Zero means login failed.
                    ' Convert.ToUInt16 throws for a port above 65535.
                    m_LoginID = NETClient.LoginWithHighLevelSecurity(strip.Trim(), Convert.ToUInt16(MPort), Tlogin.Trim(), Tpassword.Trim(), EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, info)

                    If IntPtr.Zero = m_LoginID Then
                        XtraMessageBox.Show(ulf, "<size=10>Unable To Connect Device</size>", "Failed")
                        Continue For
                    End If
                    ' The result lands in the cfg field. If the read fails, cfg holds a default
                    ' value with a zero state.
                    GetConfig()

                    ' A non-zero state is reset to NORMAL and written back before the door is
                    ' opened; a zero state skips the write. If the write fails, the SDK error is
                    ' shown and the session is closed before the next row.
                    If cfg.emState <> 0 Then

                        cfg.emState = EM_CFG_ACCESS_STATE.NORMAL

                        Dim ret As Boolean = SetConfig(cfg)

                        If Not ret Then
                            MessageBox.Show(Me, NETClient.GetLastError())
                            NETClient.Logout(m_LoginID)
                            Continue For
                        End If
                    End If

                    ' Open request for channel 0 with no target id and the remote open type;
                    ' dwSize carries the structure's marshalled size.
                    Dim st As NET_CTRL_ACCESS_OPEN = New NET_CTRL_ACCESS_OPEN()
                    st.dwSize = System.Runtime.InteropServices.Marshal.SizeOf(GetType(NET_CTRL_ACCESS_OPEN))
                    st.nChannelID = 0
                    st.szTargetID = IntPtr.Zero
                    st.emOpenDoorType = EM_OPEN_DOOR_TYPE.REMOTE

                    Dim buf As IntPtr = IntPtr.Zero

                    Try
                        buf = System.Runtime.InteropServices.Marshal.AllocHGlobal(System.Runtime.InteropServices.Marshal.SizeOf(GetType(NET_CTRL_ACCESS_OPEN)))
                        System.Runtime.InteropServices.Marshal.StructureToPtr(st, buf, True)
                        ' m_WaitTime is the timeout handed to the SDK for this control call.
                        Dim ctrlret As Boolean = NETClient.ControlDevice(m_LoginID, EM_CtrlType.ACCESS_OPEN, buf, m_WaitTime)
                        If Not ctrlret Then
                            XtraMessageBox.Show(ulf, "<size=10>Failed To Open Door Lock</size>", "Failed")
                            ' Continue For inside Try still runs the Finally block first, so the
                            ' buffer is freed and the session closed; only the per-row success
                            ' message is skipped.
                            Continue For
                        End If

                    Finally
                        ' FreeHGlobal does nothing for IntPtr.Zero, so this is also correct when
                        ' allocation threw before buf was set.
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(buf)
                        NETClient.Logout(m_LoginID)
                    End Try
                    XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "Success")
                End If

            Else

            End If


        Next
        For Each ctl As Control In Controls
            ctl.Enabled = True
        Next
        TextPassword.Text = ""
        Me.Cursor = Cursors.Default
        ' Shown after every run that passed confirmation, in addition to any per-row messages.
        XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "<size=9>Information</size>")

    End Sub

    ''' <summary>
    ''' Writes the given config through the current m_LoginID session under the access-event command
    ''' and returns the SDK result; on an exception it shows the message and returns False. The
    ''' parameter shadows the cfg field, so the passed value is what gets written.
    ''' </summary>
    Public Function SetConfig(cfg As NET_CFG_ACCESS_EVENT_INFO) As Boolean
        Dim ret As Boolean = False
        Try
            ret = NETClient.SetNewDevConfig(m_LoginID, 0, CFG_CMD_ACCESS_EVENT, cfg, GetType(NET_CFG_ACCESS_EVENT_INFO), m_WaitTime)
        Catch ex1 As NETClientExcetion
            MessageBox.Show(ex1.Message)
        Catch ex2 As Exception
            MessageBox.Show(ex2.Message)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Reads the access-event config over the current m_LoginID session into the cfg field and
    ''' returns it. On an exception the message is shown; on any failure a default cfg is returned.
    ''' </summary>
    Public Function GetConfig() As NET_CFG_ACCESS_EVENT_INFO
        Try
            ' The field is reset before the call so a failed read cannot leave a value from an
            ' earlier device.
            cfg = New NET_CFG_ACCESS_EVENT_INFO()
            Dim retObj As [Object] = New [Object]()
            Dim ret As Boolean = NETClient.GetNewDevConfig(m_LoginID, 0, CFG_CMD_ACCESS_EVENT, retObj, GetType(NET_CFG_ACCESS_EVENT_INFO), m_WaitTime)
            ' Both the success flag and the type check must hold before the returned object
            ' replaces the default.
            If ret AndAlso TypeOf retObj Is NET_CFG_ACCESS_EVENT_INFO Then
                cfg = CType(retObj, NET_CFG_ACCESS_EVENT_INFO)
            End If
        Catch ex1 As NETClientExcetion
            MessageBox.Show(ex1.Message)
        Catch ex2 As Exception
            MessageBox.Show(ex2.Message)
        End Try
        Return cfg
    End Function

End Class
