Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Arrear entry: the processed months From..To worked out again at the employees' present pay setup (an increment given since);
''' the difference of each month is the arrear, saved to PAY_ARREAR to be paid in the Paid-in month.
''' </summary>
Public Class XtraPayArrear
    Private ulf As UserLookAndFeel

    Private Sub XtraPayArrear_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        DateEditFrom.DateTime = Now.Date.AddMonths(-1)
        DateEditTo.DateTime = Now.Date.AddMonths(-1)
        DateEditMonth.DateTime = Now.Date
        SetGridFont(GridView1, New Font("Tahoma", 10))
    End Sub

    ' Per employee and month: the arrear of the gross, PF, ESI and net (present setup less what was processed).
    Public Shared Function Arrears(fromMonth As Date, toMonth As Date) As DataTable
        Dim t As New DataTable
        For Each c In {"PAYCODE", "EMPNAME"} : t.Columns.Add(c) : Next
        t.Columns.Add("MON_YEAR", GetType(Date))
        For Each c In {"ARR_GROSS", "ARR_PF", "ARR_ESI", "ARR_NET"} : t.Columns.Add(c, GetType(Double)) : Next
        Dim rules As New XtraPayrollProcess.Rules
        Dim res As DataTable = FillTable("select * from PAY_RESULT where MON_YEAR >= @p0 and MON_YEAR < @p1 order by PAYCODE, MON_YEAR",
                                         New Date(fromMonth.Year, fromMonth.Month, 1), New Date(toMonth.Year, toMonth.Month, 1).AddMonths(1))
        For Each paid As DataRow In res.Rows
            Dim m As DataRow = XtraPayrollProcess.PayMaster(paid("PAYCODE").ToString.Trim)
            If m Is Nothing Then Continue For
            Dim r As DataRow = res.NewRow
            r.ItemArray = paid.ItemArray
            XtraPayrollProcess.CopyRates(r, m)
            XtraPayrollProcess.CalcPay(r, m, rules)
            Dim net As Func(Of DataRow, Double) = Function(x) XtraPayrollProcess.Gross(x) - XtraPayrollProcess.Deduction(x)
            Dim heads As Func(Of DataRow, Double)() = {AddressOf XtraPayrollProcess.Gross, Function(x) Val(x("VPF_AMT").ToString) + Val(x("VVPF_AMT").ToString), Function(x) Val(x("VESI_AMT").ToString), net}
            Dim arr() As Object = heads.Select(Function(f) CObj(Math.Round(f(r) - f(paid), 2))).ToArray
            If CDbl(arr(0)) <> 0 OrElse CDbl(arr(3)) <> 0 Then t.Rows.Add({m("PAYCODE").ToString.Trim, m("EMPNAME").ToString.Trim, paid("MON_YEAR")}.Concat(arr).ToArray)
        Next
        Return t
    End Function

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        Try
            GridView1.Columns.Clear()
            GridControl1.DataSource = Arrears(DateEditFrom.DateTime, DateEditTo.DateTime)
        Catch ex As Exception
            XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=9>Error</size>")
        End Try
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Dim t As DataTable = TryCast(GridControl1.DataSource, DataTable)
        If t Is Nothing OrElse t.Rows.Count = 0 Then Exit Sub
        Dim paidIn As New Date(DateEditMonth.DateTime.Year, DateEditMonth.DateTime.Month, 1)
        For Each r As DataRow In t.Rows
            ExecSql("delete from PAY_ARREAR where PAYCODE = @p0 and MON_YEAR = @p1", r("PAYCODE"), r("MON_YEAR"))
            ExecSql("insert into PAY_ARREAR (PAYCODE, MON_YEAR, PAID_MONTH, ARR_GROSS, ARR_PF, ARR_ESI, ARR_NET) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                    r("PAYCODE"), r("MON_YEAR"), paidIn, r("ARR_GROSS"), r("ARR_PF"), r("ARR_ESI"), r("ARR_NET"))
        Next
        XtraMessageBox.Show(ulf, "<size=10>Saved Successfully</size>", "<size=9>Success</size>")
    End Sub
End Class
