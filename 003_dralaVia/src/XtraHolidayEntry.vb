' Lists holidays from the Holiday table in a grid, opens a separate dialog to add one, and deletes
' the focused holiday after the user confirms. Every read and write picks OleDb on Common.con1
' when Common.servername is "Access", and SqlClient on Common.con otherwise. After a delete, each
' employee that belongs to an employee group and has a shift master row is reprocessed for the
' affected dates through Common's processing routines. setHolidayGrid is the single reload point,
' called on load, after adding and after deleting. When Nepali display is on, dates are converted
' only as each cell is drawn.
Imports DevExpress.XtraEditors
Imports System.Resources
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Columns
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Base

Public Class XtraHolidayEntry
    ''' <summary>
    ''' Passed to every message box so the dialogs use this form's skin.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    ''' <summary>
    ''' Both command fields are replaced with new instances in the delete handler, so the ones
    ''' created here are never executed.
    ''' </summary>
    Dim cmd As New SqlClient.SqlCommand
    Dim cmd1 As New OleDbCommand
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        Common.SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub
    Private Sub XtraHolidayEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Size and splitter position come from values shared through Common, so this form matches
        ' the navigation layout.
        Me.Width = Common.NavWidth
        Me.Height = Common.NavHeight
        SplitContainerControl1.SplitterPosition = Common.SplitterPosition
        Dim str As String = ""
        str = "Select distinct(HDate),HOLIDAY,companycode from Holiday  order by Hdate asc"

        setHolidayGrid()
    End Sub
    ''' <summary>
    ''' Builds a fresh table whose column names are what the grid binds to. The delete handler and
    ''' the display-text handler read cells by these names, so renaming a column here breaks both.
    ''' </summary>
    Private Sub setHolidayGrid()
        ' Unbinds first so the grid drops its old rows before the new table is attached.
        GridControl1.DataSource = Nothing

        Dim dt1 As New DataTable
        dt1.Columns.Add("Holiday Day")
        dt1.Columns.Add("Holiday")
        dt1.Columns.Add("Company")
        Dim str As String = ""
        str = "Select distinct(HDate),HOLIDAY,companycode from Holiday  order by Hdate asc"

        Dim dscmd As SqlClient.SqlDataAdapter
        Dim dscmd1 As OleDbDataAdapter
        Dim ds As New DataSet
        If Common.servername = "Access" Then
            dscmd1 = New OleDbDataAdapter(str, Common.con1)
            dscmd1.Fill(ds)
        Else
            dscmd = New SqlClient.SqlDataAdapter(str, Common.con)
            dscmd.Fill(ds)
        End If

        If ds.Tables(0).Rows.Count > 0 Then

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' Split(" ")(0) keeps only the text before the first space of the date's string
                ' form, which drops the time portion. That text is parsed back with
                ' Convert.ToDateTime on delete, which works because both steps use the current
                ' culture.
                dt1.Rows.Add(ds.Tables(0).Rows(i)("HDate").ToString.Split(" ")(0), ds.Tables(0).Rows(i)("HOLIDAY").ToString, ds.Tables(0).Rows(i)("companycode").ToString)

            Next
        End If
        Dim ds1 As New DataSet
        ds1.Tables.Add(dt1)

        GridControl1.DataSource = dt1

    End Sub
    ''' <summary>
    ''' Cancels the grid's built-in edit form for every row. Only the new-item row opens the add
    ''' dialog, so existing holidays cannot be edited here, only removed. The grid is reloaded after
    ''' the dialog closes.
    ''' </summary>
    Private Sub GridView1_EditFormShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        e.Allow = False
        If (GridView1.IsNewItemRow(GridView1.FocusedRowHandle)) Then
            XtraHolidayEntryEdit.ShowDialog()
            setHolidayGrid()
        End If
    End Sub

    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        ' Setting e.Handled stops the navigator's own row removal whatever the user answers.
        ' Removal happens only through the database delete below, followed by a reload.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            Dim result As DialogResult = XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("askdelete", Common.cul) & "</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            e.Handled = True
            If result = DialogResult.Yes Then
                ' Commits any pending cell edit before the focused row is read.
                Me.Validate()
                e.Handled = True
                Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                If row Is Nothing Then Exit Sub
                Dim ddate As DateTime = Convert.ToDateTime(row("Holiday Day").ToString.Trim())
                Dim company As String = row("Company").ToString.Trim()
                If Common.servername = "Access" Then
                    If Common.con1.State <> ConnectionState.Open Then
                        Common.con1.Open()
                    End If
                    ' OleDb parameters bind by position, not by name, so the two AddWithValue
                    ' calls must stay in the same order as the placeholders. HDate is formatted to
                    ' text with the same pattern as the parameter, so the comparison is between
                    ' strings.
                    cmd1 = New OleDbCommand("Delete from Holiday WHERE format(HDate,'yyyy-MM-dd 00:00:00')=@HDate AND COMPANYCODE=@COMPANYCODE", Common.con1)
                    cmd1.Parameters.AddWithValue("@HDate", ddate.ToString("yyyy-MM-dd 00:00:00"))
                    cmd1.Parameters.AddWithValue("@COMPANYCODE", company)
                    ' The Finally block closes the connection even when the delete throws. The
                    ' exception still leaves this handler, and no reprocessing runs.
                    Try
                        cmd1.ExecuteNonQuery()
                    Finally
                        If Common.con1.State <> ConnectionState.Closed Then
                            Common.con1.Close()
                        End If
                    End Try
                Else
                    If Common.con.State <> ConnectionState.Open Then
                        Common.con.Open()
                    End If
                    ' HDate is compared with a text parameter, so SQL Server converts that text to
                    ' the column's type. With a zero time the match is on the date alone.
                    cmd = New SqlClient.SqlCommand("Delete from Holiday WHERE HDate=@HDate AND COMPANYCODE=@COMPANYCODE", Common.con)
                    cmd.Parameters.AddWithValue("@HDate", ddate.ToString("yyyy-MM-dd 00:00:00"))
                    cmd.Parameters.AddWithValue("@COMPANYCODE", company)
                    Try
                        cmd.ExecuteNonQuery()
                    Finally
                        If Common.con.State <> ConnectionState.Closed Then
                            Common.con.Close()
                        End If
                    End Try
                End If
                Common.LogPost("Holiday Delete; HDate=" & ddate.ToString("yyyy-MM-dd 00:00:00"))

                Dim com As New Common
                Dim adapS As SqlClient.SqlDataAdapter
                Dim cmdS As SqlClient.SqlDataAdapter
                Dim adapS1 As OleDbDataAdapter
                Dim cmdS1 As OleDbDataAdapter
                Dim ds As New DataSet()
                Dim ds1 As New DataSet()
                Dim AutoShift As String
                ' The inner join keeps only employees whose EmployeeGroupId matches a group. The
                ' group Id is passed to each processing call and also indexes Common.EmpGrpArr.
                AutoShift = "select TblEmployee.PAYCODE,EmployeeGroup.Id from TblEmployee, EmployeeGroup where EmployeeGroup.GroupId = TblEmployee.EmployeeGroupId"
                If Common.servername = "Access" Then
                    cmdS1 = New OleDbDataAdapter(AutoShift, Common.con1)
                    cmdS1.Fill(ds1)
                Else
                    cmdS = New SqlClient.SqlDataAdapter(AutoShift, Common.con)
                    cmdS.Fill(ds1)
                End If

                Dim Line As String

                ' Runs one shift-master query per employee. Every employee is reprocessed, not
                ' only those in the deleted holiday's company.
                For j As Integer = 0 To ds1.Tables(0).Rows.Count - 1
                    Line = "select ISROUNDTHECLOCKWORK from tblEmployeeShiftMaster where PAYCODE = @PAYCODE"
                    ds = New DataSet
                    If Common.servername = "Access" Then
                        adapS1 = New OleDbDataAdapter(Line, Common.con1)
                        adapS1.SelectCommand.Parameters.AddWithValue("@PAYCODE", ds1.Tables(0).Rows(j).Item("PAYCODE").Trim())
                        adapS1.Fill(ds)
                    Else
                        adapS = New SqlClient.SqlDataAdapter(Line, Common.con)
                        adapS.SelectCommand.Parameters.AddWithValue("@PAYCODE", ds1.Tables(0).Rows(j).Item("PAYCODE").Trim())
                        adapS.Fill(ds)
                    End If

                    ' Employees with no row in tblEmployeeShiftMaster are skipped. Round-the-clock
                    ' employees are reprocessed from the day before the holiday through the holiday.
                    ' Everyone else is reprocessed for the holiday only.
                    If ds.Tables(0).Rows.Count = 0 Then Continue For
                    ' For a round-the-clock employee the range starts a day early. For a holiday
                    ' on day D, the range D-1 to D is reprocessed, so a shift that starts the
                    ' evening before and runs into the holiday is recomputed.
                    If ds.Tables(0).Rows(0).Item("ISROUNDTHECLOCKWORK").ToString() = "Y" Then

                        ' When PrcessMode is "M", both branches use the IN/OUT routine and pass
                        ' the round-the-clock flag. Otherwise each branch calls its own routine.
                        If Common.PrcessMode = "M" Then
                            com.Process_AllnonRTCINOUT(ddate.AddDays(-1), ddate, ds1.Tables(0).Rows(j).Item("PAYCODE").Trim(), ds1.Tables(0).Rows(j).Item("PAYCODE").Trim(), ds1.Tables(0).Rows(j)("Id"), ds.Tables(0).Rows(0).Item("ISROUNDTHECLOCKWORK").ToString())
                        Else
                            com.Process_AllRTC(ddate.AddDays(-1), ddate, ds1.Tables(0).Rows(j).Item("PAYCODE").Trim(), ds1.Tables(0).Rows(j).Item("PAYCODE").Trim(), ds1.Tables(0).Rows(j)("Id"))

                        End If
                    Else

                        If Common.PrcessMode = "M" Then
                            com.Process_AllnonRTCINOUT(ddate, ddate, ds1.Tables(0).Rows(j).Item("PAYCODE").Trim(), ds1.Tables(0).Rows(j).Item("PAYCODE").Trim(), ds1.Tables(0).Rows(j)("Id"), ds.Tables(0).Rows(0).Item("ISROUNDTHECLOCKWORK").ToString())

                        Else
                            com.Process_AllnonRTC(ddate, ddate, ds1.Tables(0).Rows(j).Item("PAYCODE").Trim(), ds1.Tables(0).Rows(j).Item("PAYCODE").Trim(), ds1.Tables(0).Rows(j)("Id"))
                        End If
                        ' Groups with shift type "M" get an extra multi-shift pass after the
                        ' normal processing. This applies only to non-round-the-clock employees.
                        If Common.EmpGrpArr(ds1.Tables(0).Rows(j)("Id")).SHIFTTYPE = "M" Then
                            com.Process_AllnonRTCMulti(ddate, ddate, ds1.Tables(0).Rows(j).Item("PAYCODE").Trim(), ds1.Tables(0).Rows(j).Item("PAYCODE").Trim(), ds1.Tables(0).Rows(j)("Id"))
                        End If
                    End If
                Next
            End If
        End If


        ' Clears the status label on the main form. DoEvents lets the UI repaint before the grid
        ' reloads.
        XtraMasterTest.LabelControlStatus.Text = ""
        System.Windows.Forms.Application.DoEvents()
        setHolidayGrid()
    End Sub
    ''' <summary>
    ''' Reloads the grid and confirms with a localized message whenever the grid itself reports a
    ''' deleted row.
    ''' </summary>
    Private Sub GridView1_RowDeleted(ByVal sender As Object, ByVal e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted
        setHolidayGrid()
        XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("deletesuccess", Common.cul) & "</size>", Common.res_man.GetString("msgsuccess", Common.cul))
    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As RowObjectEventArgs) Handles GridView1.RowUpdated
    End Sub

    ''' <summary>
    ''' Runs for each cell being drawn and changes only the "Holiday Day" column when
    ''' Common.IsNepali is "Y". The stored value stays as it is; only the shown text changes.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim View As DevExpress.XtraGrid.Views.Base.ColumnView = TryCast(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        If Common.IsNepali = "Y" Then
            Me.Cursor = Cursors.WaitCursor

            If e.Column.FieldName = "Holiday Day" Then
                Try
                    If View.GetListSourceRowCellValue(e.ListSourceRowIndex, "Holiday Day").ToString.Trim() <> "" Then
                        Dim dc As New DateConverter
                        ' Reads the cell through the list source index rather than the focused
                        ' row, so each row shows its own date.
                        Dim dat As DateTime = Convert.ToDateTime(View.GetListSourceRowCellValue(e.ListSourceRowIndex, "Holiday Day").ToString.Trim())
                        Dim NepDate = dc.ToBS(New DateTime(dat.Year, dat.Month, dat.Day))
                        ' ToBS returns a year-month-day text joined by "-". Month "03" becomes
                        ' index 2 into NepaliMonth, so the display reads day-monthname-year. Any
                        ' conversion error is swallowed and the cell keeps its default text.
                        Dim arrSt As String() = NepDate.Split("-")
                        e.DisplayText = arrSt(2) + "-" & Common.NepaliMonth(arrSt(1) - 1).ToString() & "-" & arrSt(0)
                    End If
                Catch ex As Exception

                End Try
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub
End Class
