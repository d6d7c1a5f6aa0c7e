' Wires three hover-menu buttons to device windows. The logs and user-data windows open modally,
' so the menu waits until they close, while the real-time punches window opens modelessly.
Imports DevExpress.XtraBars

Public Class DeviceHoverMenu
    Private Sub BtnLogs_Click(sender As Object, e As EventArgs) Handles BtnLogs.Click
        XtraCommunicationForm.ShowDialog()

    End Sub

    Private Sub BtnUser_Click(sender As Object, e As EventArgs) Handles BtnUser.Click
        XtraFringerDataMgmt.ShowDialog()
    End Sub

    Private Sub BtnReal_Click(sender As Object, e As EventArgs) Handles BtnReal.Click
        ' Show rather than ShowDialog lets the real-time window stay open while the menu keeps
        ' responding.
        XtraRealTimePunches.Show()
    End Sub
End Class
