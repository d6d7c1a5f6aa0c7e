' Shows time-office policy records from a setup table in a grid and guards their deletion. On
' load, the form sizes itself and its split container from shared Common values, applies a skin,
' and binds the grid to tblSetup1 when Common.servername is "Access" or to tblSetup otherwise.
' Deletes must be confirmed, whether they come from the embedded navigator or the Delete key, and
' both paths refuse to remove the last remaining record. After a row is deleted, changes are
' written back and Common.Load_Corporate_PolicySql runs; new rows are entered through the
' XtraTimeOfficePolicyEdit dialog, after which the table is refilled.
Imports DevExpress.XtraEditors
Public Class XtraTimeOfficePolicy
    ''' <summary>
    ''' Look-and-feel created in Load with the iMaginary skin and passed to each message box this
    ''' form shows.
    ''' </summary>
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Common.SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub

    Private Sub XtraTimeOfficePolicy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = Common.NavWidth
        Me.Height = Common.NavHeight
        SplitContainerControl1.Width = SplitContainerControl1.Parent.Width
        ' Splitter sits at 85% of the parent width, so a 1000-pixel parent gives position 850;
        ' both values are then stored in Common.
        SplitContainerControl1.SplitterPosition = CInt(SplitContainerControl1.Parent.Width * 85 / 100)
        Common.splitforMasterMenuWidth = SplitContainerControl1.Width
        Common.SplitterPosition = SplitContainerControl1.SplitterPosition
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        ' The Access path fills tblSetup1 through its adapter's configured connection, while any
        ' other server first sets the SQL adapter's connection string from Common before filling
        ' tblSetup.
        If Common.servername = "Access" Then
            Me.TblSetup1TableAdapter1.Fill(Me.CYNOTRADataSet.tblSetup1)
            GridControl1.DataSource = CYNOTRADataSet.tblSetup1
        Else
            Me.TblSetupTableAdapter.Connection.ConnectionString = Common.ConnectionString
            Me.TblSetupTableAdapter.Fill(Me.CYNOTRADataSet.tblSetup)
            GridControl1.DataSource = CYNOTRADataSet.tblSetup
        End If
    End Sub

    ''' <summary>
    ''' Runs after the grid has removed a row, so both adapters push their table's pending changes
    ''' before the policy is reloaded and success is reported.
    ''' </summary>
    Private Sub GridView1_RowDeleted(sender As System.Object, e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted
        TblSetupTableAdapter.Update(Me.CYNOTRADataSet.tblSetup)
        TblSetup1TableAdapter1.Update(Me.CYNOTRADataSet.tblSetup1)
        Common.Load_Corporate_PolicySql()
        XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("deletesuccess", Common.cul) & "</size>", Common.res_man.GetString("msgsuccess", Common.cul))
    End Sub

    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        Dim str As String
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            If XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("askdelete", Common.cul) & "</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Counts the stored rows of tblSetup through whichever connection matches the
                ' server type, rather than the rows shown in the grid.
                str = "select * from tblSetup"
                Dim cmd As SqlClient.SqlDataAdapter
                Dim cmd1 As OleDb.OleDbDataAdapter
                Dim ds As New DataSet
                If Common.servername = "Access" Then
                    cmd1 = New OleDb.OleDbDataAdapter(str, Common.con1)
                    cmd1.Fill(ds)
                Else
                    cmd = New SqlClient.SqlDataAdapter(str, Common.con)
                    cmd.Fill(ds)
                End If

                ' With exactly one stored row, setting Handled cancels the navigator's removal;
                ' with more rows, the default removal proceeds and later raises RowDeleted.
                If ds.Tables(0).Rows.Count = 1 Then
                    Me.Validate()
                    e.Handled = True
                    XtraMessageBox.Show(ulf, "<size=10>Minimum one record is necessary.</size>", "<size=9>Error</size>")
                End If
                Common.Load_Corporate_PolicySql()

            Else
                ' Declining the confirmation also cancels the removal by marking the button click
                ' handled.
                Me.Validate()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub GridView1_EditFormShowing(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        ' The grid's built-in edit form is always suppressed; only a new-item row opens the
        ' separate edit dialog, and the table is refilled afterwards so the grid shows what the
        ' dialog saved.
        e.Allow = False
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) = True Then
            XtraTimeOfficePolicyEdit.ShowDialog()
            If Common.servername = "Access" Then
                Me.TblSetup1TableAdapter1.Fill(Me.CYNOTRADataSet.tblSetup1)
            Else
                Me.TblSetupTableAdapter.Fill(Me.CYNOTRADataSet.tblSetup)
            End If
        End If
    End Sub

    Private Sub GridControl1_ProcessGridKey(sender As Object, e As KeyEventArgs) Handles GridControl1.ProcessGridKey
        Dim grid As DevExpress.XtraGrid.GridControl = CType(sender, DevExpress.XtraGrid.GridControl)
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(grid.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.KeyData = Keys.Delete Then
            If XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("askdelete", Common.cul) & "</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Blocks the deletion when every data row is selected, e.g. 3 selected of 3 rows,
                ' so at least one record remains.
                If view.SelectedRowsCount >= view.DataRowCount Then
                    XtraMessageBox.Show(ulf, "<size=10>Minimum one record is necessary.</size>", "<size=9>Error</size>")
                Else
                    view.DeleteSelectedRows()
                End If
                ' Marks the key as handled, whether the rows were deleted or the last one kept.
                e.Handled = True
            End If
        End If
    End Sub

End Class
