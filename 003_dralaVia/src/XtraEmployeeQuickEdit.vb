Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Quick update of the employees chosen in XtraEmployee (XtraEmployee.EmpQuickList): name, card number and active flag.
''' </summary>
Public Class XtraEmployeeQuickEdit
    Private ulf As UserLookAndFeel

    Private Sub XtraEmployeeQuickEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetDefaultValue()
    End Sub

    Private Sub SetDefaultValue()
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select PAYCODE, EMPNAME, PRESENTCARDNO, ACTIVE from TblEmployee order by PAYCODE")
    End Sub

    Private Sub XtraEmployeeQuickEdit_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim dt As DataTable = CType(GridControl1.DataSource, DataTable)
        For Each r As DataRow In dt.Select()
            If Not XtraEmployee.EmpQuickList.Contains(r("PAYCODE").ToString.Trim) Then r.Delete()
        Next
        dt.AcceptChanges()
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        GridView1.PostEditor()
        GridView1.UpdateCurrentRow()
        For Each r As DataRow In CType(GridControl1.DataSource, DataTable).GetChanges(DataRowState.Modified)?.Rows
            ExecSql("update TblEmployee set EMPNAME = @p1, PRESENTCARDNO = @p2, ACTIVE = @p3 where PAYCODE = @p0", r("PAYCODE").ToString.Trim, r("EMPNAME").ToString.Trim, r("PRESENTCARDNO").ToString.Trim, r("ACTIVE").ToString.Trim)
        Next
        LogPost("Employee Quick Update")
        Me.Close()
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
