' A Windows form that reads a weekly time schedule from an access-control device through the
' CHCNetSDK interop, lets the user edit it one day at a time in a grid, writes it back, and
' uploads selected users tied to a chosen plan template. Each device action first looks up the
' device's address and login in tblMachine, using OleDb when Common.servername is "Access" and
' SqlClient otherwise, then logs in and logs out around the SDK calls. The schedule lives in the
' shared field m_struPlanCfg: GetTZ fills it from the device, btnUpdate_Click edits one segment of
' it in memory, updateTZGrid renders it, and SimpleButton2_Click marshals it back to the device.
' Leaving the device lookup loads that device's users into GridViewEmp. Those users are picked
' through the popup editor, and btnSaveTZ_Click sends them as JSON over a remote-config session.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Newtonsoft.Json
Imports dralaVia.AscDemo

Public Class XtraTimeZoneUltra
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Created in the Load handler; every XtraMessageBox call in this form passes it so dialogs
    ''' share the form's skin.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
   
    ''' <summary>
    ''' The grid fonts are set after InitializeComponent because the grid views only exist once the
    ''' designer code has run.
    ''' </summary>
    Sub New()
        InitializeComponent()
        Common.SetGridFont(GridView3, New Font("Tahoma", 10))
        Common.SetGridFont(GridViewEmp, New Font("Tahoma", 10))
    End Sub

    Public Shared TZID As String
    Public Shared TZIP As String
    Public Shared TZTime As String
    Public Shared TZDeviceType As String
    ''' <summary>
    ''' Shared by the get, edit, render and save paths; its dwSize stays zero until GetTZ sets it,
    ''' which updateTZGrid uses as its "schedule loaded" test.
    ''' </summary>
    Private m_struPlanCfg As New CHCNetSDK.NET_DVR_WEEK_PLAN_CFG
    ''' <summary>
    ''' Condition block used only by device type index 0; GetTZ and SimpleButton2_Click fill in its
    ''' plan number and controller ID before each call.
    ''' </summary>
    Private m_struPlanCond As New CHCNetSDK.NET_DVR_WEEK_PLAN_COND

    Private Sub XtraTimeZoneUltra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        GridControlEmp.DataSource = Nothing
        GridControl3.DataSource = Nothing
        PopupContainerEditEmp.EditValue = ""

        ' Plan numbers offered run from 2 to 128, so SelectedIndex 0 selects plan 2, not 1; plan 1
        ' is only sent when CheckNoTZ is ticked in SendUserInfo.
        For dwRet As Integer = 2 To 128
            ComboTZ.Properties.Items.Add(dwRet)
        Next
        ComboTZ.SelectedIndex = 0

        checkBoxEnableWP.Checked = False

        LookUpEditDevice.Properties.DataSource = Nothing
        ' The data source is cleared before being reassigned, so the lookup rebinds to the current
        ' Common.MachineNonAdminUltra list.
        LookUpEditDevice.Properties.DataSource = Common.MachineNonAdminUltra
        ' An empty device value makes the Get button's checks stop the user until a device is
        ' chosen.
        LookUpEditDevice.EditValue = ""
        TimeEditStart.EditValue = "00:00:00"
        TimeEditEnd.EditValue = "00:00:00"
        checkBoxEnableTime.Checked = False
        CheckNoTZ.Checked = False
        ComboDeviceType.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds the popup editor's display text from the selected employee rows, joining their
    ''' EnrollNumber values with ", "; for example, selected rows 5 and 12 give "5, 12".
    ''' </summary>
    Private Sub PopupContainerEditEmp_QueryResultValue(sender As Object, e As QueryResultValueEventArgs) Handles PopupContainerEditEmp.QueryResultValue
        Dim selRows() As Integer = GridViewEmp.GetSelectedRows()
        Dim values As New StringBuilder

        For Each rowHandle As Integer In selRows
            Dim row As DataRowView = GridViewEmp.GetRow(rowHandle)
            ' The separator is added only once the builder already holds text, so the result has
            ' no leading comma.
            If values.ToString.Length > 0 Then values.Append(", ")
            values.Append(row("EnrollNumber"))
        Next
        e.Value = values.ToString()
    End Sub

    ''' <summary>
    ''' Before the popup opens, re-selects in GridViewEmp the rows whose EnrollNumber appears in the
    ''' editor's current text, which restores the previous choice.
    ''' </summary>
    Private Sub PopupContainerEditEmp_QueryPopUp(sender As Object, e As CancelEventArgs) Handles PopupContainerEditEmp.QueryPopUp
        Dim val As Object = PopupContainerEditEmp.EditValue
        If val Is Nothing Then
            GridViewEmp.ClearSelection()
            Return
        End If
        ' Each entry is trimmed before it is looked up, so the spaces left after splitting do not
        ' affect the match in LocateByValue.
        Dim values() As String = val.ToString().Split(", ")
        For Each value As String In values
            If value.Trim.Length = 1 Then
                value = value.Trim & "  "
            ElseIf value.Trim.Length = 2 Then
                value = value.Trim & " "
            End If
            Dim RowHandle As Integer = GridViewEmp.LocateByValue("EnrollNumber", value.Trim)
            GridViewEmp.SelectRow(RowHandle)
        Next
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reading the schedule needs a device, so both a Nothing value and a blank string are rejected
    ''' before GetTZ runs.
    ''' </summary>
    Private Sub btnGetTZ_Click(sender As Object, e As EventArgs) Handles btnGetTZ.Click

        If LookUpEditDevice.EditValue = Nothing Then
            XtraMessageBox.Show(ulf, "<size=10>Please select device</size>", "dralaVia")
            LookUpEditDevice.Select()
            Return
        End If

        ' The second check is separate because Load sets EditValue to "" rather than Nothing.
        If LookUpEditDevice.EditValue.ToString.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please select device</size>", "dralaVia")
            LookUpEditDevice.Select()
            Return
        End If

        Me.Cursor = Cursors.WaitCursor

        ' The wait cursor is restored only after GetTZ returns normally.
        GetTZ()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Logs in to the selected device, reads the week plan into m_struPlanCfg using the command set
    ''' that matches ComboDeviceType, then shows day 0 in the grid and mirrors the plan's enable
    ''' flag in checkBoxEnableWP.
    ''' </summary>
    Private Sub GetTZ()

        Dim constr As String = "select * from tblMachine where ID_NO = @ID_NO"
        Dim cmd As SqlCommand
        Dim cmd1 As OleDbCommand
        Dim da As SqlDataAdapter
        Dim da1 As OleDbDataAdapter
        Dim ds As New DataSet

        ' The same parameterised query runs against either Access or SQL Server; the result lands
        ' in ds.Tables(0) either way.
        If Common.servername = "Access" Then
            cmd1 = New OleDbCommand(constr, Common.con1)
            cmd1.Parameters.AddWithValue("@ID_NO", LookUpEditDevice.EditValue.ToString.Trim)
            da1 = New OleDbDataAdapter(cmd1)
            da1.Fill(ds)
        Else
            cmd = New SqlCommand(constr, Common.con)
            cmd.Parameters.AddWithValue("@ID_NO", LookUpEditDevice.EditValue.ToString.Trim)
            da = New SqlDataAdapter(cmd)
            da.Fill(ds)
        End If

        ' When no tblMachine row matches the device ID, nothing happens and no message is shown.
        If ds.Tables(0).Rows.Count > 0 Then
            ' LOCATION holds the device address that is passed to the login call, with HLogin and
            ' HPassword as its credentials.
            Dim ip As String = ds.Tables(0).Rows(0)("LOCATION").ToString.Trim
            Dim username As String = ds.Tables(0).Rows(0)("HLogin").ToString.Trim
            Dim pass As String = ds.Tables(0).Rows(0)("HPassword").ToString.Trim
            Dim obj As New Common
            Dim oStruDevInfo As New CHCNetSDK.NET_DVR_DEVICEINFO_V40
            Dim m_lUserID As Integer = -1
            Dim errinfo As String = ""
            ' On success m_lUserID holds the SDK session handle that every later SDK call here
            ' needs; errinfo carries any message the login produced.
            Dim bRes = obj.HikvisionLogin(ip, username, pass, oStruDevInfo, m_lUserID, errinfo)
            If bRes = False Then
                If Not errinfo = "" Then
                    XtraMessageBox.Show(ulf, "<size=10>" & errinfo & "</size>", "dralaVia")
                    XtraMasterTest.LabelControlStatus.Text = ""
                    Application.DoEvents()
                End If
                Return
            Else
                ' If login succeeds but still reports a message, the message is shown and the
                ' session is logged out.
                If Not errinfo = "" Then
                    XtraMessageBox.Show(ulf, "<size=10>" & errinfo & "</size>", "dralaVia")
                    XtraMasterTest.LabelControlStatus.Text = ""
                    Application.DoEvents()
                    bRes = obj.HikvisionLogOut(m_lUserID)
                End If
            End If

            
            Dim dwState As UInteger = 0
            Dim sAllDay() = New String() {"NET_DVR_GET_CARD_RIGHT_WEEK_PLAN_V50", "NET_DVR_GET_VERIFY_WEEK_PLAN", "NET_DVR_GET_WEEK_PLAN_CFG"}
            Dim dwIndex As Integer = 0
            Dim dwReturn As UInteger = 0
            Dim errmsg As String = Nothing

            ' The unmanaged buffer is sized to the managed struct, and dwSize is stamped with that
            ' size before marshalling. Every exit path below frees this buffer.
            Dim dwPlanCfgSize As UInteger = CUInt(Marshal.SizeOf(m_struPlanCfg))
            m_struPlanCfg.dwSize = CUInt(Marshal.SizeOf(m_struPlanCfg))
            Dim ptrPlanCfg As IntPtr = Marshal.AllocHGlobal(CInt(dwPlanCfgSize))
            Marshal.StructureToPtr(m_struPlanCfg, ptrPlanCfg, False)


            ' The device type picks the SDK entry point and command code: index 0 uses the
            ' condition-based NET_DVR_GetDeviceConfig with code 2304, index 1 uses
            ' NET_DVR_GetDVRConfig with code 2124 on channel 1, and index 2 uses code 2100 with
            ' dwIndex 0.
            Select Case ComboDeviceType.SelectedIndex
                Case 0

                    dwState = 2304
                    Dim dwPlanCondSize As UInteger = CUInt(Marshal.SizeOf(m_struPlanCond))
                    m_struPlanCond.dwSize = dwPlanCondSize
                    m_struPlanCond.dwWeekPlanNumber = ComboTZ.EditValue
                    m_struPlanCond.wLocalControllerID = 1
                    ' The condition struct is marshalled into its own buffer because
                    ' NET_DVR_GetDeviceConfig takes it as a pointer and size, not as a managed
                    ' struct.
                    Dim ptrPlanCond As IntPtr = Marshal.AllocHGlobal(CInt(dwPlanCondSize))
                    Marshal.StructureToPtr(m_struPlanCond, ptrPlanCond, False)
                    ' A 4-byte buffer receives the per-item status the SDK writes for the single
                    ' requested item; it is read back into dwReturn after the call.
                    Dim ptrByte As IntPtr = Marshal.AllocHGlobal(4)
                    If Not CHCNetSDK.NET_DVR_GetDeviceConfig(m_lUserID, dwState, 1, ptrPlanCond, dwPlanCondSize, ptrByte, ptrPlanCfg, dwPlanCfgSize) Then
                        Marshal.FreeHGlobal(ptrPlanCfg)
                        Marshal.FreeHGlobal(ptrPlanCond)
                        Marshal.FreeHGlobal(ptrByte)
                        bRes = obj.HikvisionLogOut(m_lUserID)
                        ' NET_DVR_GetLastError is read after logout and the frees, and its code is
                        ' appended to the message text.
                        errmsg = " Device " & LookUpEditDevice.EditValue.ToString.Trim & " FAIL, ERROR CODE " & CHCNetSDK.NET_DVR_GetLastError()
                        XtraMessageBox.Show(ulf, "<size=10>" & errmsg & "</size>", "dralaVia")
                        Return
                    End If
                    dwReturn = CUInt(Marshal.ReadInt32(ptrByte))
                    Marshal.FreeHGlobal(ptrByte)
                    Marshal.FreeHGlobal(ptrPlanCond)
                Case 1

                    dwState = 2124
                    If Not CHCNetSDK.NET_DVR_GetDVRConfig(m_lUserID, dwState, 1, ptrPlanCfg, dwPlanCfgSize, dwReturn) Then
                        Marshal.FreeHGlobal(ptrPlanCfg)
                        bRes = obj.HikvisionLogOut(m_lUserID)
                        errmsg = " Device " & LookUpEditDevice.EditValue.ToString.Trim & " FAIL, ERROR CODE " & CHCNetSDK.NET_DVR_GetLastError()
                        XtraMessageBox.Show(ulf, "<size=10>" & errmsg & "</size>", "dralaVia")
                        Return
                    End If
                Case 2

                    dwState = 2100
                    If Not CHCNetSDK.NET_DVR_GetDVRConfig(m_lUserID, dwState, dwIndex, ptrPlanCfg, dwPlanCfgSize, dwReturn) Then
                        Marshal.FreeHGlobal(ptrPlanCfg)
                        bRes = obj.HikvisionLogOut(m_lUserID)
                        errmsg = " Device " & LookUpEditDevice.EditValue.ToString.Trim & " FAIL, ERROR CODE " & CHCNetSDK.NET_DVR_GetLastError()
                        XtraMessageBox.Show(ulf, "<size=10>" & errmsg & "</size>", "dralaVia")
                        Return
                    End If
                ' Any other device type index frees the plan buffer and stops without calling the
                ' device.
                Case Else
                    Marshal.FreeHGlobal(ptrPlanCfg)
                    MessageBox.Show("unknown command")
                    Return
            End Select

            ' Copying the buffer back into m_struPlanCfg is what makes the device's schedule
            ' visible to updateTZGrid, btnUpdate_Click and SimpleButton2_Click.
            m_struPlanCfg = CType(Marshal.PtrToStructure(ptrPlanCfg, GetType(CHCNetSDK.NET_DVR_WEEK_PLAN_CFG)), CHCNetSDK.NET_DVR_WEEK_PLAN_CFG)
            ' Resetting to the first day shows day 0; the explicit updateTZGrid call below also
            ' covers the case where the index was already 0 and no change event fires.
            cbDate.SelectedIndex = 0
            updateTZGrid()
            ' The plan-level enable flag is treated as on only when it equals 1; any other value
            ' unticks the box.
            If 1 = m_struPlanCfg.byEnable Then
                checkBoxEnableWP.Checked = True
            Else
                checkBoxEnableWP.Checked = False
            End If
            Marshal.FreeHGlobal(ptrPlanCfg)
            bRes = obj.HikvisionLogOut(m_lUserID)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds GridControl3 from m_struPlanCfg for the day chosen in cbDate, one row for each of
    ''' the eight segments, with the enable flag and start and end times as text.
    ''' </summary>
    Private Sub updateTZGrid()
        GridControl3.DataSource = Nothing
        Dim schedule As New DataTable
        schedule.Columns.Add("Time Segment")
        schedule.Columns.Add("Enable")
        schedule.Columns.Add("Start Time")
        schedule.Columns.Add("End Time")

        ' The day index selects a block of eight entries in the flat segment array; for example,
        ' day 2 covers entries 16 through 23.
        Dim dwRet As Integer = cbDate.SelectedIndex
        Dim i As Integer

        Dim struPlanCfgSegment(7) As CHCNetSDK.NET_DVR_SINGLE_PLAN_SEGMENT

        ' A zero dwSize means GetTZ has not filled the struct yet, so the grid is left empty and
        ' the user is prompted.
        If (0 = m_struPlanCfg.dwSize) Then
            XtraMessageBox.Show(ulf, "<size=10>Please Get TimeZone First</size>", "dralaVia")
            Exit Sub
        End If
        For i = 0 To 7
            struPlanCfgSegment.SetValue(m_struPlanCfg.struPlanCfg(dwRet * 8 + i), i)
        Next

        Dim sCardMode As String

        sCardMode = Nothing
        For i = 0 To 7

            Dim seg As String = ""
            Dim enableSeg As String = ""
            Dim begTime As String = ""
            Dim endTime As String = ""
            seg = String.Format("{0}", i + 1)
            If 1 = struPlanCfgSegment(i).byEnable Then
                enableSeg = "Yes"
            Else
                enableSeg = "No"
            End If

            Dim simpleDayTime As CHCNetSDK.NET_DVR_SIMPLE_DAYTIME
            simpleDayTime = struPlanCfgSegment(i).struTimeSegment.struBeginTime
            ' Each part is zero-padded to two digits, so hour 7, minute 5, second 0 becomes
            ' "07:05:00"; an hour of 24 (see btnUpdate_Click) shows as "24:00:00".
            begTime = String.Format("{0,2}:{1,2}:{2,2}", simpleDayTime.byHour.ToString.PadLeft(2, "0"c),
                                  simpleDayTime.byMinute.ToString.PadLeft(2, "0"c),
                                  simpleDayTime.bySecond.ToString.PadLeft(2, "0"c))

            simpleDayTime = struPlanCfgSegment(i).struTimeSegment.struEndTime
            endTime = String.Format("{0,2}:{1,2}:{2,2}", simpleDayTime.byHour.ToString.PadLeft(2, "0"c),
                                  simpleDayTime.byMinute.ToString.PadLeft(2, "0"c),
                                  simpleDayTime.bySecond.ToString.PadLeft(2, "0"c))
            If struPlanCfgSegment(i).byVerifyMode > 28 Then
                sCardMode = String.Format("{0}", struPlanCfgSegment(i).byVerifyMode)
            Else
                sCardMode = struPlanCfgSegment(i).byVerifyMode
            End If

            If struPlanCfgSegment(i).byDoorStatus > 5 Then
                sCardMode = String.Format("{0}", struPlanCfgSegment(i).byDoorStatus)
            Else
                sCardMode = struPlanCfgSegment(i).byDoorStatus
            End If
            ' Row order follows segment order, so the focused row's data-source index equals the
            ' segment number within the day, which btnUpdate_Click relies on.
            schedule.Rows.Add(seg, enableSeg, begTime, endTime)
        Next
        Dim ds As New DataSet
        ds.Tables.Add(schedule)
        GridControl3.DataSource = schedule

    End Sub

    ''' <summary>
    ''' Uploads every selected non-group user row to the device as a user record whose right plan is
    ''' the template chosen in ComboTZ, or template 1 when CheckNoTZ is ticked; the schedule itself
    ''' is not written here.
    ''' </summary>
    Private Sub btnSaveTZ_Click(sender As Object, e As EventArgs) Handles btnSaveTZ.Click
        Dim constr As String = "select * from tblMachine where ID_NO = @ID_NO"
        Dim cmd As SqlCommand
        Dim cmd1 As OleDbCommand
        Dim da As SqlDataAdapter
        Dim da1 As OleDbDataAdapter
        Dim ds As New DataSet
        If Common.servername = "Access" Then
            cmd1 = New OleDbCommand(constr, Common.con1)
            cmd1.Parameters.AddWithValue("@ID_NO", LookUpEditDevice.EditValue.ToString.Trim)
            da1 = New OleDbDataAdapter(cmd1)
            da1.Fill(ds)
        Else
            cmd = New SqlCommand(constr, Common.con)
            cmd.Parameters.AddWithValue("@ID_NO", LookUpEditDevice.EditValue.ToString.Trim)
            da = New SqlDataAdapter(cmd)
            da.Fill(ds)
        End If

        ' With no matching tblMachine row the method ends silently and shows no completion
        ' message.
        If ds.Tables(0).Rows.Count > 0 Then
            Dim ip As String = ds.Tables(0).Rows(0)("LOCATION").ToString.Trim
            Dim username As String = ds.Tables(0).Rows(0)("HLogin").ToString.Trim
            Dim pass As String = ds.Tables(0).Rows(0)("HPassword").ToString.Trim
            Dim obj As New Common
            Dim oStruDevInfo As New CHCNetSDK.NET_DVR_DEVICEINFO_V40
            Dim m_lUserID As Integer = -1
            Dim errinfo As String = ""
            Dim bRes = obj.HikvisionLogin(ip, username, pass, oStruDevInfo, m_lUserID, errinfo)
            If bRes = False Then
                If Not errinfo = "" Then
                    XtraMessageBox.Show(ulf, "<size=10>" & errinfo & "</size>", "dralaVia")
                    XtraMasterTest.LabelControlStatus.Text = ""
                    Application.DoEvents()
                End If
                Return
            Else
                If Not errinfo = "" Then
                    XtraMessageBox.Show(ulf, "<size=10>" & errinfo & "</size>", "dralaVia")
                    XtraMasterTest.LabelControlStatus.Text = ""
                    Application.DoEvents()
                    bRes = obj.HikvisionLogOut(m_lUserID)
                End If
            End If

            Dim gridView = GridViewEmp

            Dim selectedRowHandles() As Integer = GridViewEmp.GetSelectedRows()
            ' Loop through all of the selected rows.

            Dim values(selectedRowHandles.Length - 1) As Object

            For i As Integer = 0 To selectedRowHandles.Length - 1
                Dim selectedRowHandle As Integer = selectedRowHandles(i)
                ' Group rows have no EnrollNumber cell, so they are skipped.
                If Not gridView.IsGroupRow(selectedRowHandle) Then
                    Dim pin As String = ((gridView.GetRowCellValue(selectedRowHandle, "EnrollNumber")).ToString()).Trim

                    Dim newpin As String = Nothing
                    ' Numeric PINs are zero-padded to twelve digits to match PRESENTCARDNO in
                    ' TblEmployee; for example, "123" becomes "000000000123". Other PINs are used
                    ' as they are.
                    If IsNumeric(pin) Then
                        newpin = Convert.ToDouble(pin).ToString("000000000000")
                    Else
                        newpin = pin
                    End If
                    ' The status label on the main form shows progress, and DoEvents repaints it
                    ' during the loop.
                    XtraMasterTest.LabelControlStatus.Text = "Uploading User " & pin
                    Application.DoEvents()
                    Dim name As String = Nothing
                    Dim cardno As String = Nothing
                    Dim userPass As String = Nothing
                    Dim privi As Integer = 0

                    ' The employee lookup supplies the display name and validity window that are
                    ' sent to the device.
                    Dim constr1 As String = "select EMPNAME, ValidityStartdate, ValidityEnddate from TblEmployee where PRESENTCARDNO = @PRESENTCARDNO"
                    Dim cmdEmp As SqlCommand
                    Dim cmdEmp1 As OleDbCommand
                    Dim daEmp As SqlDataAdapter
                    Dim daEmp1 As OleDbDataAdapter
                    Dim dsEmp = New DataSet
                    If Common.servername = "Access" Then
                        cmdEmp1 = New OleDbCommand(constr1, Common.con1)
                        cmdEmp1.Parameters.AddWithValue("@PRESENTCARDNO", newpin)
                        daEmp1 = New OleDbDataAdapter(cmdEmp1)
                        daEmp1.Fill(dsEmp)
                    Else
                        cmdEmp = New SqlCommand(constr1, Common.con)
                        cmdEmp.Parameters.AddWithValue("@PRESENTCARDNO", newpin)
                        daEmp = New SqlDataAdapter(cmdEmp)
                        daEmp.Fill(dsEmp)
                    End If
                    Dim empname As String
                    Dim validEmpstart As Date
                    Dim validEmpend As Date

                    ' A missing or non-numeric Privilege cell leaves privi at 0, which later means
                    ' no local UI right.
                    Try
                        privi = CInt(GridViewEmp.GetRowCellValue(selectedRowHandle, "Privilege"))
                    Catch ex As Exception
                    End Try
                    ' The device employee number is the numeric value of the PIN with leading
                    ' zeros dropped; for example, "00123" is sent as "123".
                    If IsNumeric(pin) Then
                        name = Convert.ToDouble(pin)
                    Else
                        name = pin
                    End If

                    ' With no employee row, the grid's UserName is used with a fixed validity
                    ' window from 2018-01-01 to 2030-12-31.
                    If dsEmp.Tables(0).Rows.Count > 0 Then
                        empname = dsEmp.Tables(0).Rows(0)("EMPNAME").ToString.Trim
                        validEmpstart = Convert.ToDateTime(dsEmp.Tables(0).Rows(0)("ValidityStartdate").ToString.Trim)
                        validEmpend = Convert.ToDateTime(dsEmp.Tables(0).Rows(0)("ValidityEnddate").ToString.Trim)
                    Else
                        empname = ((gridView.GetRowCellValue(selectedRowHandle, "UserName")).ToString()).Trim
                        validEmpstart = Convert.ToDateTime("2018-01-01")
                        validEmpend = Convert.ToDateTime("2030-12-31")
                    End If

                    cardno = ((gridView.GetRowCellValue(selectedRowHandle, "Cardnumber")).ToString()).Trim
                    userPass = ((gridView.GetRowCellValue(selectedRowHandle, "Password")).ToString()).Trim

                    Dim m_lSetUserCfgHandle As Integer = -1
                    If Not m_lSetUserCfgHandle = -1 Then
                        If CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetUserCfgHandle) Then
                            m_lSetUserCfgHandle = -1
                        End If
                    End If

                    ' The ISAPI request line is passed as an ANSI string, and its character count
                    ' is given as the buffer length.
                    Dim strUserCfg As String = "PUT /ISAPI/AccessControl/UserInfo/SetUp?format=json"
                    Dim ptrUserCfg As IntPtr = Marshal.StringToHGlobalAnsi(strUserCfg)
                    ' Opens a remote-config session with command code 2550 on the logged-in
                    ' handle; a negative return means no session.
                    m_lSetUserCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(m_lUserID, 2550, ptrUserCfg, strUserCfg.Length, Nothing, IntPtr.Zero)

                    ' When the session fails to open, this user is skipped without a message and
                    ' the loop moves on to the next row.
                    If m_lSetUserCfgHandle < 0 Then
                        Marshal.FreeHGlobal(ptrUserCfg)
                    Else
                        ' SendUserInfo takes over the session handle and closes it, so each user
                        ' gets its own short-lived session.
                        SendUserInfo(name, empname, validEmpstart, validEmpend, privi, cardno, userPass, m_lSetUserCfgHandle)
                        Marshal.FreeHGlobal(ptrUserCfg)
                    End If
                End If
            Next

            ' One logout covers all users, and "Task Completed" appears whether or not individual
            ' users were accepted.
            bRes = obj.HikvisionLogOut(m_lUserID)
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
            XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "<size=9>dralaVia</size>")
        End If
    End Sub

    ''' <summary>
    ''' Serialises one user record to JSON and sends it on an open remote-config session. It retries
    ''' while the SDK reports NEEDWAIT, stops on any other status, then closes the session and frees
    ''' both unmanaged buffers.
    ''' </summary>
    Private Sub SendUserInfo(ByVal sdwEnrollNumber As String, sName As String, _
                            ValidityStartdate As Date, ValidityEnddate As Date, Privilege As Integer, Cardnumber As String, Password As String, m_lSetUserCfgHandle As Integer)
        Dim m_UserInfoCfg As New CUserInfoCfg
        m_UserInfoCfg.UserInfo = New CUserInfo
        m_UserInfoCfg.UserInfo.employeeNo = sdwEnrollNumber
        m_UserInfoCfg.UserInfo.name = sName
        m_UserInfoCfg.UserInfo.userType = "normal"
        m_UserInfoCfg.UserInfo.Valid = New CValid
        m_UserInfoCfg.UserInfo.Valid.enable = True
        ' Dates are formatted as local date-times without a zone offset, which matches timeType
        ' "local" below.
        m_UserInfoCfg.UserInfo.Valid.beginTime = ValidityStartdate.ToString("yyyy-MM-ddTHH:mm:ss") '"2017-08-01T17:30:08"
        m_UserInfoCfg.UserInfo.Valid.endTime = ValidityEnddate.ToString("yyyy-MM-ddTHH:mm:ss") ' "2030-08-01T17:30:08"
        m_UserInfoCfg.UserInfo.Valid.timeType = "local"

        m_UserInfoCfg.UserInfo.RightPlan = New List(Of CRightPlan)
        Dim m_Comb1 As New CRightPlan
        m_Comb1.doorNo = 1
        ' The right plan targets door 1; a ticked CheckNoTZ overrides the combo value with
        ' template 1.
        m_Comb1.planTemplateNo = ComboTZ.EditValue
        If CheckNoTZ.Checked = True Then
            m_Comb1.planTemplateNo = 1
        End If
        m_UserInfoCfg.UserInfo.RightPlan.Add(m_Comb1)

        m_UserInfoCfg.UserInfo.floorNumber = 0
        m_UserInfoCfg.UserInfo.roomNumber = 0
        m_UserInfoCfg.UserInfo.password = Password
        ' Only a privilege of exactly 1 grants the local UI right; every other value sends false.
        If Privilege = 1 Then
            m_UserInfoCfg.UserInfo.localUIRight = True
        Else
            m_UserInfoCfg.UserInfo.localUIRight = False
        End If
        m_UserInfoCfg.UserInfo.doorRight = "1"

        ' With DefaultValueHandling.Ignore, any property equal to its type's default is left out
        ' of the JSON, so zero numbers and false flags are not sent.
        Dim strJsonData As String = JsonConvert.SerializeObject(m_UserInfoCfg, Newtonsoft.Json.Formatting.Indented, New JsonSerializerSettings With {.DefaultValueHandling = DefaultValueHandling.Ignore})
        Dim ptrJsonData As IntPtr = Marshal.StringToHGlobalAnsi(strJsonData)
        ' The 1024-byte reply buffer is zeroed first so PtrToStringAnsi finds a terminator even
        ' when the device returns fewer bytes.
        Dim ptrOutBuffer As IntPtr = Marshal.AllocHGlobal(1024)
        For i As Integer = 0 To 1024 - 1
            Marshal.WriteByte(ptrOutBuffer, i, 0)
        Next

        Dim iState As Integer = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS

        Dim dwReturned As UInt32 = 0
        ' The same JSON is resent every 10 ms while the SDK reports NEEDWAIT; any other status
        ' ends the loop, and only SUCCESS parses the reply.
        While True
            iState = CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lSetUserCfgHandle, ptrJsonData, CUInt(strJsonData.Length), ptrOutBuffer, 1024, dwReturned)
            Dim strTemp As String = Marshal.PtrToStringAnsi(ptrOutBuffer)
            If iState = CHCNetSDK.NET_SDK_CONFIG_STATUS_NEEDWAIT Then
                Thread.Sleep(10)
                Continue While
            ElseIf iState = CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED Then
                Exit While
            ElseIf iState = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS Then
                Dim m_Status As New CResponseStatus
                ' The reply text is parsed as a response status, and statusCode is compared with
                ' 1.
                m_Status = JsonConvert.DeserializeObject(Of CResponseStatus)(strTemp)
                If Not m_Status.statusCode = 1 Then
                End If
                Exit While
            ElseIf iState = CHCNetSDK.NET_SDK_CONFIG_STATUS_FINISH Then
                Exit While
            ElseIf iState = CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION Then
                Exit While
            Else
                Exit While
            End If
        End While

        ' The session is stopped here even after a failed send, so the caller must not reuse the
        ' handle.
        If Not m_lSetUserCfgHandle = -1 Then

            'Close the user information long connection 
            If CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetUserCfgHandle) Then
                m_lSetUserCfgHandle = -1
            End If
        End If

        Marshal.FreeHGlobal(ptrJsonData)
        Marshal.FreeHGlobal(ptrOutBuffer)
    End Sub

    ''' <summary>
    ''' Changing the day redraws the grid from the in-memory struct without contacting the device.
    ''' </summary>
    Private Sub cbDate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbDate.SelectedIndexChanged
        updateTZGrid()
    End Sub

    ''' <summary>
    ''' Edits one segment of the in-memory schedule from the focused grid row, the day combo, the
    ''' enable checkbox and the two time editors; the device is only changed when
    ''' SimpleButton2_Click runs.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Dim dwIndex As Integer = GridView3.GetFocusedDataSourceRowIndex
        Dim dwDate As Integer = cbDate.SelectedIndex
        ' The segment's position in the flat array is the day times eight plus the row; for
        ' example, day 1 and row 3 give entry 11.
        Dim dwPlanSegment As Integer = dwDate * 8 + dwIndex
        If &HFFFFFFFFFFFFFFFF = dwPlanSegment Then
            XtraMessageBox.Show(ulf, "<size=10>Please Select The Row First</size>", "dralaVia")
            Return
        End If
        If checkBoxEnableTime.Checked Then
            m_struPlanCfg.struPlanCfg(dwPlanSegment).byEnable = 1
        Else
            m_struPlanCfg.struPlanCfg(dwPlanSegment).byEnable = 0
        End If


        ' Verify mode and door status are cleared to 0 on every edit, whatever the device returned
        ' for them.
        m_struPlanCfg.struPlanCfg(dwPlanSegment).byVerifyMode = 0
        m_struPlanCfg.struPlanCfg(dwPlanSegment).byDoorStatus = 0


        ' Each time part is stored through its string form into the byte field. If the stored
        ' start is 23:59:59 it is rewritten as 24:00:00, so the segment can run to the end of the
        ' day.
        m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struBeginTime.byHour = TimeEditStart.Time.Hour.ToString
        m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struBeginTime.byMinute = TimeEditStart.Time.Minute.ToString
        m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struBeginTime.bySecond = TimeEditStart.Time.Second.ToString

        'begin Time 23:59:59 :End 24:00:00
        If (Not m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struBeginTime.byHour <> 23) And (Not m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struBeginTime.byMinute <> 59) And (Not m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struBeginTime.bySecond <> 59) Then

            m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struBeginTime.byHour = 24
            m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struBeginTime.byMinute = 0
            m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struBeginTime.bySecond = 0

        End If

        ' The end time gets the same 23:59:59 to 24:00:00 rewrite as the start time.
        m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struEndTime.byHour = TimeEditEnd.Time.Hour.ToString
        m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struEndTime.byMinute = TimeEditEnd.Time.Minute.ToString
        m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struEndTime.bySecond = TimeEditEnd.Time.Second.ToString

        'End Time 23:59:59 :End 24:00:00
        If (Not m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struEndTime.byHour <> 23) And (Not m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struEndTime.byMinute <> 59) And (Not m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struEndTime.bySecond <> 59) Then

            m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struEndTime.byHour = 24
            m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struEndTime.byMinute = 0
            m_struPlanCfg.struPlanCfg(dwPlanSegment).struTimeSegment.struEndTime.bySecond = 0

        End If

        ' Redraws the grid so the edited segment shows its new values.
        updateTZGrid()
    End Sub

    ''' <summary>
    ''' Writes the whole in-memory m_struPlanCfg back to the selected device, using the set command
    ''' that pairs with the get command GetTZ used for the same device type (2305, 2125 or 2101).
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Dim constr As String = "select * from tblMachine where ID_NO = @ID_NO"
        Dim cmd As SqlCommand
        Dim cmd1 As OleDbCommand
        Dim da As SqlDataAdapter
        Dim da1 As OleDbDataAdapter
        Dim ds As New DataSet
        If Common.servername = "Access" Then
            cmd1 = New OleDbCommand(constr, Common.con1)
            cmd1.Parameters.AddWithValue("@ID_NO", LookUpEditDevice.EditValue.ToString.Trim)
            da1 = New OleDbDataAdapter(cmd1)
            da1.Fill(ds)
        Else
            cmd = New SqlCommand(constr, Common.con)
            cmd.Parameters.AddWithValue("@ID_NO", LookUpEditDevice.EditValue.ToString.Trim)
            da = New SqlDataAdapter(cmd)
            da.Fill(ds)
        End If

        If ds.Tables(0).Rows.Count > 0 Then
            Dim ip As String = ds.Tables(0).Rows(0)("LOCATION").ToString.Trim
            Dim username As String = ds.Tables(0).Rows(0)("HLogin").ToString.Trim
            Dim pass As String = ds.Tables(0).Rows(0)("HPassword").ToString.Trim
            Dim obj As New Common
            Dim oStruDevInfo As New CHCNetSDK.NET_DVR_DEVICEINFO_V40
            Dim m_lUserID As Integer = -1
            Dim errinfo As String = ""
            Dim bRes = obj.HikvisionLogin(ip, username, pass, oStruDevInfo, m_lUserID, errinfo)
            If bRes = False Then
                If Not errinfo = "" Then
                    XtraMessageBox.Show(ulf, "<size=10>" & errinfo & "</size>", "dralaVia")
                    XtraMasterTest.LabelControlStatus.Text = ""
                    Application.DoEvents()
                End If
                Return
            Else
                If Not errinfo = "" Then
                    XtraMessageBox.Show(ulf, "<size=10>" & errinfo & "</size>", "dralaVia")
                    XtraMasterTest.LabelControlStatus.Text = ""
                    Application.DoEvents()
                    bRes = obj.HikvisionLogOut(m_lUserID)
                End If
            End If


            Dim dwState As UInteger = 0
            Dim sAllDay() = New String() {"NET_DVR_SET_CARD_RIGHT_WEEK_PLAN_V50", "NET_DVR_SET_VERIFY_WEEK_PLAN", "NET_DVR_SET_WEEK_PLAN_CFG"}
            Dim dwIndex As Integer = 0
            Dim dwReturn As UInteger = 0
            Dim errmsg As String = Nothing

            ' The plan-level enable flag is taken from the checkbox at save time, overriding
            ' whatever GetTZ read.
            If checkBoxEnableWP.Checked Then
                m_struPlanCfg.byEnable = 1
            Else
                m_struPlanCfg.byEnable = 0
            End If

            ' dwSize is re-stamped before marshalling, so a struct that was never fetched still
            ' reports its size to the SDK.
            Dim dwPlanCfgSize As UInteger = CUInt(Marshal.SizeOf(m_struPlanCfg))
            m_struPlanCfg.dwSize = CUInt(Marshal.SizeOf(m_struPlanCfg))
            Dim ptrPlanCfg As IntPtr = Marshal.AllocHGlobal(CInt(dwPlanCfgSize))
            Marshal.StructureToPtr(m_struPlanCfg, ptrPlanCfg, False)

            ' Device type index 0 again needs the condition struct with the plan number from
            ' ComboTZ and controller 1; indexes 1 and 2 pass only the plan buffer and a channel
            ' number.
            Select Case ComboDeviceType.SelectedIndex
                Case 0
                    dwState = 2305
                    Dim dwPlanCondSize As UInteger = CUInt(Marshal.SizeOf(m_struPlanCond))
                    m_struPlanCond.dwSize = dwPlanCondSize
                    m_struPlanCond.dwWeekPlanNumber = ComboTZ.EditValue
                    m_struPlanCond.wLocalControllerID = 1
                    Dim ptrPlanCond As IntPtr = Marshal.AllocHGlobal(CInt(dwPlanCondSize))
                    Marshal.StructureToPtr(m_struPlanCond, ptrPlanCond, False)
                    Dim ptrByte As IntPtr = Marshal.AllocHGlobal(4)
                    If Not CHCNetSDK.NET_DVR_SetDeviceConfig(m_lUserID, dwState, 1, ptrPlanCond, dwPlanCondSize, ptrByte, ptrPlanCfg, dwPlanCfgSize) Then

                        Marshal.FreeHGlobal(ptrPlanCfg)
                        Marshal.FreeHGlobal(ptrPlanCond)
                        Marshal.FreeHGlobal(ptrByte)
                        errmsg = " Device " & LookUpEditDevice.EditValue.ToString.Trim & " FAIL, ERROR CODE " & CHCNetSDK.NET_DVR_GetLastError()
                        XtraMessageBox.Show(ulf, "<size=10>" & errmsg & "</size>", "dralaVia")
                        Return
                    End If
                    ' The single item status written by the SDK is read from the 4-byte buffer
                    ' before that buffer is freed.
                    dwReturn = CUInt(Marshal.ReadInt32(ptrByte))
                    Marshal.FreeHGlobal(ptrByte)
                    Marshal.FreeHGlobal(ptrPlanCond)
                Case 1
                    dwState = 2125
                    If Not CHCNetSDK.NET_DVR_SetDVRConfig(m_lUserID, dwState, 1, ptrPlanCfg, dwPlanCfgSize) Then

                        Marshal.FreeHGlobal(ptrPlanCfg)
                        errmsg = " Device " & LookUpEditDevice.EditValue.ToString.Trim & " FAIL, ERROR CODE " & CHCNetSDK.NET_DVR_GetLastError()
                        XtraMessageBox.Show(ulf, "<size=10>" & errmsg & "</size>", "dralaVia")
                        Return
                    End If
                Case 2
                    dwState = 2101
                    If Not CHCNetSDK.NET_DVR_SetDVRConfig(m_lUserID, dwState, dwIndex, ptrPlanCfg, dwPlanCfgSize) Then

                        Marshal.FreeHGlobal(ptrPlanCfg)
                        errmsg = " Device " & LookUpEditDevice.EditValue.ToString.Trim & " FAIL, ERROR CODE " & CHCNetSDK.NET_DVR_GetLastError()
                        XtraMessageBox.Show(ulf, "<size=10>" & errmsg & "</size>", "dralaVia")
                        Return
                    End If
                ' Unlike GetTZ, an unknown device type returns here without a message.
                Case Else
                    Marshal.FreeHGlobal(ptrPlanCfg)
                    Return
            End Select
            Marshal.FreeHGlobal(ptrPlanCfg)
            bRes = obj.HikvisionLogOut(m_lUserID)

        End If

        ' The completion message is also shown when no tblMachine row matched and nothing was
        ' sent.
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
        XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "<size=9>dralaVia</size>")

    End Sub
    ''' <summary>
    ''' Fills GridControlEmp with the fptable rows stored for the selected device, giving the user
    ''' list that the popup editor and btnSaveTZ_Click work from.
    ''' </summary>
    Private Sub LoadFPGrid()

        Dim strconn As String
        Dim dtAcc As New DataTable("fptable")
        Dim ds As New DataSet
        strconn = "select RowId,EMachineNumber,EnrollNumber,UserName,FingerNumber,DeviceType,Privilege,Password,Cardnumber from fptable where EMachineNumber=@EMachineNumber"
        If Common.servername = "Access" Then
            Dim oled As New OleDbDataAdapter(strconn, Common.con1)
            ' Val turns the device ID into a number for EMachineNumber: "12" gives 12, and text
            ' that does not start with a digit gives 0, which then matches machine 0 rows, if any.
            oled.SelectCommand.Parameters.AddWithValue("@EMachineNumber", Val(LookUpEditDevice.EditValue.ToString.Trim))
            oled.Fill(dtAcc)
        Else
            Dim oled As New SqlDataAdapter(strconn, Common.con)
            oled.SelectCommand.Parameters.AddWithValue("@EMachineNumber", Val(LookUpEditDevice.EditValue.ToString.Trim))
            oled.Fill(dtAcc)
        End If

        GridControlEmp.DataSource = dtAcc
    End Sub

    Private Sub LookUpEditDevice_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEditDevice.EditValueChanged

    End Sub

    ''' <summary>
    ''' The user list is reloaded each time focus leaves the device lookup, not on every value
    ''' change.
    ''' </summary>
    Private Sub LookUpEditDevice_Leave(sender As Object, e As EventArgs) Handles LookUpEditDevice.Leave
        Me.Cursor = Cursors.WaitCursor
        XtraMasterTest.LabelControlStatus.Text = "Loding User List, Please wait...."
        Application.DoEvents()
        LoadFPGrid()
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
        Me.Cursor = Cursors.Default

    End Sub
End Class
