Public Class XtraDownloadLogs
    ' Asks which days of logs to download; XtraDevice reads the choice from the shared fields.
    Public Shared IsDownload As Boolean
    Public Shared LogDownloadFrom As Date = Now.Date
    Public Shared LogDownloadTo As Date = Now.Date

    Private Sub XtraDownloadLogs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IsDownload = False
        DateEditFrom.DateTime = LogDownloadFrom
        DateEditTo.DateTime = LogDownloadTo
    End Sub

    Private Sub SimpleButtonOK_Click(sender As Object, e As EventArgs) Handles SimpleButtonOK.Click
        LogDownloadFrom = DateEditFrom.DateTime.Date
        LogDownloadTo = DateEditTo.DateTime.Date
        IsDownload = LogDownloadFrom <= LogDownloadTo
        Close()
    End Sub

    Private Sub SimpleButtonCancel_Click(sender As Object, e As EventArgs) Handles SimpleButtonCancel.Click
        IsDownload = False
        Close()
    End Sub
End Class
