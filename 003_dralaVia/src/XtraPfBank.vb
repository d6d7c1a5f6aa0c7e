' Gathers cheque deposit details from a dialog into the pfBankName, BankName, BankBranch,
' ChequeAmt, ChequeDate, ChequeNo and Depositor values. Loading clears those values to blanks, a
' zero amount and the current time. The save button then copies the trimmed editor contents into
' them before closing, while the other button closes and leaves the cleared defaults.
Imports System.Data.OleDb
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Public Class XtraPfBank
    Dim ulf As UserLookAndFeel
    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        pfBankName = TextEditToBank.Text.Trim
        BankName = TextEditBName.Text.Trim
        BankBranch = TextEditBranch.Text.Trim
        ' A blank amount field becomes 0 and any other text is passed as typed, so "" gives 0 and
        ' " 1500 " gives "1500".
        ChequeAmt = IIf(TextEditChAmt.Text.Trim = "", 0, TextEditChAmt.Text.Trim)
        ChequeDate = DateEdit1.DateTime
        ChequeNo = TextEditChNo.Text.Trim
        Depositor = TextEditDepositor.Text.Trim
        Me.Close()
    End Sub
    Private Sub XtraPfBank_Load(sender As Object, e As EventArgs) Handles Me.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        ' Runs on every load, so values from an earlier use of the dialog are wiped before input
        ' starts.
        GetDefault()
    End Sub
    Private Sub GetDefault()
        DateEdit1.EditValue = Now
        TextEditToBank.Text = ""
        TextEditBName.Text = ""
        TextEditBranch.Text = ""
        TextEditChNo.Text = ""
        TextEditChAmt.Text = ""
        TextEditDepositor.Text = ""
        pfBankName = ""
        BankName = ""
        BankBranch = ""
        ChequeAmt = "0"
        ' Read back from the editor just set, so the stored date matches what the dialog shows.
        ChequeDate = CType(DateEdit1.EditValue, Date)
        ChequeNo = ""
        Depositor = ""
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
