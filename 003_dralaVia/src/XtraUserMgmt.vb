' Shows the user table in an editable grid and saves grid changes and deletions back to the
' database. The data source depends on whether servername equals "Access": if so, rows come from
' tblUser1; otherwise they come from tblUser over the shared connection string. The navigator's
' Remove button asks for confirmation and refuses to delete the user whose USER_R is Admin.
' Editing goes to the modal XtraUserMgmtEdit dialog, which gets the focused user through the
' shared UserID field, and the grid is refilled once that dialog closes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars

Public Class XtraUserMgmt

    Public Sub New()
        InitializeComponent()
        ' Only the non-Access branch sets the connection string before filling; Load repeats this
        ' same fill, so the table is loaded twice when the form opens.
        If servername = "Access" Then
            Me.TblUser1TableAdapter1.Fill(Me.CYNOTRADataSet.tblUser1)
            GridControl1.DataSource = Me.CYNOTRADataSet.tblUser1
        Else
            Me.TblUserTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblUserTableAdapter.Fill(Me.CYNOTRADataSet.tblUser)
            GridControl1.DataSource = Me.CYNOTRADataSet.tblUser
        End If
        SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub

    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            Dim resp As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Saying no sets Handled so the grid keeps the row, and Validate first commits any
            ' edit in progress.
            If resp <> DialogResult.Yes Then
                Me.Validate()
                e.Handled = True
            Else
                Dim r As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                If r Is Nothing Then Exit Sub
                Dim m As String = r.Item("USER_R").ToString.Trim

                ' The check compares the trimmed text exactly and is case-sensitive, so only the
                ' value Admin is protected.
                If m = "Admin" Then
                    Me.Validate()
                    e.Handled = True
                    DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Cannot delete Admin</size>", "<size=9>Error</size>")
                Else
                    ' Handled is left unset here, so the grid removes the row and then raises
                    ' RowDeleted, which writes the deletion back.
                    LogPost("User Delete; User Name:" & m)
                End If
            End If
        End If
    End Sub

    Private Sub XtraUserMgmt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        SplitContainerControl1.SplitterPosition = SplitterPosition
        If servername = "Access" Then
            Me.TblUser1TableAdapter1.Fill(Me.CYNOTRADataSet.tblUser1)
            GridControl1.DataSource = Me.CYNOTRADataSet.tblUser1
        Else
            Me.TblUserTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblUserTableAdapter.Fill(Me.CYNOTRADataSet.tblUser)
            GridControl1.DataSource = Me.CYNOTRADataSet.tblUser
        End If

        ' The message boxes in this form take ulf as their look-and-feel, and it is only assigned
        ' here at Load.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
    End Sub
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' This is Shared so the edit dialog can read the focused user's key; it is empty when no data
    ''' row is focused.
    ''' </summary>
    Public Shared UserID As String
    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' New rows get a text stamp in year-month-day hour:minute:second form, with the author
        ' fixed as admin.
        view.SetRowCellValue(e.RowHandle, "LastModifiedDate", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        view.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")
    End Sub

    Private Sub GridView1_RowDeleted(ByVal sender As Object, ByVal e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted
        ' Both adapters are updated whatever the mode; this code never fills the unused table, so
        ' that table has no changes to send.
        Me.TblUserTableAdapter.Update(Me.CYNOTRADataSet.tblUser)
        Me.TblUser1TableAdapter1.Update(Me.CYNOTRADataSet.tblUser1)
        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("deletesuccess", cul) & "</size>", res_man.GetString("msgsuccess", cul))
    End Sub

    Private Sub GridView1_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        Me.TblUserTableAdapter.Update(Me.CYNOTRADataSet.tblUser)
        Me.TblUser1TableAdapter1.Update(Me.CYNOTRADataSet.tblUser1)
    End Sub

    Private Sub GridView1_EditFormShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            ' The row is Nothing when no data row is focused, and the Catch then gives an empty
            ' UserID instead of an error.
            UserID = row.Item("USER_R").ToString.Trim
        Catch ex As Exception
            UserID = ""
        End Try

        ' This cancels the grid's built-in edit form and opens the modal dialog instead. The
        ' refill after the dialog closes picks up the changes it saved.
        e.Allow = False
        XtraUserMgmtEdit.ShowDialog()

        If servername = "Access" Then
            Me.TblUser1TableAdapter1.Fill(Me.CYNOTRADataSet.tblUser1)
        Else
            Me.TblUserTableAdapter.Fill(Me.CYNOTRADataSet.tblUser)
        End If
    End Sub

End Class
