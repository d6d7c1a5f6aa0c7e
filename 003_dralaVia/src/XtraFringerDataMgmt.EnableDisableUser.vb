' Enable and Disable buttons share one routine that turns the chosen employees on or off on every
' selected terminal. For each terminal row in the first grid, its DeviceType picks a device SDK,
' which opens a connection (USB or network, or a login), sends one enable or disable call per
' selected employee row from the second grid, and then closes the connection. Progress is shown on
' the status label of another form, with Application.DoEvents after each change so the label
' repaints during the blocking device calls. Some failed terminals are gathered in a list and
' shown together in one message at the end; others show their own message box during the loop.
' Connection handles, the SDK buffers and the user record live in variables that every terminal
' iteration reuses and overwrites.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data
Imports DevExpress.XtraSplashScreen

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports zkemkeeper
Imports dralaVia.Classes.tft
Imports Newtonsoft.Json

Imports dralaVia.Classes.FingerService

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs the whole job for every selected terminal; enbleValue True enables and False disables.
    ''' Terminal families are chosen by comparing the DeviceType cell with fixed strings, and a
    ''' terminal whose type matches none of the branches is passed over with no message.
    ''' </summary>
    Private Sub EnableDiableUser(enbleValue As Boolean)
        ' Both grids need at least one selected row, or the routine stops here before any control
        ' is disabled or any connection is made.
        If GridView1.GetSelectedRows.Count = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Return
        End If
        If GridView2.GetSelectedRows.Count = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Please select Employee</size>", "<size=9>Error</size>")
            Return
        End If


        Dim sSql As String = ""
        Dim iMachineID, iConnectionNumber As Long
        Dim strIP As String
        Dim iFPIndex As Long
        Dim iFingerIndex As Long
        Dim Connected As Boolean
        Dim strTmp As String
        Dim ret As Integer
        Dim IPPort, timeout, ParentConn, TimeOut1A As Long
        Me.Cursor = Cursors.WaitCursor
        ' Every control stays disabled while Application.DoEvents repaints the screen, so the
        ' buttons cannot start a second run in the middle of the loop. They are re-enabled when
        ' the outer loop ends or is left by an error.
        For Each ctl As Control In Controls
            ctl.Enabled = False
        Next

        ' Row handles are read once, so the terminal list cannot change while DoEvents lets the
        ' user click in the grid.
        Dim selectedRowHandles As Int32() = GridView1.GetSelectedRows()
        ' This array is created with one slot per selected terminal but nothing is put in it, so
        ' every element stays Nothing.
        Dim selectedDataRowsObjects As Object() = New Object(selectedRowHandles.Length - 1) {}
        ' Collects the addresses of terminals that failed in the branches that report failures
        ' here rather than in a message box; it is read after the loop.
        Dim items As New List(Of String)()
        ' The Try has a Finally but no Catch, so an exception from any device call or conversion
        ' leaves the routine only after the controls and the cursor are restored, and the summary
        ' message below is skipped.
        Try
        For i As Integer = 0 To selectedRowHandles.Length - 1
            Dim selectedRowHandle As Int32 = selectedRowHandles(i)
            ' Group rows have no cell data and are skipped; the employee loops below skip them the
            ' same way.
            If GridView1.IsGroupRow(selectedRowHandle) Then
                Continue For
            End If
            ' ID_NO is the terminal number; several branches convert it with CLng, which throws if
            ' the text is not numeric.
            Dim DeviceConnId As String = GridView1.GetRowCellValue(selectedRowHandle, "ID_NO").ToString().Trim()
            If enbleValue Then
                Common.LogPost("Device User Enable; Device ID: " & DeviceConnId)
            ElseIf enbleValue = False Then
                Common.LogPost("Device User Disable; Device ID: " & DeviceConnId)
            End If
            ' DeviceType comes back as Object and is compared as a string through late binding;
            ' this first branch uses the FK_ functions brought in by the imports.
            If GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then


                sSql = "select * from tblmachine where ID_NO='" + DeviceConnId + "'"
                Connected = False
                iMachineID = CLng(DeviceConnId)
                ' iConnectionNumber is passed to the connect call as shown; this branch and the VF
                ' branch use the same value.
                iConnectionNumber = 1261
                strIP = GridView1.GetRowCellValue(selectedRowHandle, "LOCATION").ToString().Trim()
                strTmp = Trim(strIP)
                XtraMasterTest.LabelControlStatus.Text = "Connecting " + strTmp + "..."

                Application.DoEvents()
                ' The port and timeout variables are Long but assigned from strings, which VB
                ' converts on assignment (for example "5005" becomes 5005).
                IPPort = "5005"
                timeout = "0"
                TimeOut1A = "5000"
                ParentConn = 0
                ' An A_R value of "S" makes the terminal connect over USB; any other value uses
                ' the network address held in LOCATION.
                If GridView1.GetRowCellValue(selectedRowHandle, "A_R").ToString().Trim() = "S" Then
                    iFPIndex = FK_ConnectUSB(iMachineID, iConnectionNumber)
                Else

                    strTmp = Trim(strIP)
                    IPPort = "5005"
                    timeout = "0"
                    TimeOut1A = "5000"
                    ParentConn = 0
                    iFPIndex = FK_ConnectNet(iMachineID, strTmp, IPPort, TimeOut1A, ParentConn, timeout, iConnectionNumber)

                End If

                ' The connect calls return a positive handle on success; zero or a negative value
                ' is treated as not connected.
                If iFPIndex > 0 Then
                    Connected = True
                Else
                    Connected = False
                End If

                If Connected Then
                    Dim SerialNumber As String
                    ' A buffer of 256 spaces is passed so the SDK can write the serial number into
                    ' it; Trim removes the unused padding before it is compared.
                    SerialNumber = New String(" ", 256)
                    ret = FK_GetProductData(iFPIndex, 1, SerialNumber) '1 SerialNumber
                    ' The serial check runs only when a license key is set. A serial that is not
                    ' contained in DeviceSerialNo closes the connection and skips to the next
                    ' terminal, so the later FK_DisConnect at the end of this branch is not
                    ' reached for it.
                    If license.LicenseKey <> "" Then
                        If license.DeviceSerialNo.Contains(SerialNumber.Trim) Then
                        Else
                            FK_DisConnect(iFPIndex)
                            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " & SerialNumber & "</size>", "Failed")
                            Continue For
                        End If
                    End If

                    Dim selectedRowHandles2 As Int32() = GridView2.GetSelectedRows()
                    Dim selectedDataRowsObjects2 As Object() = New Object(selectedRowHandles2.Length - 1) {}

                    ' Every selected employee is processed while the single connection opened
                    ' above stays open.
                    For j As Integer = 0 To selectedRowHandles2.Length - 1
                        Dim selectedRowHandle2 As Int32 = selectedRowHandles2(j)
                        If GridView2.IsGroupRow(selectedRowHandle2) Then
                            Continue For
                        End If

                        Dim iEnrollNum As String = GridView2.GetRowCellValue(selectedRowHandle2, "EnrollNumber").ToString().Trim

                        ' FingerNumber text is converted implicitly to Long, so "3" becomes 3 and
                        ' non-numeric text throws and ends the whole run.
                        iFingerIndex = GridView2.GetRowCellValue(selectedRowHandle2, "FingerNumber").ToString().Trim
                        ' Only employees whose own DeviceType matches this terminal family are
                        ' sent; the rest are skipped without a message.
                        If (Trim(GridView2.GetRowCellValue(selectedRowHandle2, "DeviceType").ToString().Trim) = "Bio") Then
                            If enbleValue = True Then
                                XtraMasterTest.LabelControlStatus.Text = "Enabling User " & iEnrollNum & " In Device " & strTmp
                                Application.DoEvents()
                            Else
                                XtraMasterTest.LabelControlStatus.Text = "Disabling   User " & iEnrollNum & " In Device " & strTmp
                                Application.DoEvents()
                            End If
                            ' Terminals that report string ID support get the enroll number as
                            ' text; otherwise the older call is used. CInt(True) is -1 and
                            ' CInt(False) is 0, so enabling passes -1 and disabling passes 0.
                            If FK_GetIsSupportStringID(CInt(iFPIndex)) = 1 Then
                                ret = FK_EnableUser_StringID(iFPIndex, iEnrollNum, iFingerIndex, CInt(enbleValue))
                            Else
                                ret = FK_EnableUser(iFPIndex, iEnrollNum, iFingerIndex, CInt(enbleValue))
                            End If

                        End If
                    Next
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Device No: " & DeviceConnId & " Not connected..</size>", "Information")
                End If
                ' This disconnect also runs when the connect failed, with the non-positive handle
                ' from above.
                FK_DisConnect(iFPIndex)
            ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "ZK(TFT)" Or GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "Bio-1Pro/ATF305Pro/ATF686Pro" Then
                Dim itest As Integer
                Dim vpszIPAddress As String
                Dim vpszNetPort As String
                Dim vpszNetPassword As String
                Dim vnTimeOut As Integer

                vpszIPAddress = ""
                vpszNetPort = ""
                vpszNetPassword = ""

                ' The commkey column is read as the communication password even though the
                ' variable is named vnTimeOut; text that is not an integer throws here.
                vnTimeOut = Convert.ToInt32(GridView1.GetRowCellValue(selectedRowHandle, "commkey").ToString().Trim())
                strTmp = GridView1.GetRowCellValue(selectedRowHandle, "LOCATION").ToString().Trim()
                strTmp = Trim(strTmp)
                XtraMasterTest.LabelControlStatus.Text = "Connecting " + strTmp + "..."

                Application.DoEvents()
                Connected = False

                ' itest takes element i of the array that is never filled, so Nothing converts to
                ' 0 and 0 is the machine number passed to every call on this object.
                itest = selectedDataRowsObjects(i)
                Dim clsFun As New Common
                Dim objCZKEM1 As New CZKEM
                ' The password has to be set before Connect_Net, because it is used while the
                ' connection is made.
                objCZKEM1.SetCommPassword(Convert.ToInt32(vnTimeOut))
                Connected = objCZKEM1.Connect_Net(strTmp, 4370)

                If Connected = True Then

                    ' The terminal is switched off for input while users are changed; it is
                    ' switched back on at the end of this branch, after RefreshData.
                    objCZKEM1.EnableDevice(itest, False)

                    ' Unlike the first branch, this loop does not check the employee's DeviceType,
                    ' so every selected employee is sent to this terminal.
                    Dim selectedRowHandles2 As Int32() = GridView2.GetSelectedRows()
                    Dim selectedDataRowsObjects2 As Object() = New Object(selectedRowHandles2.Length - 1) {}

                    For j As Integer = 0 To selectedRowHandles2.Length - 1
                        Dim selectedRowHandle2 As Int32 = selectedRowHandles2(j)
                        If GridView2.IsGroupRow(selectedRowHandle2) Then
                            Continue For
                        End If
                        Dim myData As New DataSet
                        Dim sdwEnrollNumber As String = GridView2.GetRowCellValue(selectedRowHandle2, "EnrollNumber").ToString().Trim
                        If enbleValue = True Then
                            XtraMasterTest.LabelControlStatus.Text = "Enabling User " & sdwEnrollNumber & " In Device " & strTmp
                            Application.DoEvents()
                        Else
                            XtraMasterTest.LabelControlStatus.Text = "Disabling   User " & sdwEnrollNumber & " In Device " & strTmp
                            Application.DoEvents()
                        End If
                        Dim sdwEnrollNumberr As String
                        ' A numeric enroll number passes through Double, which drops leading
                        ' zeros: "00123" becomes 123 and is stored back as the string "123".
                        If (IsNumeric(sdwEnrollNumber)) Then
                            sdwEnrollNumberr = Convert.ToDouble(sdwEnrollNumber)
                        Else
                            sdwEnrollNumberr = sdwEnrollNumber
                        End If
                        Dim RetVal As Boolean
                        Dim iValue As Integer
                        Dim dgdt As DateTime
                        Dim dldt As DateTime
                        ' Disable sends 3 and enable sends 0 as the third argument of
                        ' SetUserValidDate.
                        If enbleValue = False Then
                            iValue = 3
                        Else
                            iValue = 0
                        End If
                        ' dgdt and dldt are never assigned, so both dates go out at their default
                        ' value. A failed call reads the last error code, and processing goes on
                        ' to the next employee.
                        RetVal = objCZKEM1.SetUserValidDate(itest, sdwEnrollNumberr, iValue, 0, dgdt, dldt)
                        If RetVal = False Then
                            Dim idwErrorCode As Integer
                            objCZKEM1.GetLastError(idwErrorCode)
                        End If
                    Next
                    ' RefreshData makes the terminal apply the changes before it is switched back
                    ' on and disconnected.
                    objCZKEM1.RefreshData(itest)
                    objCZKEM1.EnableDevice(itest, True)
                    objCZKEM1.Disconnect()
                Else
                    ' A failed connection is added to items and the loop moves on; no Disconnect
                    ' is called because no session was opened.
                    Dim idwErrorCode As Integer
                    objCZKEM1.GetLastError(idwErrorCode)
                    items.Add(strTmp)
                    Continue For
                End If

            ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "Bio2+" Then
                ' This family is skipped without any device call or message.
                Continue For
            ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "F9" Then
                sSql = "select * from tblmachine where ID_NO='" + DeviceConnId + "'"

                Dim blnOpen As Boolean = False
                iMachineID = CLng(DeviceConnId)
                ' This family uses its own module, mdlPublic_f9, for every call; its argument
                ' order for the network connect differs from the first branch, but both extra
                ' arguments are 0.
                iConnectionNumber = 7881

                strIP = GridView1.GetRowCellValue(selectedRowHandle, "LOCATION").ToString().Trim()
                strTmp = Trim(strIP)


                XtraMasterTest.LabelControlStatus.Text = "Connecting " + strTmp + "..."

                Application.DoEvents()
                Dim vnPort As Long, Parent As Long, ConnectType As Long, vdwMsgLen As Long
                vnPort = "5005"
                Parent = "0"
                vdwMsgLen = "5000"
                ConnectType = 0
                Dim clsFun As New mdlPublic_f9

                ' USB or network is chosen from A_R in the same way as in the first branch; no
                ' serial or license check is made for this family.
                If GridView1.GetRowCellValue(selectedRowHandle, "A_R").ToString().Trim() = "S" Then
                    iFPIndex = mdlPublic_f9.FK_ConnectUSB(iMachineID, iConnectionNumber)
                Else

                    iFPIndex = mdlPublic_f9.FK_ConnectNet(iMachineID, strTmp, vnPort, vdwMsgLen, ConnectType, Parent, iConnectionNumber)
                End If

                If iFPIndex > 0 Then
                    blnOpen = True
                Else
                    blnOpen = False
                End If

                If blnOpen = True Then

                    Dim selectedRowHandles2 As Int32() = GridView2.GetSelectedRows()
                    Dim selectedDataRowsObjects2 As Object() = New Object(selectedRowHandles2.Length - 1) {}

                    For j As Integer = 0 To selectedRowHandles2.Length - 1
                        Dim selectedRowHandle2 As Int32 = selectedRowHandles2(j)
                        If GridView2.IsGroupRow(selectedRowHandle2) Then
                            Continue For
                        End If

                        Dim sEnrollNumber As String = GridView2.GetRowCellValue(selectedRowHandle2, "EnrollNumber").ToString().Trim

                        Dim iFingerNumber As Long = GridView2.GetRowCellValue(selectedRowHandle2, "FingerNumber").ToString().Trim

                        ' Only employees whose DeviceType matches this family are sent.
                        If (Trim(GridView2.GetRowCellValue(selectedRowHandle2, "DeviceType").ToString().Trim) = "F9") Then
                            If enbleValue = True Then
                                XtraMasterTest.LabelControlStatus.Text = "Enabling User " & sEnrollNumber & " In Device " & strTmp
                                Application.DoEvents()
                            Else
                                XtraMasterTest.LabelControlStatus.Text = "Disabling   User " & sEnrollNumber & " In Device " & strTmp
                                Application.DoEvents()
                            End If
                            ' The result of the enable call is stored but not checked, so a
                            ' rejected employee adds nothing to items and still leads to the
                            ' success message.
                            If mdlPublic_f9.FK_GetIsSupportStringID(CInt(iFPIndex)) = 1 Then
                                Dim nRet As Integer = mdlPublic_f9.FK_EnableUser_StringID(iFPIndex, sEnrollNumber, iFingerNumber, CInt(enbleValue))
                            Else
                                Dim nRet As Integer = mdlPublic_f9.FK_EnableUser(iFPIndex, sEnrollNumber, iFingerNumber, CInt(enbleValue))
                            End If

                        End If
                    Next
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Device No: " & DeviceConnId & " Not connected..</size>", "Information")
                End If
                ' The disconnect runs whether or not the connect succeeded.
                mdlPublic_f9.FK_DisConnect(iFPIndex)
            ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "ATF686n" Then
                strIP = GridView1.GetRowCellValue(selectedRowHandle, "LOCATION").ToString().Trim()
                strTmp = Trim(strIP)
                Dim ipAddress As String = strTmp
                IPPort = "5005"
                timeout = "0"
                TimeOut1A = "5000"
                ParentConn = 0
                ' vnResult is not declared in this method, so the handle is kept in a field
                ' outside it that stays set between iterations.
                iConnectionNumber = 7881
                Dim clsFun As New mdlFunction_Atf686n


                ' USB connects pass the ID_NO text straight through; network connects go through
                ' the helper instance with only the address.
                If GridView1.GetRowCellValue(selectedRowHandle, "A_R").ToString().Trim() = "S" Then
                    vnResult = mdlFunction_Atf686n.ST_ConnectUSB(GridView1.GetRowCellValue(selectedRowHandle, "ID_NO").ToString().Trim(), iConnectionNumber)
                Else
                    vnResult = clsFun.ConnectNet(ipAddress)
                End If

                ' A failed connect adds the address but does not leave the branch, so the failing
                ' handle still reaches ST_EnableDevice. When that also fails the address is added
                ' a second time, and Distinct later collapses the two entries into one.
                If vnResult <= 0 Then
                    items.Add(ipAddress)
                End If
                ' The terminal must accept being switched off (a return value of 1) before users
                ' are changed; otherwise it is disconnected and skipped.
                Dim retvalue = mdlFunction_Atf686n.ST_EnableDevice(vnResult, 0)
                If retvalue <> 1 Then
                    items.Add(strTmp)
                    mdlFunction_Atf686n.ST_DisConnect(vnResult)
                    Continue For
                End If

                Dim selectedRowHandles2 As Int32() = GridView2.GetSelectedRows()
                Dim selectedDataRowsObjects2 As Object() = New Object(selectedRowHandles2.Length - 1) {}

                For j As Integer = 0 To selectedRowHandles2.Length - 1
                    Dim selectedRowHandle2 As Int32 = selectedRowHandles2(j)
                    If GridView2.IsGroupRow(selectedRowHandle2) Then
                        Continue For
                    End If

                    Dim sEnrollNumber As String = GridView2.GetRowCellValue(selectedRowHandle2, "EnrollNumber").ToString().Trim

                    Dim iFingerNumber As Long = GridView2.GetRowCellValue(selectedRowHandle2, "FingerNumber").ToString().Trim

                    Dim DeviceSID As String = sEnrollNumber
                    Dim array As Integer = 0

                    ' As in the ZK branch, a numeric ID such as "0042" is sent as "42", because
                    ' the value goes through Double and back to string.
                    If (IsNumeric(sEnrollNumber)) Then
                        DeviceSID = Convert.ToDouble(sEnrollNumber)
                    End If

                    If (Trim(GridView2.GetRowCellValue(selectedRowHandle2, "DeviceType").ToString().Trim) = "ATF686n") Then
                        ' Users are changed only on terminals that report string ID support; on
                        ' others, matching employees are silently passed over.
                        If mdlFunction_Atf686n.ST_GetIsSupportStringID(vnResult) = 1 Then
                            ' This family takes an explicit 1 or 0 as the flag, not the -1
                            ' produced by CInt(True) in other branches.
                            Dim EnableFlag As Integer = 1
                            If enbleValue = True Then
                                EnableFlag = 1
                                XtraMasterTest.LabelControlStatus.Text = "Enabling User " & sEnrollNumber & " In Device " & strTmp
                                Application.DoEvents()
                            Else
                                EnableFlag = 0
                                XtraMasterTest.LabelControlStatus.Text = "Disabling   User " & sEnrollNumber & " In Device " & strTmp
                                Application.DoEvents()
                            End If
                            retvalue = mdlFunction_Atf686n.ST_EnableUser_SID(vnResult, DeviceSID, array, EnableFlag)
                        End If

                    End If

                Next
                ' The terminal is switched back on and disconnected after all employees, with the
                ' same field handle used throughout.
                mdlFunction_Atf686n.ST_EnableDevice(vnResult, 1)
                mdlFunction_Atf686n.ST_DisConnect(vnResult)
            ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "VF" Then

                sSql = "select * from tblmachine where ID_NO='" + DeviceConnId + "'"

                Dim blnOpen As Boolean = False
                iMachineID = CLng(DeviceConnId)
                iConnectionNumber = 1261
                strIP = GridView1.GetRowCellValue(selectedRowHandle, "LOCATION").ToString().Trim()
                strTmp = Trim(strIP)
                XtraMasterTest.LabelControlStatus.Text = "Connecting " + strTmp + "..."
                Application.DoEvents()

                ' The VF module is used both for its shared FK_ functions and, through this
                ' instance, for the network connect.
                Dim clsFun As New mdlFunction_VF

                If GridView1.GetRowCellValue(selectedRowHandle, "A_R").ToString().Trim() = "S" Then
                    iFPIndex = mdlFunction_VF.FK_ConnectUSB(iMachineID, iConnectionNumber)
                Else
                    iFPIndex = clsFun.ConnectNetVF(strTmp)
                End If

                If iFPIndex > 0 Then
                    blnOpen = True
                Else
                    blnOpen = False
                End If

                If blnOpen = True Then
                    Dim SerialNumber As String
                    SerialNumber = New String(" ", 256)
                    ret = mdlFunction_VF.FK_GetProductData(iFPIndex, 1, SerialNumber) '1 SerialNumber
                    ' The serial and license check works as in the first branch: a mismatch closes
                    ' the connection and skips this terminal.
                    If license.LicenseKey <> "" Then
                        If license.DeviceSerialNo.Contains(SerialNumber.Trim) Then
                        Else
                            mdlFunction_VF.FK_DisConnect(iFPIndex)
                            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " & SerialNumber & "</size>", "Failed")
                            Continue For
                        End If
                    End If
                    Dim selectedRowHandles2 As Int32() = GridView2.GetSelectedRows()
                    Dim selectedDataRowsObjects2 As Object() = New Object(selectedRowHandles2.Length - 1) {}

                    ' The inner Try exists so the connection is closed before an exception leaves
                    ' the routine; Throw then passes the same exception to the outer Finally.
                    Try
                    For j As Integer = 0 To selectedRowHandles2.Length - 1
                        Dim selectedRowHandle2 As Int32 = selectedRowHandles2(j)
                        If GridView2.IsGroupRow(selectedRowHandle2) Then
                            Continue For
                        End If

                        Dim sEnrollNumber As String = GridView2.GetRowCellValue(selectedRowHandle2, "EnrollNumber").ToString().Trim
                        Dim iFingerNumber As Long = GridView2.GetRowCellValue(selectedRowHandle2, "FingerNumber").ToString().Trim

                        If (Trim(GridView2.GetRowCellValue(selectedRowHandle2, "DeviceType").ToString().Trim) = "VF") Then
                            If enbleValue = True Then
                                XtraMasterTest.LabelControlStatus.Text = "Enabling User " & sEnrollNumber & " In Device " & strTmp
                                Application.DoEvents()
                            Else
                                XtraMasterTest.LabelControlStatus.Text = "Disabling   User " & sEnrollNumber & " In Device " & strTmp
                                Application.DoEvents()
                            End If
                            ' This family always sends the enroll number as an Integer with no
                            ' string ID path, so a non-numeric or out-of-range enroll number
                            ' throws here and ends the run.
                            Dim nRet As Integer = mdlFunction_VF.FK_EnableUser(iFPIndex, CInt(sEnrollNumber), iFingerNumber, CInt(enbleValue))
                        End If
                    Next
                    Catch
                        mdlFunction_VF.FK_DisConnect(iFPIndex)
                        Throw
                    End Try
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Device No: " & DeviceConnId & " Not connected..</size>", "Information")
                End If
                ' On the normal path this is the only disconnect, and it also runs when the
                ' connect failed.
                mdlFunction_VF.FK_DisConnect(iFPIndex)
            ElseIf GridView1.GetRowCellValue(selectedRowHandle, "DeviceType") = "TrueFace" Then
                Dim clsFunctions As Common = New Common
                Dim devInfo As New dralaVia.AscDemo.CHCNetSDK.NET_DVR_DEVICEINFO_V40
                Dim m_szDeviceIP As String = GridView1.GetRowCellValue(selectedRowHandle, "LOCATION").ToString().Trim()
                ' The login user name and password come from application settings, not from the
                ' grid row.
                Dim m_szUserName As String = My.Settings.TrueFaceUserName
                Dim m_szUserPwd As String = My.Settings.TrueFacePassword
                ' The port defaults to the value shown and is replaced by the commkey cell when
                ' that converts to UInt32; a blank or non-numeric cell throws, the empty Catch
                ' swallows it, and the default stays.
                Dim m_wPort As UInt32 = 37777
                Try
                    m_wPort = Convert.ToUInt32(GridView1.GetRowCellValue(selectedRowHandle, GridView1.Columns("commkey")))
                Catch ex As Exception
                End Try
                Dim devInfoEx As NET_DEVICEINFO_Ex = New NET_DEVICEINFO_Ex()
                ' The login returns IntPtr.Zero on failure; the handle is stored in the form field
                ' m_LoginID and used for every insert below and for Logout.
                m_LoginID = NETClient.LoginWithHighLevelSecurity(m_szDeviceIP.Trim(), m_wPort, m_szUserName.Trim(), m_szUserPwd.Trim(), EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, devInfoEx)
                If IntPtr.Zero = m_LoginID Then
                    items.Add(m_szDeviceIP)
                Else
                    XtraMasterTest.LabelControlStatus.Text = ""
                    Application.DoEvents()
                    m_bSendOne = True
                    Dim selectedRowHandles2 As Int32() = GridView2.GetSelectedRows()
                    Dim selectedDataRowsObjects2 As Object() = New Object(selectedRowHandles2.Length - 1) {}

                    For j As Integer = 0 To selectedRowHandles2.Length - 1
                        Dim selectedRowHandle2 As Int32 = selectedRowHandles2(j)
                        If GridView2.IsGroupRow(selectedRowHandle2) Then
                            Continue For
                        End If
                        Dim myData As New DataSet
                        Dim idwErrorCode As Integer = 0
                        Dim sdwEnrollNumber As String = GridView2.GetRowCellValue(selectedRowHandle2, "EnrollNumber").ToString().Trim
                        Dim sdwEnrollNumberNew As String
                        ' The zero-padded form built here is not used afterwards; sEnrollNumber
                        ' below is the value that reaches the device.
                        If (IsNumeric(sdwEnrollNumber)) Then
                            sdwEnrollNumberNew = Convert.ToDouble(sdwEnrollNumber).ToString("000000000000")
                        Else
                            sdwEnrollNumberNew = sdwEnrollNumber
                        End If

                        XtraMasterTest.LabelControlStatus.Text = "Uploading User " & sdwEnrollNumber
                        Application.DoEvents()
                        Dim sEnrollNumber As String
                        If (IsNumeric(sdwEnrollNumber)) Then
                            sEnrollNumber = Convert.ToDouble(sdwEnrollNumber)
                        Else
                            sEnrollNumber = sdwEnrollNumber
                        End If
                        Dim DateStart As DateTime
                        Dim DateEnd As DateTime
                        ' Enable and disable differ only in the end of the validity window: enable
                        ' uses a window ending several years after the start, while disable uses
                        ' one ending within the start year.
                        If enbleValue = True Then
                            DateStart = Convert.ToDateTime("2018-01-01")
                            DateEnd = Convert.ToDateTime("2030-12-31")
                        Else
                            DateStart = Convert.ToDateTime("2018-01-01")
                            DateEnd = Convert.ToDateTime("2018-12-31")
                        End If
                        ' m_UserInfo is a form-level record that each employee overwrites in full
                        ' before it is sent, so no value carries over from the previous employee.
                        m_UserInfo.szUserID = sEnrollNumber
                        m_UserInfo.szPsw = ""
                        m_UserInfo.emAuthority = EM_ATTENDANCE_AUTHORITY.Customer
                        m_UserInfo.nTimeSectionNum = 1
                        ' New Integer(31) {} makes 32 elements and New Integer(127) {} below makes
                        ' 128; only the first slot of each is set, and the counts of 1 match that.
                        m_UserInfo.nTimeSectionNo = New Integer(31) {}
                        m_UserInfo.nTimeSectionNo(0) = Int32.Parse(255)
                        m_UserInfo.nSpecialDaysScheduleNum = 1
                        m_UserInfo.nSpecialDaysSchedule = New Integer(127) {}
                        m_UserInfo.nSpecialDaysSchedule(0) = Int32.Parse(255)

                        m_UserInfo.emUserType = EM_A_NET_ENUM_USER_TYPE.NET_ENUM_USER_TYPE_NORMAL
                        m_UserInfo.bFirstEnter = False
                        m_UserInfo.nFirstEnterDoorsNum = 0
                        m_UserInfo.nUserTime = Int32.Parse(0)
                        m_UserInfo.stuValidBeginTime = NET_TIME.FromDateTime(DateStart)
                        m_UserInfo.stuValidEndTime = NET_TIME.FromDateTime(DateEnd)
                        Dim ret1 As Boolean = False

                        ret1 = False
                        ' The record is wrapped in a one-element array, with a fail-code array of
                        ' the same length, because the service call takes arrays of users.
                        Dim userInfos As NET_ACCESS_USER_INFO() = {m_UserInfo}
                        Dim failCodes As NET_EM_FAILCODE() = New NET_EM_FAILCODE(userInfos.Length - 1) {}
                        ret1 = NETClient.InsertOperateAccessUserService(m_LoginID, userInfos, failCodes, m_WaitTime)

                        ' A failed insert adds the terminal to the failure list and moves on to
                        ' the next employee.
                        If Not ret1 Then
                            items.Add(m_szDeviceIP)
                            Continue For
                        End If
                    Next
                    ' Logout runs after every employee has been tried, including after failed
                    ' inserts.
                    NETClient.Logout(m_LoginID)

                End If
            End If
        Next
        Finally
        For Each ctl As Control In Controls
            ctl.Enabled = True
        Next
        Me.Cursor = Cursors.Default
        End Try
        ' This clearing and the summary run only when the loop ends without an exception, because
        ' they come after the Finally.
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
        ' Only the ATF686n, ZK and TrueFace branches add to items. Other families report a failed
        ' terminal in their own message box. Distinct lists an address added twice only once, e.g.
        ' "A","A","B" is shown as "A,B".
        Dim array1 = items.Distinct().ToArray()
        ' Each address gets a comma in front and the first one is trimmed, so "X","Y" gives ",X,Y"
        ' and then "X,Y".
        Dim failedAddresses = ""
        If array1.Length > 0 Then
            For i As Integer = 0 To array1.Length - 1
                failedAddresses = failedAddresses + "," + array1(i)
            Next
            failedAddresses = failedAddresses.TrimStart(",")
            ' The failure message is the only outcome when any address was collected; otherwise
            ' success is reported, even if some branch showed its own error box.
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & failedAddresses & " failed to download data</size>", "Failed")
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "Success")
        End If
    End Sub
    ''' <summary>
    ''' Both buttons call the same routine and differ only in the flag.
    ''' </summary>
    Private Sub BtnEnable_Click(sender As Object, e As EventArgs) Handles BtnEnable.Click

        EnableDiableUser(True)

    End Sub
    Private Sub BtnDisable_Click(sender As Object, e As EventArgs) Handles BtnDisable.Click
        ' Passing False selects the disable values in each branch.
        EnableDiableUser(False)
    End Sub

End Class
