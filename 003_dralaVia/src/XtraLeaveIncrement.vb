Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Leave increment: the leave ledger of the employees, to which the leave accrual adds.
''' </summary>
Public Class XtraLeaveIncrement
    Private ulf As UserLookAndFeel

    Private Sub XtraLeaveIncrement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetDefaultValue()
    End Sub

    Private Sub SetDefaultValue()
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select * from tblLeaveLedger order by PAYCODE")
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
