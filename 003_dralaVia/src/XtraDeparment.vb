Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Department master: the departments of tblDepartment, edited in the grid.
''' </summary>
Public Class XtraDeparment
    Private ulf As UserLookAndFeel
    Dim dt As DataTable

    Private Sub XtraDeparment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
        dt = FillTable("select * from tblDepartment order by DEPARTMENTCODE")
        GridView1.Columns.Clear()
        GridControl1.DataSource = dt
    End Sub

    ' Writes the grid's added, changed and removed rows to tblDepartment.
    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        GridView1.PostEditor()
        GridView1.UpdateCurrentRow()
        For Each row As DataRow In dt.Rows
            Select Case row.RowState
                Case DataRowState.Added, DataRowState.Modified
                    Dim code As String = row("DEPARTMENTCODE").ToString.Trim
                    If code = "" Or row("DEPARTMENTNAME").ToString.Trim = "" Then
                        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("cannot_be_empty", cul) & "</size>", "<size=9>Error</size>")
                        Exit Sub
                    End If
                    If FillTable("select DEPARTMENTCODE from tblDepartment where DEPARTMENTCODE = @p0", code).Rows.Count = 0 Then
                        ExecSql("insert into tblDepartment (DEPARTMENTCODE, DEPARTMENTNAME) values (@p0, @p1)", code, row("DEPARTMENTNAME").ToString.Trim)
                    Else
                        ExecSql("update tblDepartment set DEPARTMENTNAME = @p1 where DEPARTMENTCODE = @p0", code, row("DEPARTMENTNAME").ToString.Trim)
                    End If
                Case DataRowState.Deleted
                    Dim code As String = row("DEPARTMENTCODE", DataRowVersion.Original).ToString.Trim
                    If FillTable("select PAYCODE from TblEmployee where DEPARTMENTCODE = @p0", code).Rows.Count > 0 Then
                        XtraMessageBox.Show(ulf, "<size=10>Department already assigned to Employee. Cannot delete.</size>", "<size=9>Error</size>")
                    Else
                        ExecSql("delete from tblDepartment where DEPARTMENTCODE = @p0", code)
                        LogPost("Department Delete; DEPARTMENTCODE: " & code)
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
