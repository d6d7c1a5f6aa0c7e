Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Pay setup of the employee chosen in XtraEmployeePayroll (XtraEmployeePayroll.EmpId): its Pay_Master row.
''' </summary>
Public Class S
    Private ulf As UserLookAndFeel

    Private Sub S_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetDefaultValue()
    End Sub

    Private Sub SetDefaultValue()
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select * from Pay_Master where PAYCODE = @p0", XtraEmployeePayroll.EmpId)
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
