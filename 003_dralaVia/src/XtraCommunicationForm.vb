Public Class XtraCommunicationForm
    ' Device > Log Management: pick devices and bring their logs into MachineRawPunch through XtraDevice's download.
    Private Sub XtraCommunicationForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Common.loadDevice()
        GridControl1.DataSource = Common.MachineNonAdmin
        GridView1.OptionsSelection.MultiSelect = True
    End Sub

    Private Sub Download(type As Char)
        XtraDownloadLogs.ShowDialog()
        Dim device As New XtraDevice()
        device.DownloadRows(type, GridView1.GetSelectedRows().Select(Function(r) GridView1.GetDataRow(r)).ToList())
    End Sub

    Private Sub SimpleButtonNew_Click(sender As Object, e As EventArgs) Handles SimpleButtonNew.Click
        Download("N"c)
    End Sub

    Private Sub SimpleButtonAll_Click(sender As Object, e As EventArgs) Handles SimpleButtonAll.Click
        Download("A"c)
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Close()
    End Sub
End Class
