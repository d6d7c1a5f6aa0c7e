Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Camera dialog of the visitor entry: shows the camera's stream (WebEye player) and takes its
''' current frame; Image holds the picture once OK closes the dialog.
''' </summary>
Public Class TakePictureDialog
    Private ulf As UserLookAndFeel
    ' The camera address used last in this run; the dialog starts it again when it opens.
    Public Shared CameraAddress As String = ""

    Public Property Image As Image

    Private Sub TakePictureDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        TextEditCamera.Text = CameraAddress
        If CameraAddress <> "" Then StartCamera()
    End Sub

    Private Sub StartCamera()
        Try
            StreamPlayerControl1.StartPlay(New Uri(CameraAddress))
        Catch ex As Exception
            XtraMessageBox.Show(ulf, "<size=10>Camera not found: " & ex.Message & "</size>", "<size=9>Error</size>")
        End Try
    End Sub

    Private Sub SimpleButtonStart_Click(sender As Object, e As EventArgs) Handles SimpleButtonStart.Click
        CameraAddress = TextEditCamera.Text.Trim
        StartCamera()
    End Sub

    Private Sub SimpleButtonTake_Click(sender As Object, e As EventArgs) Handles SimpleButtonTake.Click
        Try
            PictureEdit1.Image = StreamPlayerControl1.GetCurrentFrame()
        Catch ex As Exception
            XtraMessageBox.Show(ulf, "<size=10>No picture from the camera: " & ex.Message & "</size>", "<size=9>Error</size>")
        End Try
    End Sub

    Private Sub SimpleButtonOK_Click(sender As Object, e As EventArgs) Handles SimpleButtonOK.Click
        Me.Image = PictureEdit1.Image
        Me.DialogResult = If(Me.Image Is Nothing, DialogResult.Cancel, DialogResult.OK)
        Me.Close()
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub

    Private Sub TakePictureDialog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        StreamPlayerControl1.Stop()
    End Sub
End Class
