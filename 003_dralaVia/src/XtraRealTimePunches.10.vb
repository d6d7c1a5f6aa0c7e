Partial Public Class XtraRealTimePunches
    Inherits DevExpress.XtraEditors.XtraForm

    ' The grid row of a push punch is added where the punch is saved; these refresh the count on the UI thread.
    Private Sub showData()
        lblTotal.Text = "Total : " & GridView1.RowCount
    End Sub

    Private Sub insertintogrid()
        showData()
    End Sub

    Private Sub ProcessDB()
        showData()
    End Sub

    Private Sub nonshowData()
        XtraMasterTest.LabelControlStatus.Text = "Punch received for a card with no active employee"
    End Sub

    Private Sub Empnotavailable()
        nonshowData()
    End Sub

    Private Sub NotProcessDB()
        nonshowData()
    End Sub

    ' Background jobs after a push punch: the parallel database is brought up to date.
    Private Sub WorkingthreadBackground()
        Try
            Common.LoadParallelDB()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ProcessData()
        sendParallel()
    End Sub

    Private Sub sendParallel()
        WorkingthreadBackground()
    End Sub

    Private Sub funcProcessMidnightPunchSandwich()
    End Sub
End Class
