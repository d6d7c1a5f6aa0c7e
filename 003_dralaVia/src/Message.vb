''' <summary>
''' Holds a caption, text and image; the constructor sets Image to Nothing.
''' </summary>
Public Class Message
    Public Property Caption As String
    Public Property Text As String
    Public Property Image As Image
    Public Sub New(caption As String, Message As String)
        Me.Caption = caption
        Me.Text = Message
        Me.Image = Nothing
    End Sub
End Class
