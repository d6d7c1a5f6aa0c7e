' Lets an operator read the access time zones stored on a biometric terminal and assign weekly
' time zone indexes to selected employees on one or more terminals. The machine grid is filled
' from tblMachine for one device type, narrowed by branch unless USERTYPE is "A". Its selected
' rows supply the serial number, address and connection kind for every device call. Device work
' follows a fixed order: connect, disable the device, read or write, re-enable, disconnect. Zones
' read by GetTZ fill the third grid, and opening a row there copies it into the shared fields,
' shows the edit dialog and re-reads the device afterwards.
Imports System.Text
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

Public Class XtraTimeZoneBio
    ''' <summary>
    ''' Look-and-feel object created on Load and passed to every message box here, so they all use
    ''' the same skin.
    ''' </summary>
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    ''' <summary>
    ''' Shared, so the chosen time zone row is reachable through the class rather than through an
    ''' instance; GridView3_EditFormShowing fills all four just before the edit dialog opens.
    ''' </summary>
    Public Shared TZID As String
    Public Shared TZIP As String
    Public Shared TZTime As String
    Public Shared TZDeviceType As String

    ''' <summary>
    ''' Applies a 10-point Tahoma font to the device, time zone and employee grids once the designer
    ''' controls exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SetGridFont(GridView3, New Font("Tahoma", 10))
        SetGridFont(GridView1, New Font("Tahoma", 10))
        SetGridFont(GridViewEmp, New Font("Tahoma", 10))
    End Sub

    ''' <summary>
    ''' Sets the skin, binds the employee list, clears the time zone grid and three day boxes, then
    ''' replaces the machine grid's source with the device-filtered query from setDeviceGrid.
    ''' </summary>
    Private Sub XtraTimeZoneBio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        GridControlEmp.DataSource = EmpNonAdmin
        GridControl1.DataSource = MachineNonAdmin
        GridControl3.DataSource = Nothing

        TextSun.Text = ""
        TextMon.Text = ""
        TextTue.Text = ""
        PopupContainerEditEmp.EditValue = ""

        Call setDeviceGrid()
    End Sub

    Private Sub setDeviceGrid()
        Dim SSS As String
        ' USERTYPE "A" sees every machine of this device type. The type string must match
        ' DeviceType exactly, and GetTZ compares against the same literal.
        If USERTYPE = "A" Then
            SSS = "select * from tblMachine where DeviceType = 'Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872'"
        Else
            ' Auth_Branch is a comma-separated list of branch codes; each is trimmed and its
            ' single quotes doubled so it can sit inside a quoted SQL literal, e.g. "B1, O'K"
            ' becomes 'B1', 'O''K'.
            Dim Branch As String() = Auth_Branch.Split(",")
            Dim Branches As New List(Of String)
            Dim i As Integer
            For i = 0 To Branch.Length - 1
                Branches.Add(Branch(i).Trim.Replace("'", "''"))
            Next
            ' The join maps each machine's branch name to a branch code, so other users see only
            ' machines in their listed branches; an empty Auth_Branch gives IN (''), matching only
            ' a branch whose code is empty.
            SSS = "select tblMachine.ID_NO, tblMachine.A_R, tblMachine.IN_OUT,tblMachine.DeviceType,tblMachine.LOCATION,tblMachine.branch,tblMachine.commkey,tblMachine.MAC_ADDRESS,tblMachine.Purpose,tblMachine.LastModifiedBy,tblMachine.LastModifiedDate from tblMachine, tblbranch where tblMachine.branch=tblbranch.BRANCHNAME and tblbranch.BRANCHCODE in ('" & String.Join("', '", Branches.ToArray) & "') and DeviceType = 'Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872'"
        End If

        Dim dt As DataTable
        ' servername "Access" picks the OleDb connection con1, any other value the SQL Server
        ' connection con; both run the same query text into a table named tblMachine.
        If servername = "Access" Then
            Dim adapt As OleDbDataAdapter
            adapt = New OleDbDataAdapter(SSS, con1)
            dt = New DataTable("tblMachine")
            adapt.Fill(dt)
        Else
            Dim adapt As SqlDataAdapter
            adapt = New SqlDataAdapter(SSS, con)
            dt = New DataTable("tblMachine")
            adapt.Fill(dt)
        End If
        GridControl1.DataSource = dt
    End Sub
    ''' <summary>
    ''' Builds the popup editor's value from the selected employee rows as a comma-and-space list of
    ''' PAYCODE values, e.g. rows 101 and 205 give "101, 205"; with no selection the value is an
    ''' empty string.
    ''' </summary>
    Private Sub PopupContainerEditEmp_QueryResultValue(sender As Object, e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditEmp.QueryResultValue
        Dim selectedRows As Integer() = GridViewEmp.GetSelectedRows()
        Dim result As New StringBuilder()
        For Each rowHandle As Integer In selectedRows
            Dim row As DataRowView = CType(GridViewEmp.GetRow(rowHandle), DataRowView)
            If result.ToString().Length > 0 Then
                result.Append(", ")
            End If
            result.Append(row.Item("PAYCODE"))
        Next
        e.Value = result.ToString()
    End Sub
    ''' <summary>
    ''' Before the popup opens, re-selects the rows whose PAYCODE appears in the editor text,
    ''' reversing the format built by QueryResultValue. Selection is cleared only when the value is
    ''' Nothing; otherwise rows already selected stay selected.
    ''' </summary>
    Private Sub PopupContainerEditEmp_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PopupContainerEditEmp.QueryPopUp
        Dim val As Object = PopupContainerEditEmp.EditValue
        If val Is Nothing Then
            GridViewEmp.ClearSelection()
            Return
        End If
        Dim selIDs As String() = val.ToString().Split(New Char() {","c})
        For Each id As String In selIDs
            ' TrimStart removes the space left by the ", " separator so each code matches the
            ' PAYCODE cell.
            Dim rowHandle As Integer = GridViewEmp.LocateByValue("PAYCODE", id.TrimStart())
            GridViewEmp.SelectRow(rowHandle)
        Next
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reading needs exactly one selected machine; zero or several selections show an error and
    ''' nothing is read. The wait cursor covers the whole device read.
    ''' </summary>
    Private Sub btnGetTZ_Click(sender As Object, e As EventArgs) Handles btnGetTZ.Click
        Dim selRowsMc As Integer() = GridView1.GetSelectedRows()
        If selRowsMc.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Exit Sub
        ElseIf selRowsMc.Count > 1 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select One Machine at a Time</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Call GetTZ()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the time zone grid from the selected device: one row per zone id the device returns
    ''' with result 1, holding the device address, the id and six start/end pairs as HH:mm text.
    ''' Columns added by name alone are String columns, so the grid shows the text as formatted.
    ''' </summary>
    Private Sub GetTZ()
        GridControl3.DataSource = Nothing
        Dim dataTable1 As New DataTable()
        dataTable1.Columns.Add("Device IP")
        dataTable1.Columns.Add("TimeZone ID")
        dataTable1.Columns.Add("TZ1 Start")
        dataTable1.Columns.Add("TZ1 End")
        dataTable1.Columns.Add("TZ2 Start")
        dataTable1.Columns.Add("TZ2 End")
        dataTable1.Columns.Add("TZ3 Start")
        dataTable1.Columns.Add("TZ3 End")
        dataTable1.Columns.Add("TZ4 Start")
        dataTable1.Columns.Add("TZ4 End")
        dataTable1.Columns.Add("TZ5 Start")
        dataTable1.Columns.Add("TZ5 End")
        dataTable1.Columns.Add("TZ6 Start")
        dataTable1.Columns.Add("TZ6 End")
        Dim iSLogNumber As New Long
        Dim lResultValue As Long
        Dim strDeviceIP As New String("")
        Dim lpDataVerifyType As New Long
        Dim lpDeviceNumber As New Long
        Dim imadwInfoValue As New Long
        Dim Lport As String
        Dim Status As Boolean
        Dim totuserdwEnrollNumber As Long
        Dim lpdwLinkID As Long
        Dim Ltotuser As Long
        Dim i As Integer
        Dim k As Integer
        Dim selRows As Integer() = GridView1.GetSelectedRows()
        For i = 0 To selRows.Length - 1
            Dim sRowHandle As Int32 = selRows(i)
            If Not GridView1.IsGroupRow(sRowHandle) Then
                Dim Devsno As String = GridView1.GetRowCellValue(sRowHandle, "ID_NO").ToString.Trim
                ' Only rows of the supported device type are contacted; other selected rows are
                ' skipped without a message.
                If GridView1.GetRowCellValue(sRowHandle, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then
                    Status = False
                    ' ID_NO is converted implicitly to Long, so a non-numeric serial raises an
                    ' InvalidCastException.
                    iSLogNumber = Devsno          'Device slno
                    lpDataVerifyType = 1261
                    strDeviceIP = GridView1.GetRowCellValue(sRowHandle, "LOCATION").ToString.Trim     'device ip
                    Lport = Trim(strDeviceIP)
                    Ltotuser = 5005
                    lpDeviceNumber = 0
                    imadwInfoValue = 5000
                    lpdwLinkID = 0
                    ' A_R value "S" connects over USB by serial number; any other value connects
                    ' over the network with LOCATION as the address. A positive result is the
                    ' handle used by every later FK_ call for this device.
                    If GridView1.GetRowCellValue(sRowHandle, "A_R").ToString.Trim = "S" Then
                        lResultValue = FK_ConnectUSB(iSLogNumber, lpDataVerifyType)
                    Else
                        Lport = Trim(strDeviceIP)
                        Ltotuser = 5005
                        lpDeviceNumber = 0
                        imadwInfoValue = 5000
                        lpdwLinkID = 0
                        lResultValue = FK_ConnectNet(iSLogNumber, Lport, Ltotuser, imadwInfoValue, lpdwLinkID, lpDeviceNumber, lpDataVerifyType)
                        totuserdwEnrollNumber = lResultValue
                    End If
                    If lResultValue > 0 Then
                        Status = True
                    Else
                        Status = False
                    End If
                    If Status = True Then
                        Dim timeZoneStructure As New TIME_ZONE()
                        ' 32-byte buffer (indices 0 to 31) carrying one TIME_ZONE record to and
                        ' from the device in byte form.
                        Dim timezone(31) As Byte
                        ' The device is disabled while zones are read and re-enabled afterwards.
                        ' Moving on here skips the re-enable below, so the connection is closed first.
                        Dim lResult As Integer = FK_EnableDevice(lResultValue, 0)
                        If lResult <> 1 Then
                            FK_DisConnect(lResultValue)
                            Continue For
                        End If
                        ' Tries every zone id from 1 to 250 (k + 1). An id the device does not
                        ' return with result 1 adds no row, so the ids in the grid may have gaps.
                        For k = 0 To 249
                            Dim timezoneId As Integer = k + 1
                            ' The structure is re-initialised and given only the id before being
                            ' copied into the buffer as the request.
                            timeZoneStructure.Init()
                            timeZoneStructure.TimeZoneId = timezoneId

                            ConvertStructureToByteArray(timeZoneStructure, timezone)
                            lResult = FK_HS_GetTimeZone(lResultValue, timezone)
                            If lResult = 1 Then

                                ' On success the device has filled the buffer, which is copied
                                ' back into the structure to read its six time slots.
                                timeZoneStructure = CType(ConvertByteArrayToStructure(timezone, GetType(TIME_ZONE)), TIME_ZONE)
                                ' Each slot's hour and minute are zero-padded to two digits and
                                ' joined with a colon, e.g. StartHour 8 and StartMinute 5 give
                                ' "08:05"; Lport holds the trimmed LOCATION text shown as Device
                                ' IP.
                                dataTable1.Rows.Add(Lport, k + 1, Convert.ToString(timeZoneStructure.TimeSlots(0).StartHour.ToString("00")) & ":" & Convert.ToString(timeZoneStructure.TimeSlots(0).StartMinute.ToString("00")), Convert.ToString(timeZoneStructure.TimeSlots(0).EndHour.ToString("00")) & ":" & Convert.ToString(timeZoneStructure.TimeSlots(0).EndMinute.ToString("00")), Convert.ToString(timeZoneStructure.TimeSlots(1).StartHour.ToString("00")) & ":" & Convert.ToString(timeZoneStructure.TimeSlots(1).StartMinute.ToString("00")), Convert.ToString(timeZoneStructure.TimeSlots(1).EndHour.ToString("00")) & ":" & Convert.ToString(timeZoneStructure.TimeSlots(1).EndMinute.ToString("00")), Convert.ToString(timeZoneStructure.TimeSlots(2).StartHour.ToString("00")) & ":" & Convert.ToString(timeZoneStructure.TimeSlots(2).StartMinute.ToString("00")), Convert.ToString(timeZoneStructure.TimeSlots(2).EndHour.ToString("00")) & ":" & Convert.ToString(timeZoneStructure.TimeSlots(2).EndMinute.ToString("00")), Convert.ToString(timeZoneStructure.TimeSlots(3).StartHour.ToString("00")) & ":" & Convert.ToString(timeZoneStructure.TimeSlots(3).StartMinute.ToString("00")), Convert.ToString(timeZoneStructure.TimeSlots(3).EndHour.ToString("00")) & ":" & Convert.ToString(timeZoneStructure.TimeSlots(3).EndMinute.ToString("00")), Convert.ToString(timeZoneStructure.TimeSlots(4).StartHour.ToString("00")) & ":" & Convert.ToString(timeZoneStructure.TimeSlots(4).StartMinute.ToString("00")), Convert.ToString(timeZoneStructure.TimeSlots(4).EndHour.ToString("00")) & ":" & Convert.ToString(timeZoneStructure.TimeSlots(4).EndMinute.ToString("00")), Convert.ToString(timeZoneStructure.TimeSlots(5).StartHour.ToString("00")) & ":" & Convert.ToString(timeZoneStructure.TimeSlots(5).StartMinute.ToString("00")), Convert.ToString(timeZoneStructure.TimeSlots(5).EndHour.ToString("00")) & ":" & Convert.ToString(timeZoneStructure.TimeSlots(5).EndMinute.ToString("00")))

                            End If
                        Next
                        ' Re-enables the device after all 250 reads, before the disconnect below.
                        FK_EnableDevice(lResultValue, 1)
                    Else
                        XtraMessageBox.Show(ulf, "<size=10>Device No: " & Devsno & " Not connected..</size>", "Information")
                    End If
                    FK_DisConnect(lResultValue)
                End If
            End If
        Next
        ' The table goes into a DataSet before binding; column 0 (Device IP) is widened to 120
        ' pixels once the grid has created its columns.
        Dim dataSet1 As New DataSet()
        dataSet1.Tables.Add(dataTable1)
        GridControl3.DataSource = dataTable1
        GridView3.Columns(0).Width = 120
    End Sub

    ''' <summary>
    ''' Writes a weekly pass-time record, one time zone index per weekday, for each selected
    ''' employee to each selected machine. Unlike btnGetTZ, several machines may be selected; each
    ''' is connected, updated and disconnected in turn.
    ''' </summary>
    Private Sub btnSaveTZ_Click(sender As Object, e As EventArgs) Handles btnSaveTZ.Click
        Dim iSLogNumber As New Long
        Dim lResultValue As Long
        Dim strDeviceIP As New String("")
        Dim lpDataVerifyType As New Long
        Dim lpDeviceNumber As New Long
        Dim imadwInfoValue As New Long
        Dim Lport As String
        Dim Ltotuser As Long
        Dim lpdwLinkID As Long
        Dim j, i As Integer
        Dim Status As Boolean
        Dim TZSun, TZMon, TZTue As Integer
        Dim uw As New USER_WEEK_PASS_TIME()
        If GridView1.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        If GridViewEmp.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select Employee</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        ' Blank Sunday, Monday and Tuesday boxes count as 0; other text goes through
        ' Convert.ToInt32, which throws FormatException for non-numeric input.
        If TextSun.Text.Trim = "" Then
            TZSun = 0
        Else
            TZSun = Convert.ToInt32(TextSun.Text.Trim)
        End If
        If TextMon.Text.Trim = "" Then
            TZMon = 0
        Else
            TZMon = Convert.ToInt32(TextMon.Text.Trim)
        End If
        If TextTue.Text.Trim = "" Then
            TZTue = 0
        Else
            TZTue = Convert.ToInt32(TextTue.Text.Trim)
        End If
        ' Each of the three parsed indexes must lie in 0 to 50, e.g. 51 in any of them stops the
        ' save before any device is contacted.
        If TZSun < 0 OrElse TZSun > 50 OrElse TZMon < 0 OrElse TZMon > 50 OrElse TZTue < 0 OrElse TZTue > 50 Then
            XtraMessageBox.Show(ulf, "<size=10>Timezone index error!</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim selRowsMc As Integer() = GridView1.GetSelectedRows()
        For j = 0 To selRowsMc.Length - 1
            Dim sRowHandleMc As Int32 = selRowsMc(j)
            If Not GridView1.IsGroupRow(sRowHandleMc) Then
                Dim Devsno As String = GridView1.GetRowCellValue(sRowHandleMc, "ID_NO").ToString.Trim
                ' One log entry is written per device, before its connection is attempted.
                LogPost("Employee TimeZone Set in Device; Device Id='" + Devsno)
                Status = False
                ' As in GetTZ, ID_NO must be numeric to convert to the Long serial number.
                iSLogNumber = Devsno
                lpDataVerifyType = 1261
                strDeviceIP = GridView1.GetRowCellValue(sRowHandleMc, "LOCATION").ToString.Trim     'device ip
                Lport = Trim(strDeviceIP)
                Ltotuser = 5005
                lpDeviceNumber = 0
                imadwInfoValue = 5000
                lpdwLinkID = 0
                If GridView1.GetRowCellValue(sRowHandleMc, "A_R").ToString.Trim = "S" Then
                    lResultValue = FK_ConnectUSB(iSLogNumber, lpDataVerifyType)
                Else
                    Lport = Trim(strDeviceIP)
                    Ltotuser = 5005
                    lpDeviceNumber = 0
                    imadwInfoValue = 5000
                    lpdwLinkID = 0
                    lResultValue = FK_ConnectNet(iSLogNumber, Lport, Ltotuser, imadwInfoValue, lpdwLinkID, lpDeviceNumber, lpDataVerifyType)
                End If
                If lResultValue > 0 Then
                    Status = True
                Else
                    Status = False
                End If
                If Status = True Then
                    Dim idwMachineNumber As Long = lResultValue
                    ' The device is disabled here and again before each employee, because each
                    ' employee's write re-enables it afterwards.
                    FK_EnableDevice(idwMachineNumber, 0)
                    Dim selRowsEmp As Integer() = GridViewEmp.GetSelectedRows()
                    For i = 0 To selRowsEmp.Length - 1
                        Dim sRowHandle As Int32 = selRowsEmp(i)
                        If Not GridViewEmp.IsGroupRow(sRowHandle) Then
                            ' The value written is the employee's PRESENTCARDNO, not the PAYCODE
                            ' shown in the popup text; the selection in GridViewEmp drives the
                            ' save.
                            Dim EnrollNumber As String = GridViewEmp.GetRowCellValue(sRowHandle, "PRESENTCARDNO").ToString.Trim
                            ' Status text on the main form is updated, and DoEvents lets it
                            ' repaint between the blocking device calls.
                            XtraMasterTest.LabelControlStatus.Text = "Setting Time Zone to " + EnrollNumber
                            Application.DoEvents()

                            ' 16-byte buffer (indices 0 to 15) for the USER_WEEK_PASS_TIME record;
                            ' uw is shared by all employees and reset by Init before each fill.
                            Dim lpWeekPassTime = New Byte(15) {}
                            uw.Init()
                            GetUserWeekPassTimeValue(EnrollNumber, uw)
                            Dim lResult As Integer = FK_EnableDevice(idwMachineNumber, 0)
                            ' Exit For ends this device's employees. The device is then re-enabled
                            ' and disconnected, and later devices are still processed.
                            If lResult <> 1 Then Exit For

                            ConvertStructureToByteArray(uw, lpWeekPassTime)
                            ' On failure the result code is shown as text through
                            ' ReturnResultPrint, the device is re-enabled and the next employee is
                            ' tried.
                            lResult = FK_HS_SetUserWeekPassTime(idwMachineNumber, lpWeekPassTime)
                            If lResult <> 1 Then
                                Call XtraMessageBox.Show(ulf, "<size=10>" & ReturnResultPrint(lResult) & "</size>", "Error")
                                FK_EnableDevice(idwMachineNumber, 1)
                                Continue For
                            End If
                            FK_EnableDevice(idwMachineNumber, 1)
                        End If
                    Next
                    FK_EnableDevice(idwMachineNumber, 1)
                    FK_DisConnect(idwMachineNumber)
                Else
                    XtraMessageBox.Show(ulf, "<size=10>Device No: " + Devsno + " Not connected..</size>", "Information")
                End If
            End If
        Next
        ' Clears the status text and reports completion even when some devices were not connected
        ' or some writes failed.
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
        XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "<size=9>Information</size>")
    End Sub

    ''' <summary>
    ''' Opening a time zone row for editing copies it into the shared fields, cancels the grid's own
    ''' edit form with e.Allow = False, and shows XtraTimeZoneEditBio modally instead.
    ''' </summary>
    Private Sub GridView3_EditFormShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView3.EditFormShowing
        Dim rowView As DataRow = GridView3.GetDataRow(GridView3.FocusedRowHandle)
        TZID = rowView("TimeZone ID").ToString.Trim
        TZIP = rowView("Device IP").ToString.Trim
        ' Twelve HH:mm values in column order separated by single spaces, slot 1 start and end
        ' first, e.g. "08:00 12:00 13:00 17:00 ..." for the first two slots.
        TZTime = rowView("TZ1 Start").ToString.Trim & " " & rowView("TZ1 End").ToString.Trim & " " & rowView("TZ2 Start").ToString.Trim & " " & rowView("TZ2 End").ToString.Trim & " " & rowView("TZ3 Start").ToString.Trim & " " & rowView("TZ3 End").ToString.Trim & " " & rowView("TZ4 Start").ToString.Trim & " " & rowView("TZ4 End").ToString.Trim & " " & rowView("TZ5 Start").ToString.Trim & " " & rowView("TZ5 End").ToString.Trim & " " & rowView("TZ6 Start").ToString.Trim & " " & rowView("TZ6 End").ToString.Trim
        TZDeviceType = ""
        e.Allow = False
        XtraTimeZoneEditBio.ShowDialog()
        Me.Cursor = Cursors.WaitCursor
        ' After the dialog closes the device is read again so the grid shows what is now stored;
        ' this reads the machine currently selected in GridView1.
        Call GetTZ()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills the record for one employee: the id plus seven time zone indexes, position 0 for
    ''' Sunday through 6 for Saturday, taken from the day boxes. ByRef lets the caller's uw receive
    ''' the values.
    ''' </summary>
    Private Sub GetUserWeekPassTimeValue(EnrollNumber As String, ByRef aUserWeekPassTime As USER_WEEK_PASS_TIME)
        aUserWeekPassTime.UserId = EnrollNumber
        aUserWeekPassTime.WeekPassTime(0) = GetInt(TextSun.Text)
        aUserWeekPassTime.WeekPassTime(1) = GetInt(TextMon.Text)
        aUserWeekPassTime.WeekPassTime(2) = GetInt(TextTue.Text)
        aUserWeekPassTime.WeekPassTime(3) = GetInt(TextWed.Text)
        aUserWeekPassTime.WeekPassTime(4) = GetInt(TextThu.Text)
        aUserWeekPassTime.WeekPassTime(5) = GetInt(TextFri.Text)
        aUserWeekPassTime.WeekPassTime(6) = GetInt(TextSat.Text)
    End Sub
End Class
