' Reads the time-zone table from ZK-type attendance devices over the network and assigns up to
' three time-zone indexes to selected employees on them. On load it binds the employee lookup and
' fills the device grid, filtered by the user's branches. The employee popup edit converts between
' the grid selection and a comma-separated PAYCODE list. Reading connects to one selected device
' through the zkemkeeper SDK, splits each time-zone string into start/end cells of a DataTable,
' and binds that table to the result grid. Saving connects to each selected device in turn and
' writes one time-zone string for every selected employee; editing a result row copies it into the
' shared fields, shows the edit dialog modally, then reads again.
Imports System.Text
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid

Public Class XtraTimeZoneZK
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' Filled only in GridView3_EditFormShowing, just before the edit dialog opens, so they
    ''' describe the row last chosen for editing; being Shared, they are visible to other forms
    ''' without a reference to this one.
    ''' </summary>
    Public Shared TZID As String
    Public Shared TZIP As String
    Public Shared TZTime As String
    Public Shared TZDeviceType As String
   
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDb.OleDbCommand

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Common.SetGridFont(GridView3, New Font("Tahoma", 10))
        Common.SetGridFont(GridView1, New Font("Tahoma", 10))
        Common.SetGridFont(GridViewEmp, New Font("Tahoma", 10))
    End Sub
    ''' <summary>
    ''' Resets every input, so each load starts with no employee text, empty time-zone boxes and an
    ''' empty result grid.
    ''' </summary>
    Private Sub XtraTimeZoneZK_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")

        ' Lets the message boxes below render the <size=...> tags in their text and captions
        ' instead of showing them literally.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True

        GridControlEmp.DataSource = Common.EmpNonAdmin
        ' Replaced at once by setDeviceGrid, which rebinds this grid to the branch-filtered
        ' machine list.
        GridControl1.DataSource = Common.MachineNonAdmin
        GridControl3.DataSource = Nothing
        TextEditTZ1.Text = ""
        TextEditTZ2.Text = ""
        TextEditTZ3.Text = ""
        PopupContainerEditEmp.EditValue = ""
        setDeviceGrid()
    End Sub
    ''' <summary>
    ''' Only the two device types handled by GetTZ and btnSaveTZ_Click are loaded, so every other
    ''' type stays out of the device grid.
    ''' </summary>
    Private Sub setDeviceGrid()
        Dim sSql As String
        Dim da As OleDb.OleDbDataAdapter
        Dim da1 As SqlDataAdapter
        Dim dt1 As DataTable
        Dim branchAuth As New List(Of String)
        ' User type "A" sees every such machine; any other user sees only machines whose branch
        ' name joins to an authorised branch code.
        If Common.USERTYPE = "A" Then
            sSql = "select * from tblMachine where DeviceType = 'ZK(TFT)' or DeviceType='Bio-1Pro/ATF305Pro/ATF686Pro' "
        Else
            ' Example: Auth_Branch "B1, B2" gives trimmed codes B1 and B2 and the placeholders
            ' "@branch0, @branch1" in the IN list; values stay as parameters rather than being
            ' pasted into the SQL.
            Dim auth_branch As String() = Common.Auth_Branch.Split(",")
            For a As Integer = 0 To auth_branch.Length - 1
                branchAuth.Add(auth_branch(a).Trim())
            Next
            Dim branchParams As New List(Of String)
            For a As Integer = 0 To branchAuth.Count - 1
                branchParams.Add("@branch" & a)
            Next
            sSql = "select tblMachine.ID_NO, tblMachine.A_R, tblMachine.IN_OUT,tblMachine.DeviceType,tblMachine.LOCATION,tblMachine.branch,tblMachine.commkey,tblMachine.MAC_ADDRESS,tblMachine.Purpose,tblMachine.LastModifiedBy,tblMachine.LastModifiedDate from tblMachine, tblbranch where tblMachine.branch=tblbranch.BRANCHNAME and tblbranch.BRANCHCODE in (" + String.Join(", ", branchParams.ToArray()) + ") and (DeviceType = 'ZK(TFT)' or DeviceType='Bio-1Pro/ATF305Pro/ATF686Pro') "
        End If

        ' The same SQL and parameter list serve both providers; OleDb binds parameters by
        ' position, so they are added in the same order as the placeholders.
        If Common.servername = "Access" Then
            da = New OleDb.OleDbDataAdapter(sSql, Common.con1)
            For a As Integer = 0 To branchAuth.Count - 1
                da.SelectCommand.Parameters.AddWithValue("@branch" & a, branchAuth(a))
            Next
            dt1 = New DataTable("tblMachine")
            da.Fill(dt1)
        Else
            da1 = New SqlDataAdapter(sSql, Common.con)
            For a As Integer = 0 To branchAuth.Count - 1
                da1.SelectCommand.Parameters.AddWithValue("@branch" & a, branchAuth(a))
            Next
            dt1 = New DataTable("tblMachine")
            da1.Fill(dt1)
        End If


        GridControl1.DataSource = dt1
    End Sub
    ''' <summary>
    ''' Builds the popup's text from the selected employee rows as PAYCODEs joined by ", ", e.g.
    ''' "101, 102".
    ''' </summary>
    Private Sub PopupContainerEditEmp_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditEmp.QueryResultValue
        Dim arrValues As Integer() = GridViewEmp.GetSelectedRows()
        Dim valueBuilder As New StringBuilder()
        For Each value As Integer In arrValues
            Dim row As DataRowView = GridViewEmp.GetRow(value)

            If valueBuilder.ToString().Length > 0 Then
                valueBuilder.Append(", ")
            End If

            valueBuilder.Append(row("PAYCODE"))
        Next

        e.Value = valueBuilder.ToString()
    End Sub

    ''' <summary>
    ''' Reverses QueryResultValue: the text is split on "," and TrimStart removes the space left by
    ''' the ", " separator, so each PAYCODE row is selected again.
    ''' </summary>
    Private Sub PopupContainerEditEmp_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PopupContainerEditEmp.QueryPopUp
        Dim passed_value As Object = PopupContainerEditEmp.EditValue
        If passed_value Is Nothing Then
            Me.GridViewEmp.ClearSelection()
        Else
            Dim values As String() = passed_value.ToString().Split(",")

            For Each item As String In values
                Dim rowHandle As Integer = GridViewEmp.LocateByValue("PAYCODE", item.TrimStart())
                GridViewEmp.SelectRow(rowHandle)
            Next
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' GetTZ reads every selected row, so reading is limited here to exactly one machine to keep
    ''' the messages and results to a single device.
    ''' </summary>
    Private Sub btnGetTZ_Click(sender As Object, e As EventArgs) Handles btnGetTZ.Click
        If GridView1.GetSelectedRows.Count = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        If GridView1.GetSelectedRows.Count > 1 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Please select One Machine at a Time</size>", "<size=9>Error</size>")
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        GetTZ()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds a 16-column table (IP, index, then start and end for each weekday), reads indexes 1
    ''' to 50 from each reachable device, and binds the result to GridControl3.
    ''' </summary>
    Private Sub GetTZ()
        GridControl3.DataSource = Nothing
        Dim dt As New DataTable
        dt.Columns.Add("Device IP")
        dt.Columns.Add("TimeZone ID")
        dt.Columns.Add("SUN Start")
        dt.Columns.Add("SUN End")
        dt.Columns.Add("MON Start")
        dt.Columns.Add("MON End")
        dt.Columns.Add("TUE Start")
        dt.Columns.Add("TUE End")
        dt.Columns.Add("WED Start")
        dt.Columns.Add("WED End")
        dt.Columns.Add("THU Start")
        dt.Columns.Add("THU End")
        dt.Columns.Add("FRI Start")
        dt.Columns.Add("FRI End")
        dt.Columns.Add("SAT Start")
        dt.Columns.Add("SAT End")
      
        Dim deviceIp As String = ""
        Dim selectedRows As Integer() = GridView1.GetSelectedRows()
        ' No element is ever assigned, so each entry stays Nothing and deviceValue converts to 0;
        ' that is the machine number passed to the SDK calls.
        Dim arrDeviceIndex(selectedRows.Length - 1) As Object
        For rowIndex As Integer = 0 To selectedRows.Length - 1
            Dim i As Integer = selectedRows(rowIndex)
            If Not GridView1.IsGroupRow(i) Then
                Dim Location1 As String
                Dim Location As String
                Dim commkey As Integer
                Dim devipaddr As String

                Location1 = GridView1.GetRowCellValue(i, "ID_NO").ToString.Trim
                ' Only the two listed types open a connection; the first is skipped outright, and
                ' any other type falls through with no action.
                If GridView1.GetRowCellValue(i, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then
                    Continue For
                ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "ZK(TFT)" Or GridView1.GetRowCellValue(i, "DeviceType") = "Bio-1Pro/ATF305Pro/ATF686Pro" Then
                    ' Sent to the device as its communication password before connecting; a
                    ' non-numeric commkey throws here.
                    commkey = Convert.ToInt32(GridView1.GetRowCellValue(i, "commkey").ToString.Trim)
                    Dim serialint As String = ""
                    Dim DLutype As String = ""
                    Dim usercnt As String = ""
                    Dim fgcnt As String = ""
                    Dim vrfmode As Boolean = False
                    devipaddr = GridView1.GetRowCellValue(i, "LOCATION").ToString.Trim
                    Location = Trim(devipaddr)
                    Dim bRes As Boolean = False
                    Dim dwErrorCode As Integer

                    Dim deviceValue As Integer
                    deviceValue = arrDeviceIndex(rowIndex)
                    Dim objZKTeco As New Common
                    Dim axCZKEM1 As New zkemkeeper.CZKEM
                    axCZKEM1.SetCommPassword(Convert.ToInt32(commkey))
                    bRes = axCZKEM1.Connect_Net(Location, 4370)
                    If bRes Then
                        ' Each index read adds one row, so a device that answers for all of 1 to
                        ' 50 gives 50 rows.
                        For dwTZIndex = 1 To 50 'In ZK(TFT) Ver: Ex5.0.2.3 can take 0-50 the index. Notice: Can set 1-50 to User 
                            Dim strTimeZone As String = ""
                            If axCZKEM1.GetTZInfo(deviceValue, dwTZIndex, strTimeZone) Then
                                ' The string is cut into two-character pieces, so a 56-character
                                ' string gives arrTemp(0) to arrTemp(27); the row below reads all
                                ' 28, so the string must hold at least 56 characters.
                                Dim arrTemp(CInt((strTimeZone.Length / 2) - 1)) As String
                                Dim i1 As Integer
                                Dim index As Integer = 0
                                i1 = 0
                                While i1 + 2 <= strTimeZone.Length
                                    If strTimeZone.Length < i1 Then
                                        Exit While
                                    End If

                                    arrTemp(index) = strTimeZone.Substring(i1, 2)
                                    index += 1
                                    i1 += 2
                                End While
                                ' Pieces are joined in pairs, so "0800" followed by "1700" becomes
                                ' start "08:00" and end "17:00"; pieces 0 to 27 fill Sunday to
                                ' Saturday in that order.
                                dt.Rows.Add(Location, dwTZIndex, arrTemp(0) & ":" & arrTemp(1), arrTemp(2) & ":" & arrTemp(3), arrTemp(4) & ":" & arrTemp(5), arrTemp(6) & ":" & arrTemp(7), arrTemp(8) & ":" & arrTemp(9), arrTemp(10) & ":" & arrTemp(11), arrTemp(12) & ":" & arrTemp(13), arrTemp(14) & ":" & arrTemp(15), arrTemp(16) & ":" & arrTemp(17), arrTemp(18) & ":" & arrTemp(19), arrTemp(20) & ":" & arrTemp(21), arrTemp(22) & ":" & arrTemp(23), arrTemp(24) & ":" & arrTemp(25), arrTemp(26) & ":" & arrTemp(27))
                            Else
                                axCZKEM1.GetLastError(dwErrorCode)
                                ' A failed read at any index stops reading this device; the rows
                                ' read so far are still shown.
                                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Device No: " & Location1 & " TimeZone " & dwTZIndex & " read failed, ErrorCode=" & dwErrorCode & "</size>", "<size=9>Error</size>")
                                Exit For
                            End If
                        Next
                        ' Reached after all 50 indexes or the first failed read, so the connection
                        ' is closed in either case.
                        axCZKEM1.Disconnect()
                    Else
                        axCZKEM1.GetLastError(dwErrorCode)
                        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Device No: " & Location1 & " Not connected..</size>", "Information")
                    End If
                End If
            Else

            End If
        Next
        Dim ds As New DataSet
        ds.Tables.Add(dt)

        ' The grid is bound even when no device was reachable, so it then shows an empty table
        ' with headers.
        GridControl3.DataSource = dt
        ' Column 0 is "Device IP", the first column added above.
        GridView3.Columns(0).Width = 120

    End Sub
    ''' <summary>
    ''' Checks for a machine and an employee selection and for indexes in 0 to 50, then writes the
    ''' same time-zone string to every selected employee on every selected supported device.
    ''' </summary>
    Private Sub btnSaveTZ_Click(sender As Object, e As EventArgs) Handles btnSaveTZ.Click
        If GridView1.GetSelectedRows.Count = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        If GridViewEmp.GetSelectedRows.Count = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Please select Employee</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim TimeZone1 As Integer
        ' A blank box counts as 0; any other text must parse as an integer, or Convert.ToInt32
        ' throws before any device is touched.
        If TextEditTZ1.Text.Trim = "" Then
            TimeZone1 = 0
        Else
            TimeZone1 = Convert.ToInt32(TextEditTZ1.Text.Trim())
        End If
        Dim TimeZone2 As Integer
        If TextEditTZ2.Text.Trim = "" Then
            TimeZone2 = 0
        Else
            TimeZone2 = Convert.ToInt32(TextEditTZ2.Text.Trim())
        End If
        Dim TimeZone3 As Integer
        If TextEditTZ3.Text.Trim = "" Then
            TimeZone3 = 0
        Else
            TimeZone3 = Convert.ToInt32(TextEditTZ3.Text.Trim())
        End If
        ' All three indexes must lie in 0 to 50, or nothing is sent to any device.
        If TimeZone1 >= 0 AndAlso TimeZone1 <= 50 AndAlso TimeZone2 >= 0 AndAlso TimeZone2 <= 50 AndAlso TimeZone3 >= 0 AndAlso TimeZone3 <= 50 Then

        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Timezone index error!</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim deviceIp As String = ""

        Dim selectedRows As Integer() = GridView1.GetSelectedRows()
        Dim arrDeviceIndex1(selectedRows.Length - 1) As Object
        Dim EnrollNumber As String
        ' Cleared when a device cannot be connected or a single user write fails; devices of
        ' skipped types leave it unchanged.
        Dim allDone As Boolean = True

        For rowIndex As Integer = 0 To selectedRows.Length - 1
            Dim i As Integer = selectedRows(rowIndex)
            If Not GridView1.IsGroupRow(i) Then
                Dim Location1 As String
                Dim Location As String
                Dim commkey As Integer
                Dim devipaddr As String

                Location1 = GridView1.GetRowCellValue(i, "ID_NO").ToString.Trim
                ' Logged for every selected non-group row before its type is checked, so skipped
                ' device types are logged too.
                Common.LogPost("Employee TimeZone Set in Device; Device Id='" & Location1)

                If GridView1.GetRowCellValue(i, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then
                    Continue For
                ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "ZK(TFT)" Or GridView1.GetRowCellValue(i, "DeviceType") = "Bio-1Pro/ATF305Pro/ATF686Pro" Then
                    Dim Name As String = ""
                    Dim Password As String = ""
                    Dim privilege As String = ""
                    Dim Enabled1 As String = ""
                    Dim bEnabled As Boolean = False
                    commkey = Convert.ToInt32(GridView1.GetRowCellValue(i, "commkey").ToString.Trim)

                    devipaddr = GridView1.GetRowCellValue(i, "LOCATION").ToString.Trim
                    Location = Trim(devipaddr)
                    Dim bRes As Boolean = False
                    Dim dwErrorCode As Integer

                    Dim deviceValue As Integer
                    deviceValue = arrDeviceIndex1(rowIndex)
                    Dim objZKTeco As New Common
                    Dim axCZKEM1 As New zkemkeeper.CZKEM
                    axCZKEM1.SetCommPassword(Convert.ToInt32(commkey))
                    bRes = axCZKEM1.Connect_Net(Location, 4370)
                    If bRes Then
                        ' The employee list is read again for each device, so every device gets
                        ' the same employees.
                        Dim arrPayroll = GridViewEmp.GetSelectedRows()
                        Dim arrDevIndex(arrPayroll.Length - 1) As Object
                        For j As Integer = 0 To arrPayroll.Length - 1
                            Dim rowHandle1 As Integer = arrPayroll(j)
                            If Not GridViewEmp.IsGroupRow(rowHandle1) Then
                                Dim main_ID As String
                                main_ID = GridViewEmp.GetRowCellValue(rowHandle1, "PRESENTCARDNO").ToString().Trim
                                ' DoEvents lets the status label repaint during this long loop,
                                ' which runs on the UI thread.
                                XtraMasterTest.LabelControlStatus.Text = "Setting TimeZone for " & GridViewEmp.GetRowCellValue(rowHandle1, "PAYCODE").ToString().Trim()
                                Application.DoEvents()
                                ' Round-tripping through Int64 removes leading zeros, e.g. card
                                ' number "000123" becomes enrol number "123"; a card number that
                                ' is not a whole number throws.
                                EnrollNumber = CStr(Convert.ToInt64(main_ID))
                                ' Example: TZ1 = 1, TZ2 blank, TZ3 = 3 gives "1:0:3:1"; the last
                                ' field is always 1.
                                Dim tz = TimeZone1.ToString & ":" & TimeZone2.ToString & ":" & TimeZone3.ToString & ":1"
                                Dim bFlag As Boolean = axCZKEM1.SetUserTZStr(deviceValue, EnrollNumber, tz)
                                If bFlag Then
                                    ' Called after each successful write, so the device refreshes
                                    ' once per employee.
                                    axCZKEM1.RefreshData(deviceValue)
                                Else
                                    allDone = False
                                End If
                            End If
                        Next
                        axCZKEM1.Disconnect()
                    Else
                        axCZKEM1.GetLastError(dwErrorCode)
                        allDone = False
                        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Device No: " & Location1 & " Not connected..</size>", "Information")
                    End If
                Else


                End If
            Else


            End If
        Next

        ' Clears the progress text once every device has been handled.
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
        ' A single failed write or connection on any device selects the error message; it does not
        ' say which one.
        If allDone Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "<size=9>Information</size>")
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Task Completed with errors. Some devices or employees were not updated.</size>", "<size=9>Error</size>")
        End If


    End Sub

    ''' <summary>
    ''' Instead of the grid's own edit form, the focused row is copied into the shared fields and
    ''' the edit dialog is opened on its default instance.
    ''' </summary>
    Private Sub GridView3_EditFormShowing(sender As Object, e As EditFormShowingEventArgs) Handles GridView3.EditFormShowing
        Dim dr As DataRow = GridView3.GetDataRow(GridView3.FocusedRowHandle)
        TZID = dr("TimeZone ID").ToString().Trim
        TZIP = dr("Device IP").ToString().Trim
        ' All 14 start/end cells, Sunday first, are joined by single spaces, e.g. "08:00 17:00
        ' 08:00 17:00 ...".
        TZTime = dr("SUN Start").ToString().Trim + " " + dr("SUN End").ToString().Trim + " " + dr("MON Start").ToString().Trim + " " + dr("MON End").ToString().Trim + " " + dr("TUE Start").ToString().Trim + " " + dr("TUE End").ToString().Trim + " " + dr("WED Start").ToString().Trim + " " + dr("WED End").ToString().Trim + " " + dr("THU Start").ToString().Trim + " " + dr("THU End").ToString().Trim + " " + dr("FRI Start").ToString().Trim + " " + dr("FRI End").ToString().Trim + " " + dr("SAT Start").ToString().Trim + " " + dr("SAT End").ToString().Trim
        TZDeviceType = ""
        ' Setting Allow to False stops the grid's built-in edit form from opening as well.
        e.Allow = False
        XtraTimeZoneEditZK.ShowDialog()
        Cursor = Cursors.WaitCursor
        ' Runs after the modal dialog closes, so the table is read again from the machines still
        ' selected in GridView1.
        GetTZ()
        Cursor = Cursors.Default
    End Sub
End Class
