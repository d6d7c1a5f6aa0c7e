Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Takes the visitor picture from an image file; Image holds it once OK closes the dialog.
''' </summary>
Public Class TakePictureDialog
    Private ulf As UserLookAndFeel

    Private Sub TakePictureDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetDefaultValue()
    End Sub

    Public Property Image As Image

    Private Sub SetDefaultValue()
    End Sub

    Private Sub SimpleButtonBrowse_Click(sender As Object, e As EventArgs) Handles SimpleButtonBrowse.Click
        Using dlg As New OpenFileDialog With {.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp"}
            If dlg.ShowDialog() = DialogResult.OK Then PictureEdit1.Image = Image.FromFile(dlg.FileName)
        End Using
    End Sub

    Private Sub SimpleButtonOK_Click(sender As Object, e As EventArgs) Handles SimpleButtonOK.Click
        Me.Image = PictureEdit1.Image
        Me.DialogResult = If(Me.Image Is Nothing, DialogResult.Cancel, DialogResult.OK)
        Me.Close()
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
