Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Full and final: the employees who left in the chosen days with their settlement: the net pay of the leaving month (processed),
''' the encashable leave (PAY_SETUP.LVFIELD balances at the LEAVEREL heads a day), the gratuity (PAY_GRATUITY) less the loan
''' and advance still to recover (TBLADVANCEDATA after that month).
''' </summary>
Public Class XtraPayFullNFinal
    Private ulf As UserLookAndFeel

    Private Sub XtraPayFullNFinal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        DateEditFrom.DateTime = New Date(Now.Year, Now.Month, 1)
        DateEditTo.DateTime = Now.Date
        SetGridFont(GridView1, New Font("Tahoma", 10))
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        GridView1.Columns.Clear()
        Dim t As DataTable = FillTable("select PAYCODE, EMPNAME, DateOFJOIN, Leavingdate, LeavingReason from TblEmployee where Leavingdate >= @p0 and Leavingdate < @p1 order by PAYCODE", DateEditFrom.DateTime.Date, DateEditTo.DateTime.Date.AddDays(1))
        For Each c In {"NET_PAY", "LEAVE_DAYS", "LEAVE_AMT", "GRATUITY", "RECOVERY", "SETTLEMENT"} : t.Columns.Add(c, GetType(Double)) : Next
        Dim rules As New XtraPayrollProcess.Rules
        For Each r As DataRow In t.Rows
            Dim pay As String = r("PAYCODE").ToString.Trim, left As Date = CDate(r("Leavingdate")), m1 As New Date(left.Year, left.Month, 1)
            Dim res As DataRow = XtraPayrollProcess.MonthResult(m1).Select("PAYCODE = '" & pay.Replace("'", "''") & "'").FirstOrDefault
            r("NET_PAY") = If(res Is Nothing, 0, res("NET"))
            Dim ledger As DataTable = FillTable("select * from tblLeaveLedger where PAYCODE = @p0 and LYEAR = @p1", pay, left.Year), days As Double = 0
            For Each f As String In rules.S("LVFIELD").Split("."c).Where(Function(x) x.Trim <> "")
                If ledger.Rows.Count > 0 Then days += Val(ledger.Rows(0)(f.Trim & "_ADD").ToString) - Val(ledger.Rows(0)(f.Trim).ToString) - Val(ledger.Rows(0)(f.Trim & "_CASH").ToString)
            Next
            r("LEAVE_DAYS") = days
            r("LEAVE_AMT") = Math.Round(days * XtraLeaveEncashment.DayRate(XtraPayrollProcess.PayMaster(pay), rules), 2)
            r("GRATUITY") = Val(FillTable("select sum(GRATUITY_AMT) from PAY_GRATUITY where PAYCODE = @p0", pay).Rows(0)(0).ToString)
            r("RECOVERY") = Val(FillTable("select sum(INST_AMT) from TBLADVANCEDATA where PAYCODE = @p0 and MON_YEAR >= @p1", pay, m1.AddMonths(1)).Rows(0)(0).ToString)
            r("SETTLEMENT") = Math.Round(CDbl(r("NET_PAY")) + CDbl(r("LEAVE_AMT")) + CDbl(r("GRATUITY")) - CDbl(r("RECOVERY")), 2)
        Next
        GridControl1.DataSource = t
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        LoadGrid()
    End Sub
End Class
