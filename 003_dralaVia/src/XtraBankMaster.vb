' Shows the bank master table in a DevExpress grid and keeps it in step with the database, which
' is either an Access file or a SQL Server source depending on servername. The constructor fills
' one of two typed tables (tblBank1 for "Access", tblBank otherwise) and binds the grid to it.
' Load then sets the form size, skin and column captions. Edits pass through ValidateRow, then
' RowUpdated, which saves and logs them. Deletions start at the navigator's Remove button, which
' asks for confirmation and blocks banks that employees still use; the grid then removes the row,
' and RowDeleted saves the change.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Columns

Public Class XtraBankMaster
    ''' <summary>
    ''' Created in Load and passed to every message box so dialogs use the form's skin; it stays
    ''' Nothing until Load has run.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    Public Sub New()
        InitializeComponent()
        ' Only the table filled here is bound to the grid, so the other typed table stays empty
        ' and holds no pending changes for the Update calls made later.
        If servername = "Access" Then
            Me.TblBank1TableAdapter1.Fill(Me.CYNOTRADataSet.tblBank1)
            GridControl1.DataSource = CYNOTRADataSet.tblBank1
        Else
            ' The connection string has to be replaced before Fill, or the adapter would use the
            ' connection it was designed with.
            Me.TblBankTableAdapter.Connection.ConnectionString = Common.ConnectionString

            Me.TblBankTableAdapter.Fill(Me.CYNOTRADataSet.tblBank)
            GridControl1.DataSource = CYNOTRADataSet.tblBank
        End If
        Common.SetGridFont(GridView1, New Font("Tahoma", 11))

    End Sub

    Private Sub XtraBankMaster_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Width = NavWidth
        Me.Height = navHeight
        SplitContainerControl1.SplitterPosition = SplitterPosition
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        ' Captions are assigned by position, so the grid's first three columns must be the code,
        ' name and address columns; reordering them moves the captions onto the wrong columns.
        GridView1.Columns(0).Caption = res_man.GetString("bankcode", cul)
        GridView1.Columns(1).Caption = res_man.GetString("bankname", cul)
        GridView1.Columns(2).Caption = res_man.GetString("bankadd", cul)
    End Sub

    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Dim view As GridView = CType(sender, GridView)
        ' The timestamp is stored as text, e.g. "14:05:07" for the time part, in the sortable
        ' yyyy-MM-dd HH:mm:ss layout.
        view.SetRowCellValue(e.RowHandle, "LastModifiedDate", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        view.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")
    End Sub

    Private Sub GridView1_RowDeleted(ByVal sender As Object, ByVal e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted
        ' Both adapters are called because only one table was filled; the unfilled table has no
        ' deleted rows, so only the bound table writes to the database.
        TblBankTableAdapter.Update(CYNOTRADataSet.tblBank)
        TblBank1TableAdapter1.Update(CYNOTRADataSet.tblBank1)
        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("deletesuccess", cul), res_man.GetString("msgsuccess", cul) & "</size>")
    End Sub

    ' Not a RowUpdated handler: GridView1_RowUpdated saves and logs each row once, after listing its changes.
    Private Sub GridView1_RowUpdated1(sender As Object, e As RowObjectEventArgs)
        TblBankTableAdapter.Update(CYNOTRADataSet.tblBank)
        TblBank1TableAdapter1.Update(CYNOTRADataSet.tblBank1)
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            LogPost("Bank Add; ")
        Else
            LogPost("Bank Update;")
        End If
    End Sub

    ''' <summary>
    ''' Differences are read before Update because a table adapter's Update accepts the changes,
    ''' which drops the Original row versions; after saving, every comparison below would find
    ''' nothing.
    ''' </summary>
    Private Sub GridView1_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GridView1.RowUpdated
        Dim bankCODE As String = ""
        Dim changesDetail As String = ""
        Try
            ' Retrieve data row and identify bank code
            Dim rowView As DataRowView = TryCast(e.Row, DataRowView)
            If rowView IsNot Nothing Then
                Dim dataRow As DataRow = rowView.Row
                If dataRow.Table.Columns.Contains("bankCODE") Then
                    bankCODE = dataRow("bankCODE").ToString().Trim()
                End If

                ' Iterate through changes to log differences
                For Each column As DataColumn In dataRow.Table.Columns
                    ' Skipped because ValidateRow stamps this column on every save, so it would
                    ' appear in every change list.
                    If column.ColumnName = "LastModifiedDate" Then
                        Continue For
                    End If
                    ' Newly added rows have no Original version, so they give no change lines; an
                    ' edited value yields a line such as column: 'ABC' → 'ABD'.
                    If dataRow.HasVersion(DataRowVersion.Original) AndAlso Not Object.Equals(dataRow(column.ColumnName, DataRowVersion.Original), dataRow(column.ColumnName, DataRowVersion.Current)) Then
                        Dim originalValue As String = dataRow(column.ColumnName, DataRowVersion.Original).ToString()
                        Dim newValue As String = dataRow(column.ColumnName, DataRowVersion.Current).ToString()
                        changesDetail &= String.Format("{0}: '{1}' → '{2}'", column.ColumnName, originalValue, newValue) & Environment.NewLine
                    End If
                Next
            End If
        Catch ex As Exception
            ' A failure replaces any detail gathered so far with the error text, and the save
            ' below still runs.
            changesDetail = "Error during comparison: " & ex.Message
        End Try
        TblBankTableAdapter.Update(CYNOTRADataSet.tblBank)
        TblBank1TableAdapter1.Update(CYNOTRADataSet.tblBank1)

        ' Whether the row counts as an add or an update depends on the focused row at the time the
        ' event fires.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            LogPost($"Bank Added With ID: {bankCODE}")
        Else
            LogPost($"Bank Updated With ID: {bankCODE}" & Environment.NewLine & "Changes:" & Environment.NewLine & changesDetail)
        End If
    End Sub
    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        ' Columns 0 and 1 are read by position as code and name; trimming means a value made only
        ' of spaces counts as empty.
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim bankcode As String = row.Item(0).ToString().Trim()
        If bankcode = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>" & res_man.GetString("bankcode", cul) & " " & res_man.GetString("cannot_be_empty", cul) & ","
        End If
        Dim bankname As String = row.Item(1).ToString().Trim()
        If bankname = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>" & res_man.GetString("bankname", cul) & " " & res_man.GetString("cannot_be_empty", cul) & ","
        End If
        ' Only new rows are checked for duplicate codes, because EditFormPrepared makes the code
        ' read-only for existing rows. A single returned row is enough to reject the new code.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            Dim ds As New DataSet
            Dim cmd As String = "select BANKCODE from tblBank where BANKCODE = @BANKCODE"
            If servername = "Access" Then
                Dim oledbAdapter As New OleDb.OleDbDataAdapter(cmd, con1)
                oledbAdapter.SelectCommand.Parameters.AddWithValue("@BANKCODE", row.Item(0).ToString())
                oledbAdapter.Fill(ds)
            Else
                Dim da As New SqlClient.SqlDataAdapter(cmd, con)
                da.SelectCommand.Parameters.AddWithValue("@BANKCODE", row.Item(0).ToString())
                da.Fill(ds)
            End If
            If (ds.Tables(0).Rows.Count > 0) Then
                e.Valid = False
                e.ErrorText = "<size=10>Duplicate Bank Code ,"
            End If
        End If

        ' The stamp is written whether or not the checks above passed.
        Dim view1 As GridView = CType(sender, GridView)
        ' Set values for LastModifiedDate and LastModifiedBy
        view1.SetRowCellValue(e.RowHandle, "LastModifiedDate", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        view1.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")
    End Sub
    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        ' Only the Remove button is intercepted; every other navigator button keeps its default
        ' behaviour.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            If (XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", "<size=10>" & res_man.GetString("confirmdeleteion", cul) & "</size>", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                ' Get the focused row's bank code from the provided column
                Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                Dim bankCODE As String = row("bankCODE").ToString().Trim()

                ' SQL to check if bank is assigned to any employee
                If servername = "Access" Then
                    ' Counts employees linked to this code; any nonzero count blocks the delete.
                    ' Setting e.Handled stops the navigator from removing the row, so RowDeleted
                    ' never fires.
                    Dim oleDbAdapter As New OleDb.OleDbDataAdapter("select count(*) from TblEmployee where BANKCODE = @BANKCODE", con1)
                    oleDbAdapter.SelectCommand.Parameters.AddWithValue("@BANKCODE", bankCODE)
                    Dim dt As New DataSet
                    oleDbAdapter.Fill(dt)
                    ' The count comes back as the first cell of the first row and is compared as a
                    ' number after conversion through its text.
                    If CDbl(dt.Tables(0).Rows(0).Item(0).ToString()) > 0 Then
                        XtraMessageBox.Show(ulf, "<size=10>Bank already assigned to Employee. Cannot delete.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Validate()
                        e.Handled = True
                        Return
                    End If
                Else
                    Dim da As New SqlClient.SqlDataAdapter("select count(*) from TblEmployee where BANKCODE = @BANKCODE", con)
                    da.SelectCommand.Parameters.AddWithValue("@BANKCODE", bankCODE)
                    Dim dt As New DataSet
                    da.Fill(dt)
                    If CDbl(dt.Tables(0).Rows(0).Item(0).ToString()) > 0 Then
                        XtraMessageBox.Show(ulf, "<size=10>Bank already assigned to Employee. Cannot delete.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Validate()
                        e.Handled = True
                        Return
                    End If
                End If

                ' On this path e.Handled stays False, so after logging, the navigator deletes the
                ' row, and RowDeleted then saves it.
                LogPost($"Bank Delete; Bank Code: {bankCODE}")
            Else
                ' If the user answers No, the event is marked handled, so the row stays.
                Me.Validate()
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub GridView1_EditFormPrepared(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormPreparedEventArgs) Handles GridView1.EditFormPrepared
        ' Buttons are found by their default English captions among the panel's second-level child
        ' controls and are given localized captions.
        For Each ctl As Control In e.Panel.Controls
            For Each ctl1 As Control In ctl.Controls
                If ctl1.Text = "Update" Then ctl1.Text = res_man.GetString("save", cul)
                If ctl1.Text = "Cancel" Then ctl1.Text = res_man.GetString("cancel", cul)

            Next
        Next
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            ' The bank code can be typed only for a new row; for existing rows it stays fixed,
            ' since it is the value the delete and duplicate checks depend on.
            e.BindableControls(colBANKCODE).Enabled = True
        Else
            e.BindableControls(colBANKCODE).Enabled = False
        End If
    End Sub
    Private Sub GridView1_ShowingPopupEditForm(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ShowingPopupEditFormEventArgs) Handles GridView1.ShowingPopupEditForm
        For Each ctl As Control In e.EditForm.Controls
            ' Applies a size-9 font to the popup edit form's top-level controls and centres the
            ' form over its parent.
            SetFont(ctl, 9)
        Next
        e.EditForm.StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub TblBankBindingSource_CurrentChanged(sender As Object, e As EventArgs) Handles TblBankBindingSource.CurrentChanged

    End Sub

   
End Class
