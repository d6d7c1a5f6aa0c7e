''' <summary>
''' Shows categories in a DevExpress grid and saves every row change or delete straight back to the
''' database. When servername is "Access" the grid uses the tblCatagory1 adapters; otherwise it uses
''' the tblCatagory adapters with the shared ConnectionString. A delete from the embedded navigator
''' needs a Yes confirmation and is refused while TblEmployee still has rows with that CAT. Adding
''' and editing skip the grid's inline form and open the XtraCategoryEdit dialog, passing the
''' focused code through CatId. The flags CatAdd, CatModi and CatDel decide which of these actions
''' are allowed.
''' </summary>
Public Class XtraCategory
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' Set in EditFormShowing just before XtraCategoryEdit opens: the trimmed CAT of the focused
    ''' row, or an empty string when no data row can be read, as with the new-item row. Being
    ''' Shared, it can be read without a form instance.
    ''' </summary>
    Public Shared CatId As String
    Public Sub New()
        InitializeComponent()
        ' Only the exact text "Access" picks the OleDb-side adapters; any other value, Nothing
        ' included, takes the SQL branch.
        If servername = "Access" Then
            TblCatagory1TableAdapter1.Fill(Me.CYNOTRADataSet.tblCatagory1)
            GridControl1.DataSource = CYNOTRADataSet.tblCatagory1
            TblLeaveMaster1TableAdapter1.Fill(CYNOTRADataSet.tblLeaveMaster1)
            ' The lookup column's choices come from the same leave master source as the category
            ' table, so both use the same backend.
            RepositoryItemGridLookUpEdit1.DataSource = CYNOTRADataSet.tblLeaveMaster1
        Else
            ' The connection string has to be set before Fill, or the adapter would use its
            ' design-time connection.
            TblCatagoryTableAdapter.Connection.ConnectionString = ConnectionString

            TblCatagoryTableAdapter.Fill(Me.CYNOTRADataSet.tblCatagory)
            GridControl1.DataSource = CYNOTRADataSet.tblCatagory
            TblLeaveMasterTableAdapter.Connection.ConnectionString = ConnectionString
            TblLeaveMasterTableAdapter.Fill(CYNOTRADataSet.tblLeaveMaster)
            RepositoryItemGridLookUpEdit1.DataSource = CYNOTRADataSet.tblLeaveMaster
        End If
        SetGridFont(GridView1, New Font("Tahoma", 11))

    End Sub

    Private Sub XtraCategory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        SplitContainerControl1.SplitterPosition = SplitterPosition
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        ' Only "Y" enables the navigator's Remove button; any other value, Nothing included,
        ' disables it.
        If CatDel = "Y" Then
            GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = True
        Else
            GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = False
        End If
    End Sub

    Private Sub GridView1_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' The timestamp is written as formatted text ("yyyy-MM-dd HH:mm:ss"), not as a DateTime
        ' value.
        view.SetRowCellValue(e.RowHandle, "LastModifiedDate", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        view.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")
    End Sub

    Private Sub GridView1_RowDeleted(sender As Object, e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted


        ' Both adapters are updated whatever the backend. Only the table filled in New holds rows,
        ' so only that one has changes to send.
        TblCatagoryTableAdapter.Update(Me.CYNOTRADataSet.tblCatagory)
        TblCatagory1TableAdapter1.Update(Me.CYNOTRADataSet.tblCatagory1)
        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("deletesuccess", cul) & "</size>", res_man.GetString("msgsuccess", cul))
    End Sub

    Private Sub GridView1_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        TblCatagoryTableAdapter.Update(Me.CYNOTRADataSet.tblCatagory)
        TblCatagory1TableAdapter1.Update(Me.CYNOTRADataSet.tblCatagory1)
    End Sub

    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        ' Runs before the grid removes the row. Setting e.Handled cancels the removal, and leaving
        ' it False lets the delete go ahead and raise RowDeleted.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                Me.Validate()
                e.Handled = True
            Else
                ' The code comes from the focused row, which is the row the Remove button acts on.
                Dim dtrow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                Dim CategoryId As String = dtrow("CAT").ToString.Trim
                If servername = "Access" Then
                    ' OleDb matches parameters by position, so the "@CAT" name given below does
                    ' not matter here.
                    Dim adp_access As New OleDb.OleDbDataAdapter("select count(*) from TblEmployee where CAT = ?", con1)
                    adp_access.SelectCommand.Parameters.AddWithValue("@CAT", CategoryId)
                    Dim ds_access As New DataSet
                    adp_access.Fill(ds_access)
                    ' The count is compared as a string against 0, which VB converts and compares
                    ' as numbers: "3" > 0 blocks the delete, and "0" lets it continue.
                    If ds_access.Tables(0).Rows(0).Item(0).ToString > 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Category already assigned to Employee. Cannot delete.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Validate()
                        e.Handled = True
                        Exit Sub
                    End If
                Else
                    Dim adp As New SqlClient.SqlDataAdapter("select count(*) from TblEmployee where CAT = @CAT", con)
                    adp.SelectCommand.Parameters.AddWithValue("@CAT", CategoryId)
                    Dim ds As New DataSet
                    adp.Fill(ds)
                    If ds.Tables(0).Rows(0).Item(0).ToString > 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Category already assigned to Employee. Cannot delete.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Validate()
                        e.Handled = True
                        Exit Sub
                    End If
                End If
                ' Logged only once both checks pass. The row is then removed because e.Handled
                ' stays False.
                LogPost("Category Delete; Category Code='" & CategoryId)
            End If
        End If

    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        ' Columns are read by position (0 = code, 1 = name), so changing the column order of the
        ' bound table changes what is checked.
        Dim dtrow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim CAT As String = dtrow(0).ToString.Trim
        If CAT = "" Then
            e.Valid = False
            ' If both fields are empty, the name message below replaces this one, and only one
            ' error is shown.
            e.ErrorText = "<size=10>Category code cannot be empty " + res_man.GetString("cannot_be_empty", cul) + ","
        End If
        Dim CATAGORYNAME As String = dtrow(1).ToString.Trim
        If CATAGORYNAME = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>Category name cannot be empty " + res_man.GetString("cannot_be_empty", cul) + ","
        End If
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' The audit fields are stamped even when the row failed validation above.
        view.SetRowCellValue(e.RowHandle, "LastModifiedDate", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        view.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")
    End Sub

    Private Sub GridView1_EditFormPrepared(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormPreparedEventArgs) Handles GridView1.EditFormPrepared
        For Each panelControl As Control In e.Panel.Controls
            For Each childControl As Control In panelControl.Controls
                ' The edit form's buttons are found by their English captions one level below the
                ' panel and given localized text.
                If (childControl.Text = "Update") Then childControl.Text = res_man.GetString("save", cul)
                If (childControl.Text = "Cancel") Then childControl.Text = res_man.GetString("cancel", cul)
            Next
        Next
    End Sub

    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Try
            Dim dt As DataRow = Me.GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = TryCast(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
            ' MaxLateDur is in minutes and is shown as hh:mm. For example, 135 gives 135 \ 60 = 2
            ' → "02" and 135 Mod 60 = 15 → "15", so "02:15". A null or non-numeric value throws,
            ' is caught below, and keeps the default text.
            If e.Column.FieldName = "MaxLateDur" Then e.DisplayText = (CLng(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "MaxLateDur").ToString.Trim) \ 60).ToString("00") + ":" + (CDbl(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "MaxLateDur").ToString.Trim) Mod 60).ToString("00")
            If e.Column.FieldName = "DeductFrom" Then
                Dim df As String = view.GetListSourceRowCellValue(e.ListSourceRowIndex, "DeductFrom")
                ' Only the codes "L" and "A" are mapped; any other value is shown as stored.
                If df = "L" Then
                    e.DisplayText = "Leave"
                ElseIf df = "A" Then
                    e.DisplayText = "Attendance"
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(GridControl1.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim dtrow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            ' ReadOnly is a column option, so switching it for the focused row locks or unlocks
            ' these seven late-rule columns for every row.
            If e.Column.FieldName = "LateVerification" Then
                ' Any value other than "Y" locks the columns. A DBNull value throws here and the
                ' exception is swallowed, which leaves the columns as they were.
                If dtrow("LateVerification") = "Y" Then
                    MsgBox("n")
                    Me.colDeductFrom.OptionsColumn.ReadOnly = False
                    Me.colEveryInterval.OptionsColumn.ReadOnly = False
                    Me.colFromLeave.OptionsColumn.ReadOnly = False
                    Me.colFromLeave1.OptionsColumn.ReadOnly = False
                    Me.colLateDays.OptionsColumn.ReadOnly = False
                    Me.colDeductDay.OptionsColumn.ReadOnly = False
                    Me.colMaxLateDur.OptionsColumn.ReadOnly = False
                Else
                    Me.colDeductFrom.OptionsColumn.ReadOnly = True
                    Me.colEveryInterval.OptionsColumn.ReadOnly = True
                    Me.colFromLeave.OptionsColumn.ReadOnly = True
                    Me.colFromLeave1.OptionsColumn.ReadOnly = True
                    Me.colLateDays.OptionsColumn.ReadOnly = True
                    Me.colDeductDay.OptionsColumn.ReadOnly = True
                    Me.colMaxLateDur.OptionsColumn.ReadOnly = True
                End If
            End If
        Catch ex As Exception
        End Try


    End Sub

    Private Sub GridView1_ShowingPopupEditForm(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ShowingPopupEditFormEventArgs) Handles GridView1.ShowingPopupEditForm

    End Sub

    Private Sub GridView1_EditFormShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView1.EditFormShowing

        ' Adding a row needs CatAdd = "Y"; editing an existing row needs CatModi = "Y".
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            If CatAdd <> "Y" Then e.Allow = False : Exit Sub
        Else
            If CatModi <> "Y" Then e.Allow = False : Exit Sub
        End If
        Dim dtrow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            CatId = dtrow("CAT").ToString.Trim
        Catch ex As Exception
            CatId = ""

        End Try
        ' The grid's own edit form is suppressed and the modal dialog takes its place. The code
        ' below runs only after the dialog closes.
        e.Allow = False
        XtraCategoryEdit.ShowDialog()
        ' Reloads only the table for the active backend, so the grid shows the database state
        ' after the dialog.
        If servername = "Access" Then
            TblCatagory1TableAdapter1.Fill(Me.CYNOTRADataSet.tblCatagory1)

        Else
            TblCatagoryTableAdapter.Fill(Me.CYNOTRADataSet.tblCatagory)
        End If

    End Sub
End Class
