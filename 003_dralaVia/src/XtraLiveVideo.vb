' Shows a live RTSP preview from a device in a form: the constructor builds the stream URL from
' the credentials and address, and the Load handler starts playback with a five-second timeout.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports WebEye
Public Class XtraLiveVideo
    Dim ulf As UserLookAndFeel
    Dim rtspSrim As String
    Dim DeviceLogin As String
    Dim DevicePwd As String
    Dim deviceIp As String
    Dim DevMode As String = "HKSeries"
    Public Sub New(loginId As String, pwd As String, ip As String, Mode As String)
        InitializeComponent()
        Text = ip + "Live View"
        DevMode = Mode
        ' Credentials are percent-escaped, so a password such as p@ss becomes p%40ss and cannot
        ' break the URL. TRUEFACE mode, matched case-insensitively after trimming, switches to
        ' port 554 and a different path.
        rtspSrim = "rtsp://" & Uri.EscapeDataString(loginId) & ":" & Uri.EscapeDataString(pwd) & "@" & ip & "/streaming/channels/101/preview"
        If (DevMode.Trim.ToUpper = "TRUEFACE") Then
            rtspSrim = "rtsp://" & Uri.EscapeDataString(loginId) & ":" & Uri.EscapeDataString(pwd) & "@" & ip & ":554/cam/realmonitor?channel=1&subtype=0"
        End If
    End Sub

    Private Sub XtraLiveVideo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        Try
            Dim rtspUri = New Uri(rtspSrim)
            streamPlayerControl1.StartPlay(rtspUri, TimeSpan.FromSeconds(5))
        Catch ex As Exception

        End Try
    End Sub
End Class
