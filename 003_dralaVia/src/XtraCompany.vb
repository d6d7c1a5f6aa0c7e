Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Company master: tblCompany in a grid, added and edited in the grid's edit form (as XtraGrade).
''' </summary>
Public Class XtraCompany
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel

    Public Sub New()
        InitializeComponent()
        If Common.servername = "Access" Then
            Me.TblCompany1TableAdapter1.Fill(Me.CYNOTRADataSet.tblCompany1)
            GridControl1.DataSource = CYNOTRADataSet.tblCompany1
        Else
            TblCompanyTableAdapter.Connection.ConnectionString = Common.ConnectionString
            Me.TblCompanyTableAdapter.Fill(Me.CYNOTRADataSet.tblCompany)
            GridControl1.DataSource = CYNOTRADataSet.tblCompany
        End If
        Common.SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub

    Private Sub XtraCompany_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = Common.NavWidth
        Me.Height = Common.NavHeight
        SplitContainerControl1.SplitterPosition = Common.SplitterPosition
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
    End Sub

    Private Sub SaveGrid()
        Me.TblCompanyTableAdapter.Update(Me.CYNOTRADataSet.tblCompany)
        Me.TblCompany1TableAdapter1.Update(Me.CYNOTRADataSet.tblCompany1)
        Common.loadCompany()
    End Sub

    Private Sub GridView1_RowDeleted(sender As Object, e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted
        SaveGrid()
        XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("deletesuccess", Common.cul) & "</size>", Common.res_man.GetString("msgsuccess", Common.cul))
    End Sub

    Private Sub GridView1_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        Dim code As String = CType(e.Row, DataRowView)("COMPANYCODE").ToString.Trim
        SaveGrid()
        Common.LogPost("Company Save; Company Code: " & code)
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim msg As String = Common.MasterRowError(GridView1, "tblCompany", "COMPANYCODE", "COMPANYNAME", "Company")
        If msg <> "" Then e.Valid = False : e.ErrorText = "<size=10>" & msg & ","
    End Sub

    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = NavigatorButtonType.Remove AndAlso Not Common.MasterMayDelete(ulf, GridView1, "COMPANYCODE", "Company") Then
            Me.Validate()
            e.Handled = True
        End If
    End Sub

    Private Sub GridView1_EditFormPrepared(sender As Object, e As EditFormPreparedEventArgs) Handles GridView1.EditFormPrepared
        For Each obj As Control In e.Panel.Controls
            For Each edit As Control In obj.Controls
                If edit.Text = "Update" Then edit.Text = Common.res_man.GetString("save", Common.cul)
                If edit.Text = "Cancel" Then edit.Text = Common.res_man.GetString("cancel", Common.cul)
            Next
        Next
        e.BindableControls(colCOMPANYCODE).Enabled = GridView1.IsNewItemRow(GridView1.FocusedRowHandle)
    End Sub

    Private Sub GridView1_ShowingPopupEditForm(sender As Object, e As ShowingPopupEditFormEventArgs) Handles GridView1.ShowingPopupEditForm
        For Each c As Control In e.EditForm.Controls
            Common.SetFont(c, 9)
        Next
        e.EditForm.StartPosition = FormStartPosition.CenterParent
    End Sub
End Class
