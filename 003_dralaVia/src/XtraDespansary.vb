Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Dispensary master: the dispensaries of tblDESPANSARY, edited in the grid.
''' </summary>
Public Class XtraDespansary
    Private ulf As UserLookAndFeel
    Dim dt As DataTable

    Private Sub XtraDespansary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetGridFont(GridView1, New Font("Tahoma", 11))
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        dt = FillTable("select * from tblDESPANSARY order by DESPANSARYCODE")
        GridView1.Columns.Clear()
        GridControl1.DataSource = dt
    End Sub

    ' Writes the grid's added, changed and removed rows to tblDESPANSARY.
    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        GridView1.PostEditor()
        GridView1.UpdateCurrentRow()
        For Each row As DataRow In dt.Rows
            Select Case row.RowState
                Case DataRowState.Added, DataRowState.Modified
                    Dim code As String = row("DESPANSARYCODE").ToString.Trim
                    If code = "" Or row("DESPANSARYNAME").ToString.Trim = "" Then
                        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("cannot_be_empty", cul) & "</size>", "<size=9>Error</size>")
                        Exit Sub
                    End If
                    If FillTable("select DESPANSARYCODE from tblDESPANSARY where DESPANSARYCODE = @p0", code).Rows.Count = 0 Then
                        ExecSql("insert into tblDESPANSARY (DESPANSARYCODE, DESPANSARYNAME) values (@p0, @p1)", code, row("DESPANSARYNAME").ToString.Trim)
                    Else
                        ExecSql("update tblDESPANSARY set DESPANSARYNAME = @p1 where DESPANSARYCODE = @p0", code, row("DESPANSARYNAME").ToString.Trim)
                    End If
                Case DataRowState.Deleted
                    Dim code As String = row("DESPANSARYCODE", DataRowVersion.Original).ToString.Trim
                    If FillTable("select PAYCODE from TblEmployee where DESPANSARYCODE = @p0", code).Rows.Count > 0 Then
                        XtraMessageBox.Show(ulf, "<size=10>Dispensary already assigned to Employee. Cannot delete.</size>", "<size=9>Error</size>")
                    Else
                        ExecSql("delete from tblDESPANSARY where DESPANSARYCODE = @p0", code)
                        LogPost("Dispensary Delete; DESPANSARYCODE: " & code)
                    End If
            End Select
        Next
        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("msgsuccess", cul) & "</size>", "<size=9>dralaVia</size>")
        LoadGrid()
    End Sub

    Private Sub SimpleButtonDelete_Click(sender As Object, e As EventArgs) Handles SimpleButtonDelete.Click
        If GridView1.FocusedRowHandle < 0 Then Exit Sub
        If XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            GridView1.DeleteRow(GridView1.FocusedRowHandle)
        End If
    End Sub
End Class
