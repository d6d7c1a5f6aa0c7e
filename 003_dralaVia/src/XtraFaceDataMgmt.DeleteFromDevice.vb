' Two handlers work on the terminals selected in GridView1. The delete handler also works on the
' employees selected in GridView2. Both check the selections and the login password, ask for
' confirmation, disable every control on the form, process each selected terminal row by its
' DeviceType column, then restore the form and report "Task Completed". For "TrueFace" rows,
' deletion goes through NETClient, which removes the face, card and user records. For "HKSeries"
' rows, it goes through CHCNetSDK, which sends a JSON delete request and then polls the deletion
' progress on a remote-config handle. The form fields m_LoginID, m_UserInfo and
' m_lDelUserCfgHandle carry session state from one employee and terminal to the next.
Imports System.Threading
Imports Newtonsoft.Json
Imports NetSDKCS
Imports DevExpress.XtraEditors
Imports System.Runtime.InteropServices
Imports dralaVia.AscDemo


Partial Public Class XtraFaceDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Deletes each selected employee from each selected terminal. It opens one device session per
    ''' terminal, runs one delete sequence per employee row, and logs out once after that terminal's
    ''' employees are done.
    ''' </summary>
    Private Sub btnDeleteFrmDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteFrmDevice.Click

        Dim c As Long
        Dim deviceLoc As String

        ' The checks run in this order and each returns before any control is disabled, so a
        ' failed check leaves the form usable.
        If GridView1.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Return
        End If

        If GridView2.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select Employee</size>", "<size=9>Error</size>")
            Return
        End If

        If TextPassword.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please Enter Login Password</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Return
        End If

        ' This check ignores case. btnClearAdmin compares case-sensitively.
        If TextPassword.Text.ToLower <> Common.PASSWORD.ToLower Then
            XtraMessageBox.Show(ulf, "<size=10>Login Password Incorrect</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Return
        End If

        ' The prompt text and title come from Common.res_man for the culture Common.cul. Anything
        ' other than Yes leaves the form untouched.
        If XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("askdelete", Common.cul) & "</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim ctrl As Control
            ' Disabling every top-level control stops the buttons being pressed again while
            ' Application.DoEvents lets the UI repaint during the long device loop. The controls
            ' are re-enabled at the end of the handler, or early on the HKSeries failure exit.
            For Each ctrl In Me.Controls
                ctrl.Enabled = False
            Next
            Cursor = Cursors.WaitCursor
            Dim ids As String = ""
            Dim selectedRowHandlesForMachine As Integer() = GridView1.GetSelectedRows()
            Dim objMachine(selectedRowHandlesForMachine.Length - 1) As Object
            ' Group rows are skipped. Every other selected row is a terminal, and its ID_NO must
            ' parse as Long below or the handler throws.
            For Each selectionRowForMachine In selectedRowHandlesForMachine
                If Not GridView1.IsGroupRow(selectionRowForMachine) Then
                    Dim DevID As String = GridView1.GetRowCellValue(selectionRowForMachine, "ID_NO").ToString().Trim()
                    Dim IsOnline As Boolean = False
                    c = CLng(DevID)
                    Dim Port As Long = 1261
                    deviceLoc = GridView1.GetRowCellValue(selectionRowForMachine, "LOCATION").ToString().Trim()
                    Dim dLocation As String = Trim(deviceLoc)
                    ' DeviceType is compared against whole strings. Only the "TrueFace" and
                    ' "HKSeries" branches make device calls; a row of any other type moves on to
                    ' the next terminal.
                    If GridView1.GetRowCellValue(selectionRowForMachine, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then

                    ElseIf GridView1.GetRowCellValue(selectionRowForMachine, "DeviceType") = "TrueFace" Then
                        ' For this device type the LOCATION column holds the address that is
                        ' passed to the login.
                        Dim IPAddress As String = GridView1.GetRowCellValue(selectionRowForMachine, "LOCATION").ToString().Trim()
                        ' The credentials come from application settings, so every TrueFace
                        ' terminal uses the same login. HKSeries rows read their own HLogin and
                        ' HPassword columns instead.
                        Dim userName As String = My.Settings.TrueFaceUserName
                        Dim userPassword As String = My.Settings.TrueFacePassword
                        Dim permission As Integer = -1
                        Dim errMsg As String = ""
                        Dim DeviceInfo As New NET_DEVICEINFO_Ex
                        ' 37777 is the fallback port. If the "commkey" cell converts, for example
                        ' "37778", it replaces the fallback; if the cell is empty or not numeric,
                        ' the exception is swallowed and 37777 stays. A value above 65535 gets
                        ' past the Try but makes CUShort throw at the login call.
                        Dim HPort As UInt32 = 37777
                        Try
                            HPort = Convert.ToUInt32(GridView1.GetRowCellValue(selectionRowForMachine, GridView1.Columns("commkey")))
                        Catch ex As Exception
                        End Try

                        ' m_LoginID is a form field that is reused for every terminal. IntPtr.Zero
                        ' means the login failed, so the message is shown and this terminal's
                        ' employees are skipped.
                        m_LoginID = NETClient.LoginWithHighLevelSecurity(IPAddress.Trim, CUShort(HPort), userName.Trim, userPassword.Trim, EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, DeviceInfo)
                        If m_LoginID = IntPtr.Zero Then
                            XtraMessageBox.Show(ulf, "<size=10>Unable To Connect Device</size>", "Failed")
                        Else
                            ' The employee selection is read again for each terminal, so every
                            ' terminal gets the same list of rows.
                            Dim selectedRowHandles1 As Integer() = GridView2.GetSelectedRows()
                            Dim obj1(selectedRowHandles1.Length - 1) As Object

                            For i As Integer = 0 To selectedRowHandles1.Length - 1
                                Dim rowHandle1 As Long = selectedRowHandles1(i)
                                If Not GridView2.IsGroupRow(rowHandle1) Then
                                    Dim dsUser As New DataSet
                                    Dim EnrollNo As String = GridView2.GetRowCellValue(rowHandle1, "EnrollNumber").ToString.Trim
                                    Dim UName1 As String = GridView2.GetRowCellValue(rowHandle1, "UserName").ToString.Trim
                                    Dim CardNumber As String = GridView2.GetRowCellValue(rowHandle1, "Cardnumber").ToString.Trim
                                    XtraMasterTest.LabelControlStatus.Text = "Uploading Face Template " + EnrollNo + " In DeviceId " + DevID
                                    ' The count uses the full selection length, group rows
                                    ' included. For the second of five selected rows the label
                                    ' reads "2 of 5".
                                    XtraMasterTest.LabelControlCount.Text = "Uploading Face " + CStr(i + 1) + " of " + CStr(selectedRowHandles1.Length)
                                    Application.DoEvents()

                                    ' Only szUserID is read back, as the ID handed to the face
                                    ' removal request below.
                                    m_UserInfo.szUserID = EnrollNo
                                    m_UserInfo.szName = UName1
                                    ' FingerNumber picks the extra record to remove: "50" removes
                                    ' the face, "11" removes the card. The user record below is
                                    ' removed for every selected row either way.
                                    If GridView2.GetRowCellValue(rowHandle1, "FingerNumber").ToString.Trim = "50" Then

                                        Try
                                            Dim stuInput As New NET_IN_ACCESS_FACE_SERVICE_REMOVE()
                                            ' Each request struct records its own marshalled size
                                            ' in dwSize before it is copied into unmanaged memory.
                                            stuInput.dwSize = CType(Marshal.SizeOf(GetType(NET_IN_ACCESS_FACE_SERVICE_REMOVE)), UInteger)
                                            ' nUserNum = 1 limits the call to one user, and only
                                            ' element 0 of the ID array is filled.
                                            stuInput.nUserNum = 1
                                            stuInput.szUserID = New NET_IN_ACCESS_FACE_SERVICE_UserID(ListViewCount - 1) {}
                                            stuInput.szUserID(0) = New NET_IN_ACCESS_FACE_SERVICE_UserID() With {.userID = m_UserInfo.szUserID}

                                            Dim stuOutput As New NET_OUT_ACCESS_FACE_SERVICE_REMOVE()
                                            stuOutput.dwSize = CType(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FACE_SERVICE_REMOVE)), UInteger)
                                            stuOutput.nMaxRetNum = 1

                                            stuOutput.pFailCode = IntPtr.Zero

                                            ' The SDK writes the per-user result through
                                            ' pFailCode. It is read back below only when the call
                                            ' returns False.
                                            stuOutput.pFailCode = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_EM_FAILCODE)))
                                            Marshal.StructureToPtr(New NET_EM_FAILCODE, stuOutput.pFailCode, True)

                                            Dim pInbuf As IntPtr = IntPtr.Zero
                                            pInbuf = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_IN_ACCESS_FACE_SERVICE_REMOVE)))
                                            ' OperateAccessFaceService takes raw pointers, so the
                                            ' input and output structs are copied into unmanaged
                                            ' buffers. Those copies, not the managed structs, are
                                            ' what the SDK sees.
                                            Marshal.StructureToPtr(stuInput, pInbuf, True)

                                            Dim pOutbuf As IntPtr = IntPtr.Zero
                                            pOutbuf = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FACE_SERVICE_REMOVE)))
                                            Marshal.StructureToPtr(stuOutput, pOutbuf, True)

                                            ' m_WaitTime is a form field passed as the call's
                                            ' timeout. A False result sends the code to read the
                                            ' fail code below.
                                            Dim Result As Boolean = NETClient.OperateAccessFaceService(m_LoginID, EM_NET_ACCESS_CTL_FACE_SERVICE.REMOVE, pInbuf, pOutbuf, m_WaitTime)
                                            ' The output struct is read back from pOutbuf because
                                            ' the SDK writes into the unmanaged copy. Its
                                            ' pFailCode is the same block allocated above.
                                            Dim struOutput1 As NET_OUT_ACCESS_FACE_SERVICE_REMOVE = DirectCast(Marshal.PtrToStructure(pOutbuf, GetType(NET_OUT_ACCESS_FACE_SERVICE_REMOVE)), NET_OUT_ACCESS_FACE_SERVICE_REMOVE)
                                            Dim emCode As EM_FAILCODE = EM_FAILCODE.NOERROR
                                            If Not Result Then
                                                emCode = (CType(Marshal.PtrToStructure(struOutput1.pFailCode, GetType(NET_EM_FAILCODE)), NET_EM_FAILCODE)).emCode
                                            End If
                                            ' All three unmanaged blocks are freed before the
                                            ' result is acted on, so the Continue For that follows
                                            ' leaves nothing allocated.
                                            Marshal.FreeHGlobal(stuOutput.pFailCode)
                                            Marshal.FreeHGlobal(pInbuf)
                                            Marshal.FreeHGlobal(pOutbuf)
                                            ' A failure whose code is not NOERROR skips the rest
                                            ' of this employee, so the card and user removals are
                                            ' not attempted. Success, or a failure that reports
                                            ' NOERROR, goes on to them.
                                            If Not Result Then
                                                If emCode = EM_FAILCODE.NOERROR Then

                                                Else
                                                    Continue For
                                                End If
                                            Else


                                            End If
                                        Catch ex As Exception
                                            ' An exception here is logged through Common.LogPost
                                            ' and the employee is skipped, including the card and
                                            ' user removals.
                                            Common.LogPost("Face removal error for User " + EnrollNo + " In DeviceId " + DevID + ": " + ex.Message)
                                            Continue For
                                        End Try

                                    End If
                                    ' Card removal is keyed by the row's Cardnumber value. Any
                                    ' exception is swallowed, so the user removal below still runs
                                    ' for this row.
                                    If GridView2.GetRowCellValue(rowHandle1, "FingerNumber").ToString.Trim = "11" Then
                                        Try
                                            ' The fail-code array has one slot to match the single
                                            ' card, and 3000 is passed as the wait time.
                                            Dim failCodes As NET_EM_FAILCODE() = New NET_EM_FAILCODE(0) {}
                                            Dim cards As String() = New String() {CardNumber}

                                            If NETClient.RemoveOperateAccessCardService(m_LoginID, cards, failCodes, 3000) Then

                                            Else
                                                For j As Integer = 0 To failCodes.Length - 1
                                                Next
                                            End If
                                        Catch ex As Exception

                                        End Try

                                    End If
                                    ' The user record is removed by EnrollNo, passed in a
                                    ' one-element array, for every employee row that reaches this
                                    ' point.
                                    Dim failCodes1 As NET_EM_FAILCODE() = New NET_EM_FAILCODE(0) {}
                                    Dim cards1 As String() = New String() {EnrollNo}

                                    If NETClient.RemoveOperateAccessUserService(m_LoginID, cards1, failCodes1, 3000) Then

                                    Else
                                        For j As Integer = 0 To failCodes1.Length - 1
                                        Next
                                    End If

                                End If
                            Next
                            ' One logout per terminal, after all its employees. m_LoginID is
                            ' overwritten by the next TrueFace login.
                            NETClient.Logout(m_LoginID)

                        End If


                    ElseIf GridView1.GetRowCellValue(selectionRowForMachine, "DeviceType") = "HKSeries" Then

                        ' A new Common instance is created for each terminal. The login fills
                        ' HKDeviceInfo and sets permission to the value that is then passed as the
                        ' session argument to the CHCNetSDK calls and to HikvisionLogOut.
                        Dim HKObj As Common
                        HKObj = New Common
                        Dim HKDeviceInfo As CHCNetSDK.NET_DVR_DEVICEINFO_V40
                        HKDeviceInfo = New CHCNetSDK.NET_DVR_DEVICEINFO_V40
                        Dim IPAddress As String = GridView1.GetRowCellValue(selectionRowForMachine, "LOCATION").ToString().Trim()
                        Dim username As String = Trim(GridView1.GetRowCellValue(selectionRowForMachine, "HLogin").ToString().Trim())
                        Dim passwrd As String = Trim(GridView1.GetRowCellValue(selectionRowForMachine, "HPassword").ToString().Trim())
                        Dim permission As Integer = -1
                        Dim errMsg As String = ""

                        Dim result As Boolean = HKObj.HikvisionLogin(IPAddress, username, passwrd, HKDeviceInfo, permission, errMsg)
                        ' A failed login either shows errMsg or, when errMsg is empty, goes
                        ' straight to the next terminal. Either way no employee is processed for
                        ' this terminal.
                        If result = False Then
                            If errMsg <> "" Then

                                XtraMessageBox.Show(ulf, "<size=10>" & errMsg & "</size>", "Failed")
                                XtraMasterTest.LabelControlStatus.Text = ""
                                Application.DoEvents()

                            Else
                                Continue For
                            End If
                        Else

                            ' A login that returns True but still reports a message is treated as
                            ' unusable: the message is shown, the session is logged out and no
                            ' employees are deleted.
                            If errMsg <> "" Then

                                XtraMessageBox.Show(ulf, "<size=10>" & errMsg & "</size>", "Failed")
                                XtraMasterTest.LabelControlStatus.Text = ""
                                Application.DoEvents()
                                result = HKObj.HikvisionLogOut(permission)
                            Else
                                XtraMasterTest.LabelControlStatus.Text = ""
                                Application.DoEvents()
                                ' Each employee gets two steps: a PUT that asks the terminal to
                                ' delete the user, then a GET loop that reads the deletion
                                ' progress.
                                Dim selectedRowHandles As Integer() = GridView2.GetSelectedRows()
                                Dim obj(selectedRowHandles.Length - 1) As Object

                                For Each selectionRow As Integer In selectedRowHandles
                                    If Not GridView2.IsGroupRow(selectionRow) Then

                                        Dim EnrollNo As String = GridView2.GetRowCellValue(selectionRow, "EnrollNumber").ToString.Trim
                                        XtraMasterTest.LabelControlStatus.Text = "Deleting Template " + EnrollNo
                                        Application.DoEvents()
                                        Common.LogPost("Delete User " + EnrollNo + " From DeviceId " + DevID)

                                        Const dwOutBuffSize As Integer = 1024
                                        ' Both 1024-byte buffers are zeroed, and their sizes are
                                        ' passed in as dwOutBuffSize, so the SDK has a clean,
                                        ' bounded area for its reply and status.
                                        Dim pOutBuff As IntPtr = Marshal.AllocHGlobal(1024)
                                        Dim pStatusBuff As IntPtr = Marshal.AllocHGlobal(1024)

                                        For j As Integer = 0 To 1023
                                            Marshal.WriteByte(pOutBuff, j, 0)
                                            Marshal.WriteByte(pStatusBuff, j, 0)
                                        Next

                                        Dim m_lUserCfg As CHCNetSDK.NET_DVR_XML_CONFIG_INPUT = New CHCNetSDK.NET_DVR_XML_CONFIG_INPUT()
                                        Dim struOutput As CHCNetSDK.NET_DVR_XML_CONFIG_OUTPUT = New CHCNetSDK.NET_DVR_XML_CONFIG_OUTPUT()

                                        ' The request line is passed as ANSI text. Its length is
                                        ' the string's character count, which is the same as its
                                        ' byte count for this ASCII URL.
                                        Dim strURL As String = "PUT /ISAPI/AccessControl/UserInfoDetail/Delete?format=json"
                                        Dim ptrURL = Marshal.StringToHGlobalAnsi(strURL)
                                        m_lUserCfg.dwSize = CUInt(Marshal.SizeOf(m_lUserCfg))
                                        m_lUserCfg.lpRequestUrl = ptrURL
                                        m_lUserCfg.dwRequestUrlLen = CType(strURL.Length, UInteger)
                                        Dim userInfoDetailCfg As New CUserInfoDetailCfg
                                        userInfoDetailCfg.UserInfoDetail = New CUserInfoDetail
                                        ' The body names a single employee by number, using mode
                                        ' "byEmployeeNo" with one entry in EmployeeNoList.
                                        userInfoDetailCfg.UserInfoDetail.mode = "byEmployeeNo"
                                        userInfoDetailCfg.UserInfoDetail.EmployeeNoList = New List(Of CEmployeeNoList)()

                                        Dim EmployeeNoList As New CEmployeeNoList
                                        EmployeeNoList.employeeNo = EnrollNo

                                        userInfoDetailCfg.UserInfoDetail.EmployeeNoList.Add(EmployeeNoList)

                                        Dim strInbuffer As String = JsonConvert.SerializeObject(userInfoDetailCfg)
                                        Dim ptr1 = Marshal.StringToHGlobalAnsi(strInbuffer)
                                        m_lUserCfg.lpInBuffer = ptr1
                                        ' The body length is given as the character count of the
                                        ' serialized JSON text.
                                        m_lUserCfg.dwInBufferSize = CType(strInbuffer.Length, UInteger)

                                        struOutput.dwSize = CUInt(Marshal.SizeOf(struOutput))
                                        struOutput.lpOutBuffer = pOutBuff
                                        struOutput.dwOutBufferSize = CType(dwOutBuffSize, UInteger)
                                        struOutput.lpStatusBuffer = pStatusBuff
                                        struOutput.dwStatusSize = CType(dwOutBuffSize, UInteger)
                                        Dim ptrUserCfg As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(m_lUserCfg))
                                        ' Both structs are copied to unmanaged memory only after
                                        ' every pointer field is set, because changes to the
                                        ' managed copies after this would not reach the SDK.
                                        Marshal.StructureToPtr(m_lUserCfg, ptrUserCfg, False)

                                        Dim ptrOutput As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(struOutput))
                                        Marshal.StructureToPtr(struOutput, ptrOutput, False)

                                        ' If the delete request fails, all six allocations are
                                        ' freed, the session is logged out, the form is restored
                                        ' and the whole handler exits. The remaining employees and
                                        ' terminals are not processed, and no "Task Completed"
                                        ' message appears.
                                        If Not CHCNetSDK.NET_DVR_STDXMLConfig(permission, ptrUserCfg, ptrOutput) Then
                                            Marshal.FreeHGlobal(pOutBuff)
                                            Marshal.FreeHGlobal(pStatusBuff)
                                            Marshal.FreeHGlobal(ptr1)
                                            Marshal.FreeHGlobal(ptrUserCfg)
                                            Marshal.FreeHGlobal(ptrOutput)
                                            Marshal.FreeHGlobal(ptrURL)
                                            HKObj.HikvisionLogOut(permission)
                                            For Each ctrl In Me.Controls
                                                ctrl.Enabled = True
                                            Next
                                            XtraMasterTest.LabelControlStatus.Text = ""
                                            Cursor = Cursors.Default
                                            Exit Sub
                                        Else
                                            ' On success the same six blocks are freed straight
                                            ' away. The reply left in pOutBuff is not read.
                                            Marshal.FreeHGlobal(pOutBuff)
                                            Marshal.FreeHGlobal(pStatusBuff)
                                            Marshal.FreeHGlobal(ptr1)
                                            Marshal.FreeHGlobal(ptrUserCfg)
                                            Marshal.FreeHGlobal(ptrOutput)
                                            Marshal.FreeHGlobal(ptrURL)
                                        End If

                                        ' -1 marks m_lDelUserCfgHandle as having no open handle. A
                                        ' handle still open from an earlier pass is stopped before
                                        ' a new one is started. If the stop fails, the old value
                                        ' is simply overwritten by the start below.
                                        If m_lDelUserCfgHandle <> -1 Then
                                            If CHCNetSDK.NET_DVR_StopRemoteConfig(m_lDelUserCfgHandle) Then
                                                m_lDelUserCfgHandle = -1
                                            End If
                                        End If

                                        ' This GET reads the progress of the deletion that the PUT
                                        ' above just requested.
                                        Dim strGetCfg As String = "GET /ISAPI/AccessControl/UserInfoDetail/DeleteProcess?format=json"
                                        Dim ptrURL1 = Marshal.StringToHGlobalAnsi(strGetCfg)
                                        ' ptrURL1 must stay allocated while the handle is in use.
                                        ' It is freed below if start fails, otherwise
                                        ' after the stop.
                                        m_lDelUserCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(permission, CHCNetSDK.NET_DVR_JSON_CONFIG, ptrURL1, strGetCfg.Length, Nothing, IntPtr.Zero)

                                        ' A negative handle means the progress query could not
                                        ' start. Only its URL is freed, and the code moves on to
                                        ' the next employee without checking progress.
                                        If (m_lDelUserCfgHandle < 0) Then
                                            Marshal.FreeHGlobal(ptrURL1)
                                        Else

                                            Dim ptrDelUserInfo As IntPtr = Marshal.AllocHGlobal(1024)

                                            ' Zeroing means PtrToStringAnsi below stops at the
                                            ' end of the reply instead of reading stray bytes.
                                            For j As Integer = 0 To 1023
                                                Marshal.WriteByte(ptrDelUserInfo, j, 0)
                                            Next

                                            Dim dwState As Integer = CHCNetSDK.NET_SDK_GET_NEXT_STATUS_SUCCESS

                                            ' NEED_WAIT sleeps 10 ms and polls again. FAILED polls
                                            ' again at once. SUCCESS, FINISH, 1004 and any state
                                            ' not listed end the loop, so at most one SUCCESS
                                            ' reply is parsed.
                                            While True
                                                dwState = CHCNetSDK.NET_DVR_GetNextRemoteConfig(m_lDelUserCfgHandle, ptrDelUserInfo, 1024)

                                                If dwState = (-1) Then
                                                    Dim nErr As UInteger = CHCNetSDK.NET_DVR_GetLastError()
                                                End If

                                                ' The reply is read as ANSI text from the fixed
                                                ' 1024-byte buffer on every pass, before the state
                                                ' is examined.
                                                Dim strDelTime As String = Marshal.PtrToStringAnsi(ptrDelUserInfo)

                                                If dwState = CHCNetSDK.NET_SDK_GET_NEXT_STATUS_NEED_WAIT Then
                                                    Thread.Sleep(10)
                                                    Continue While

                                                ElseIf dwState = CHCNetSDK.NET_SDK_GET_NEXT_STATUS_FAILED Then

                                                ElseIf dwState = CHCNetSDK.NET_SDK_GET_NEXT_STATUS_SUCCESS Then
                                                    Dim deleteProcessCfg As New CUserInfoDetailDeleteProcessCfg
                                                    ' The reply is first parsed as delete progress. If
                                                    ' it has no UserInfoDetailDeleteProcess section, it
                                                    ' is parsed again as a plain response status. Every
                                                    ' outcome of this branch, "processing" included,
                                                    ' then leaves the loop.
                                                    deleteProcessCfg = JsonConvert.DeserializeObject(Of CUserInfoDetailDeleteProcessCfg)(strDelTime)

                                                    If deleteProcessCfg.UserInfoDetailDeleteProcess Is Nothing Then
                                                        Dim Status = New CResponseStatus
                                                        Status = JsonConvert.DeserializeObject(Of CResponseStatus)(strDelTime)

                                                        If (Status.statusCode = 1) Then


                                                        Else

                                                        End If
                                                        Exit While
                                                    Else
                                                        If deleteProcessCfg.UserInfoDetailDeleteProcess.status = "success" Then


                                                        ElseIf deleteProcessCfg.UserInfoDetailDeleteProcess.status = "failed" Then
                                                            Exit While

                                                        ElseIf deleteProcessCfg.UserInfoDetailDeleteProcess.status = "processing" Then

                                                        End If
                                                    End If

                                                    Exit While

                                                ElseIf dwState = CHCNetSDK.NET_SDK_GET_NEXT_STATUS_FINISH Then

                                                    Exit While

                                                ElseIf dwState = 1004 Then

                                                    Exit While
                                                Else
                                                    Exit While
                                                End If
                                            End While

                                            ' The loop buffer is freed first. The handle is reset
                                            ' to -1 only if the stop succeeds, so the next
                                            ' employee's pre-start check can stop it again.
                                            Marshal.FreeHGlobal(ptrDelUserInfo)

                                            If m_lDelUserCfgHandle <> -1 Then
                                                If CHCNetSDK.NET_DVR_StopRemoteConfig(m_lDelUserCfgHandle) Then
                                                    m_lDelUserCfgHandle = -1
                                                End If
                                            End If
                                            Marshal.FreeHGlobal(ptrURL1)
                                        End If
                                    End If
                                Next
                                ' The session is logged out once, after every selected employee
                                ' has been processed on this terminal.
                                HKObj.HikvisionLogOut(permission)

                            End If
                        End If

                    Else


                    End If


                Else
                    Continue For
                End If
            Next

            ' The form is restored for every run that reaches here. The password is cleared, so
            ' each run must type it again, and "Task Completed" is shown whatever the individual
            ' device calls returned.
            For Each ctrl In Me.Controls
                ctrl.Enabled = True
            Next
            TextPassword.Text = ""
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
            Cursor = Cursors.Default
            XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "<size=9>Information</size>")

        End If

    End Sub
    ''' <summary>
    ''' Needs only a terminal selection, not an employee. It runs the same password, confirmation,
    ''' lock-out and restore sequence over the selected terminals, classifying each one by its
    ''' DeviceType column.
    ''' </summary>
    Private Sub btnClearAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAdmin.Click
        Dim c As Long
        Dim deviceLoc As String
        Dim ds As DataSet
        ds = New DataSet
        Dim machineId As Long
        machineId = 0

        If GridView1.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Return
        End If

        If TextPassword.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please Enter Login Password</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Return
        End If
        If TextPassword.Text <> Common.PASSWORD Then
            XtraMessageBox.Show(ulf, "<size=10>Login Password Incorrect</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Return
        End If

        ' The question text is fixed English; only the dialog title comes from the resource
        ' manager.
        If XtraMessageBox.Show(ulf, "<size=10>Are you sure to clear admin for selected machine</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then


            Dim ctrl As Control
            Cursor = Cursors.WaitCursor
            For Each ctrl In Me.Controls
                ctrl.Enabled = False
            Next
            Dim ids As String = ""
            Dim selectedRowHandlesForMachine As Integer() = GridView1.GetSelectedRows()
            Dim objMachine(selectedRowHandlesForMachine.Length - 1) As Object
            For Each selectionRowForMachine In selectedRowHandlesForMachine
                If Not GridView1.IsGroupRow(selectionRowForMachine) Then
                    Dim DevID As String = GridView1.GetRowCellValue(selectionRowForMachine, "ID_NO").ToString().Trim()
                    Dim IsOnline As Boolean = False
                    ' As in the delete handler, ID_NO has to parse as Long, or CLng throws here.
                    c = CLng(DevID)
                    Dim Port As Long = 1261
                    deviceLoc = GridView1.GetRowCellValue(selectionRowForMachine, "LOCATION").ToString().Trim()
                    Dim dLocation As String = Trim(deviceLoc)
                    ' Both of these branches compare DeviceType against whole strings. The second
                    ' accepts either of two type names.
                    If GridView1.GetRowCellValue(selectionRowForMachine, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then


                    ElseIf GridView1.GetRowCellValue(selectionRowForMachine, "DeviceType") = "ZK(TFT)" Or GridView1.GetRowCellValue(selectionRowForMachine, "DeviceType") = "Bio-1Pro/ATF305Pro/ATF686Pro" Then

                    Else


                    End If


                Else
                    Continue For
                End If
            Next

            For Each ctrl In Me.Controls
                ctrl.Enabled = True
            Next
            ' Clearing the password means the next clear-admin or delete run has to be authorised
            ' again.
            TextPassword.Text = ""
            Cursor = Cursors.Default
            XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "<size=9>Information</size>")

        End If


    End Sub

    ''' <summary>
    ''' Closes the form.
    ''' </summary>
    Private Sub SimpleButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub


End Class
