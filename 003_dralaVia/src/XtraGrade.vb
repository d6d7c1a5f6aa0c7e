' Shows an editable grid of grade records (code and name) and saves every change back to the
' database. The grid reads from an Access database or from SQL Server, depending on
' Common.servername. The constructor binds the grid to tblGrade1 for Access and to tblGrade
' otherwise. Load sizes the form, applies the skin, localizes the column captions and uses
' Common.GrdDel to allow or block deleting. Each edit passes through EditFormShowing (GrdAdd or
' GrdModi permission), ValidateRow (blank and duplicate checks, audit stamps) and RowUpdated
' (change diff, save, log), while deletes are confirmed in the navigator click handler before
' RowDeleted saves them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Resources
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Data.OleDb
''' <summary>
''' Grade Table View
''' </summary>
Public Class XtraGrade
    ''' <summary>
    ''' Initialize the Grid
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Only the exact string "Access" selects the OleDb path. Any other value uses the SQL
        ' adapter, whose connection string is replaced by Common.ConnectionString before Fill, so
        ' the fill goes to the configured server and not the design-time connection.
        If Common.servername = "Access" Then
            Me.TblGrade1TableAdapter1.Fill(Me.CYNOTRADataSet.tblGrade1)
            GridControl1.DataSource = CYNOTRADataSet.tblGrade1
        Else
            TblGradeTableAdapter.Connection.ConnectionString = Common.ConnectionString
            Me.TblGradeTableAdapter.Fill(Me.CYNOTRADataSet.tblGrade)
            GridControl1.DataSource = CYNOTRADataSet.tblGrade
        End If
        Common.SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub
    ''' <summary>
    ''' Created in Load and passed to each message box on this form so the dialogs use the form's
    ''' skin; the handlers that show messages depend on Load having run first.
    ''' </summary>
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Private Sub XtraGrade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = Common.NavWidth
        Me.Height = Common.NavHeight
        SplitContainerControl1.SplitterPosition = Common.SplitterPosition
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        ' Captions are assigned by column position, so this code expects columns 0 and 1 to be the
        ' code and name columns, in designer order.
        GridView1.Columns(0).Caption = Common.res_man.GetString("gradecode", Common.cul)
        GridView1.Columns(1).Caption = Common.res_man.GetString("gradename", Common.cul)
        ' Only "Y" enables the navigator's Remove button; any other value, including an empty one,
        ' disables it.
        If Common.GrdDel = "Y" Then
            GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = True
        Else
            GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = False
        End If
    End Sub
    Private Sub GridView1_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Dim View As GridView = sender
        ' Stamps a new row with the current time as "yyyy-MM-dd HH:mm:ss" text and a fixed user.
        ' ValidateRow writes the same two fields again before each save.
        View.SetRowCellValue(e.RowHandle, "LastModifiedDate", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        View.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")
    End Sub

    Private Sub GridView1_RowDeleted(ByVal sender As System.Object, ByVal e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted
        ' Both adapters are updated whichever table is bound. The table not filled in the
        ' constructor holds no rows from this form, so in effect only the active table writes
        ' anything.
        Me.TblGradeTableAdapter.Update(Me.CYNOTRADataSet.tblGrade)
        Me.TblGrade1TableAdapter1.Update(Me.CYNOTRADataSet.tblGrade1)
        ' The success message appears only after both Update calls return; if one throws, this
        ' line is not reached.
        XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("deletesuccess", Common.cul) & "</size>", Common.res_man.GetString("msgsuccess", Common.cul))
    End Sub

    ' Not a RowUpdated handler: GridView1_RowUpdated saves and logs each row once, after listing its changes.
    Private Sub GridView1_RowUpdated1(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)
        Me.TblGradeTableAdapter.Update(Me.CYNOTRADataSet.tblGrade)
        Me.TblGrade1TableAdapter1.Update(Me.CYNOTRADataSet.tblGrade1)
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            Common.LogPost("Grade Add; ")
        Else
            Common.LogPost("Grade Update;")
        End If
    End Sub
    ''' <summary>
    ''' The diff is built before saving because Update accepts the changes, after which the Original
    ''' and Current versions no longer differ.
    ''' </summary>
    Private Sub GridView1_RowUpdated(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        Dim gradeId As String = ""
        Dim changes As String = ""
        Dim rowView As DataRowView
        Dim row As DataRow
        Try
            rowView = TryCast(e.Row, DataRowView)
            If rowView IsNot Nothing Then
                row = rowView.Row
                If row.Table.Columns.Contains("GradeCode") Then
                    gradeId = row("GradeCode").ToString().Trim()
                End If
                ' Rows that have no Original version, such as newly added rows, produce no change
                ' lines.
                For Each col As DataColumn In row.Table.Columns
                    ' LastModifiedDate is skipped because ValidateRow rewrites it on every save,
                    ' so it would show as changed every time.
                    If col.ColumnName = "LastModifiedDate" Then
                    ElseIf row.HasVersion(DataRowVersion.Original) AndAlso Not Object.Equals(row(col.ColumnName, DataRowVersion.Original), row(col.ColumnName, DataRowVersion.Current)) Then
                        Dim oldValue As String = row(col.ColumnName, DataRowVersion.Original).ToString()
                        Dim newValue As String = row(col.ColumnName, DataRowVersion.Current).ToString()
                        ' For example, a name edited from A to B adds the line GradeName: 'A' →
                        ' 'B', using whatever column names the table has.
                        changes = changes & String.Format("{0}: '{1}' → '{2}'", col.ColumnName, oldValue, newValue) & Environment.NewLine
                    End If
                Next
            End If
        Catch ex As Exception
            ' Any failure while comparing replaces the collected diff with the error text, but the
            ' save below still runs.
            changes = "Error during comparison: " & ex.Message
        End Try
        Me.TblGradeTableAdapter.Update(Me.CYNOTRADataSet.tblGrade)
        Me.TblGrade1TableAdapter1.Update(Me.CYNOTRADataSet.tblGrade1)
        ' The log text depends on whether the focused handle is the new-item row; an added row is
        ' logged by its code only, without a diff.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            Common.LogPost("Grade Added With ID: " & gradeId)
        Else
            Common.LogPost("Grade Updated With ID: " & gradeId & Environment.NewLine & "Changes:" & Environment.NewLine & changes)
        End If
    End Sub
    Private Sub GridView1_ValidateRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        ' The row is read from the focused handle, and code and name are read by position. If both
        ' are blank, the name message overwrites the code message, because ErrorText is assigned
        ' twice.
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim gradecode As String = row(0).ToString.Trim
        If gradecode = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>" & Common.res_man.GetString("gradecode", Common.cul) & " " & Common.res_man.GetString("cannot_be_empty", Common.cul) & ","
        End If
        Dim gradename As String = row(1).ToString.Trim
        If gradename = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>" & Common.res_man.GetString("gradename", Common.cul) & " " & Common.res_man.GetString("cannot_be_empty", Common.cul) & ","
        End If
        ' The duplicate check runs only for the new-item row, because EditFormPrepared locks the
        ' code field on existing rows. The lookup uses the untrimmed code, while the blank check
        ' above uses the trimmed one.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            Dim sda As SqlDataAdapter
            Dim sda1 As OleDbDataAdapter
            Dim ds_name As DataSet = New DataSet
            Dim cmd_duplicate As String = "select GradeCode from tblGrade where GradeCode = @GradeCode"
            ' The query goes to the database, not to the in-memory table, so codes saved after the
            ' grid was filled are also caught; any returned row marks the code as a duplicate.
            If Common.servername = "Access" Then
                sda1 = New OleDbDataAdapter(cmd_duplicate, Common.con1)
                sda1.SelectCommand.Parameters.AddWithValue("@GradeCode", row(0).ToString)
                sda1.Fill(ds_name)

            Else
                sda = New SqlDataAdapter(cmd_duplicate, Common.con)
                sda.SelectCommand.Parameters.AddWithValue("@GradeCode", row(0).ToString)
                sda.Fill(ds_name)
            End If

            If ds_name.Tables(0).Rows.Count > 0 Then
                e.Valid = False
                e.ErrorText = "<size=10>" & "Duplicate Grade Code ,"
            End If
        End If
        ' Audit fields are stamped even when validation fails, and they are in place before
        ' RowUpdated saves the row.
        Dim View As GridView = sender
        View.SetRowCellValue(e.RowHandle, "LastModifiedDate", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        View.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")
    End Sub
    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        ' Only the Remove button is intercepted. Setting e.Handled stops the grid from deleting
        ' the row; leaving it unset lets the delete go ahead, which then raises RowDeleted.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            If XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("askdelete", Common.cul) & "</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                Me.Validate()
                e.Handled = True
                Exit Sub
            Else
                ' The grade code is counted in TblEmployee, and a count above zero cancels the
                ' delete, so a grade that is still assigned is not removed from this form.
                Dim employeeRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                Dim code As String = employeeRow("GradeCode").ToString.Trim
                If Common.servername = "Access" Then
                    Dim da As OleDbDataAdapter
                    Dim ds As DataSet
                    da = New OleDbDataAdapter("select count(*) from TblEmployee where GradeCode = @GradeCode", Common.con1)
                    da.SelectCommand.Parameters.AddWithValue("@GradeCode", code)
                    ds = New DataSet
                    da.Fill(ds)
                    ' count(*) comes back as a single cell, which is turned into a number through
                    ' its text.
                    If CDbl(ds.Tables(0).Rows(0).Item(0).ToString) > 0 Then
                        XtraMessageBox.Show(ulf, "<size=10>Grade already assigned to Employee. Cannot delete.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Validate()
                        e.Handled = True
                        Exit Sub
                    End If
                Else
                    Dim da As SqlDataAdapter
                    Dim ds As DataSet
                    da = New SqlDataAdapter("select count(*) from TblEmployee where GradeCode = @GradeCode", Common.con)
                    da.SelectCommand.Parameters.AddWithValue("@GradeCode", code)
                    ds = New DataSet
                    da.Fill(ds)
                    If CDbl(ds.Tables(0).Rows(0).Item(0).ToString) > 0 Then
                        XtraMessageBox.Show(ulf, "<size=10>Grade already assigned to Employee. Cannot delete.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Validate()
                        e.Handled = True
                        Exit Sub
                    End If
                End If

                ' The log entry is written only after the user confirmed and no employee uses the
                ' code, and before the grid actually removes the row.
                Common.LogPost("Grade Delete; " & "Grade Code: " & code)
            End If
        End If
    End Sub
    Private Sub GridView1_EditFormPrepared(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.EditFormPreparedEventArgs) Handles GridView1.EditFormPrepared
        ' Searches the edit form panel two levels deep and replaces the default "Update" and
        ' "Cancel" button captions with localized text; controls nested deeper are not reached.
        For Each obj As Control In e.Panel.Controls
            For Each edit As Control In obj.Controls
                If edit.Text = "Update" Then
                    edit.Text = Common.res_man.GetString("save", Common.cul)
                End If
                If edit.Text = "Cancel" Then
                    edit.Text = Common.res_man.GetString("cancel", Common.cul)
                End If
            Next
        Next
        ' The grade code can be edited only when adding a row; existing rows keep their code,
        ' which the new-row-only duplicate check in ValidateRow relies on.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            e.BindableControls(colGradeCode).Enabled = True
        Else
            e.BindableControls(colGradeCode).Enabled = False
        End If
    End Sub
    Private Sub GridView1_ShowingPopupEditForm(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.ShowingPopupEditFormEventArgs) Handles GridView1.ShowingPopupEditForm
        ' Sets a size 9 font on the popup edit form's top-level controls and centers the form over
        ' its parent.
        For Each c As Control In e.EditForm.Controls
            Common.SetFont(c, 9)
        Next
        e.EditForm.StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub GridView1_EditFormShowing(sender As Object, e As EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        ' GrdAdd controls opening the form on the new-item row and GrdModi controls it on existing
        ' rows. When the flag is "Y", e.Allow is left unchanged and the form opens.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then

            If Common.GrdAdd = "Y" Then

            Else
                e.Allow = False
            End If
        Else

            If Common.GrdModi = "Y" Then

            Else
                e.Allow = False
            End If
        End If
    End Sub
End Class
