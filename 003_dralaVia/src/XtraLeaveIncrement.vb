Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Monthly leave increment: credits the monthly leaves of Leave Master to every active employee for the months of the year up
''' to the chosen one, and shows the year's ledger.
''' </summary>
Public Class XtraLeaveIncrement
    Private ulf As UserLookAndFeel

    Private Sub XtraLeaveIncrement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        DateEditMonth.DateTime = Now.Date
        SetGridFont(GridView1, New Font("Tahoma", 10))
        XtraLeaveAccrual.ShowLedger(GridControl1, GridView1, Now.Year, False)
    End Sub

    Private Sub SimpleButtonIncrement_Click(sender As Object, e As EventArgs) Handles SimpleButtonIncrement.Click
        Dim m As Date = New Date(DateEditMonth.DateTime.Year, DateEditMonth.DateTime.Month, 1).AddMonths(1).AddDays(-1)
        If m > Now.Date Then m = Now.Date
        Me.Cursor = Cursors.WaitCursor
        For Each r As DataRow In FillTable("select PAYCODE from TblEmployee where ACTIVE = 'Y'").Rows
            AccrueLeave(r("PAYCODE").ToString.Trim, DateEditMonth.DateTime.Year, m, True)
        Next
        XtraLeaveAccrual.ShowLedger(GridControl1, GridView1, DateEditMonth.DateTime.Year, False)
        Me.Cursor = Cursors.Default
        LogPost("Leave Increment; " & DateEditMonth.DateTime.ToString("MM/yyyy"))
        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("msgsuccess", cul) & "</size>", "<size=9>dralaVia</size>")
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
