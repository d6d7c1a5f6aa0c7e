Public Class xtraLiveTrueFace
    ' Device > Live Video (TrueFace): the terminal's RTSP stream.
    Private ReadOnly login, password, address, deviceType As String

    Public Sub New(ByVal login As String, ByVal password As String, ByVal address As String, ByVal deviceType As String)
        InitializeComponent()
        Me.login = login : Me.password = password : Me.address = address : Me.deviceType = deviceType
    End Sub

    Private Sub xtraLiveTrueFace_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Live Video - " & address
        StreamPlayerControl1.StartPlay(New Uri("rtsp://" & login & ":" & password & "@" & address & ":554/cam/realmonitor?channel=1&subtype=0"))
    End Sub
End Class
