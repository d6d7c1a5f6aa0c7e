Public Class XtraAutoDownloadLogs
    ' Shown by the auto-download timer: downloads the new logs of every device, then closes.
    Private Sub XtraAutoDownloadLogs_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        LabelControl1.Text = "Downloading new logs from all devices..."
        Application.DoEvents()
        Common.loadDevice()
        XtraDownloadLogs.IsDownload = True
        Dim device As New XtraDevice()
        device.DownloadRows("N"c, Common.MachineNonAdmin.Rows.Cast(Of DataRow)().ToList())
        TimerClose.Start()
    End Sub

    Private Sub TimerClose_Tick(sender As Object, e As EventArgs) Handles TimerClose.Tick
        TimerClose.Stop()
        Close()
    End Sub
End Class
