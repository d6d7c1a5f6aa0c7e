Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Notice shown at start when the user works in compliance mode.
''' </summary>
Public Class XtraCompliance
    Private ulf As UserLookAndFeel

    Private Sub XtraCompliance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetDefaultValue()
    End Sub

    Private Sub SetDefaultValue()
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
