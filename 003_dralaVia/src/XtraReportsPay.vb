Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

''' <summary>
''' Payroll reports: the chosen report of the month built from PAY_RESULT and the other pay tables, shown in the grid and handed to
''' its Crystal report (the Cached* classes) in a report viewer.
''' </summary>
Public Class XtraReportsPay
    Private ulf As UserLookAndFeel
    Public Shared ReadOnly Reports() As String = {"Salary Register", "Salary Slip", "Bank Statement", "Cheque Statement", "PF Statement", "PF Challan", "ESI Statement", "ESI Challan",
        "Loan/Advance Details", "Loan/Advance Statement", "Cash Adjustment", "Reimbursement Register", "Reimbursement Statement", "Arrear Register", "Arrear Slip", "Piece Register", "Employee wise CTC"}

    Private Sub XtraReportsPay_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        ComboBoxEditReport.Properties.Items.Clear()
        ComboBoxEditReport.Properties.Items.AddRange(Reports)
        ComboBoxEditReport.SelectedIndex = 0
        DateEditMonth.DateTime = Now.Date
        SetGridFont(GridView1, New Font("Tahoma", 10))
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        Dim i As Integer = ComboBoxEditReport.SelectedIndex
        If i = 5 OrElse i = 7 Then XtraPfBank.ShowDialog()
        Dim report As ReportDocument = MakeReport(i, DateEditMonth.DateTime)
        GridView1.Columns.Clear()
        GridControl1.DataSource = ReportTable
        If ReportTable.Rows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.</size>", "<size=9>dralaVia</size>")
            Exit Sub
        End If
        Dim viewer As New CrystalDecisions.Windows.Forms.CrystalReportViewer With {.Dock = DockStyle.Fill}
        Dim frm As New XtraForm With {.Text = Reports(i), .Size = New Size(900, 600), .StartPosition = FormStartPosition.CenterScreen}
        frm.Controls.Add(viewer)
        viewer.ReportSource = report
        frm.Show()
    End Sub

    Public ReportTable As DataTable

    ' The report class of report i (the Access twins where the program runs on Access) with the month's data and parameters.
    Public Function MakeReport(i As Integer, month As Date) As ReportDocument
        Dim m1 As New Date(month.Year, month.Month, 1), m2 As Date = m1.AddMonths(1), access As Boolean = servername = "Access"
        Dim src As ICachedReport, t As DataTable
        Select Case i
            Case 0 To 7
                Dim pay As DataTable = XtraPayrollProcess.MonthResult(m1)
                Dim cols() As String = {"PAYCODE", "EMPNAME", "DEPARTMENTCODE", "VTOTAL_DAY", "VPRE", "VABS", "VHLD", "VWO", "VLEAVE", "VTDAYS", "VOT", "VSALARY", "VDA_AMT", "VHRA_AMT", "VCONV_AMT", "VMED_AMT"}
                cols = cols.Concat(Enumerable.Range(1, 10).Select(Function(k) "VI_" & k & "_AMT")).Concat({"VOT_AMT", "GROSS", "VPF_AMT", "VVPF_AMT", "VESI_AMT", "PROF_TAX_AMT", "VTDS_AMT"}) _
                           .Concat(Enumerable.Range(1, 10).Select(Function(k) "VD_" & k & "_AMT")).Concat({"VFINE", "VADVANCE", "DEDUCTION", "NET"}).ToArray
                Select Case i
                    Case 2, 3
                        pay.DefaultView.RowFilter = "VPaymentby = '" & If(i = 2, "B", "Q") & "'"
                        cols = {"PAYCODE", "EMPNAME", "bankCODE", "VBankAcc", "NET"}
                    Case 4, 5
                        pay.DefaultView.RowFilter = "AMTONPF > 0"
                        cols = {"PAYCODE", "EMPNAME", "PFNO", "VTDAYS", "AMTONPF", "VPF_AMT", "VVPF_AMT", "VEPF_AMT", "VFPF_AMT"}
                    Case 6, 7
                        pay.DefaultView.RowFilter = "AMTONESI > 0"
                        cols = {"PAYCODE", "EMPNAME", "ESINO", "VTDAYS", "AMTONESI", "VESI_AMT"}
                End Select
                t = pay.DefaultView.ToTable(False, cols)
                If i = 5 OrElse i = 7 Then t = Challan(t, i = 5)
                src = {If(access, CObj(New CachedCrystalReportSalaryRegisterAccess), New CachedCrystalReportSalaryRegister), New CachedCrystalReportSalarySlip, New CachedSalaryBank, New CachedSalaryCheque,
                       New CachedPfStatement, New CachedPfChalan, New CachedESIStatement, New CachedESIChalan}(i)
            Case 8, 10
                t = FillTable("select a.PAYCODE, b.EMPNAME, a.A_L, a.IDNO, a.MON_YEAR, a.INST_AMT, a.CASH_AMT, a.BALANCE_AMT, a.PAMT, a.IAMT, a.INSTNO from TBLADVANCEDATA a, TblEmployee b " &
                              "where a.PAYCODE = b.PAYCODE and a.MON_YEAR >= @p0 and a.MON_YEAR < @p1" & If(i = 10, " and a.CASH_AMT > 0", "") & " order by a.PAYCODE, a.IDNO", m1, m2)
                src = If(i = 10, CObj(New CachedCashAdj), If(access, CObj(New CachedCrystalReportLoanEntryDetailsAccess), New CachedCrystalReportLoanEntryDetails))
            Case 9
                t = FillTable("select a.PAYCODE, b.EMPNAME, a.A_L, a.IDNO, a.MON_YEAR, a.ADV_AMT, a.INST_AMT, a.INSTNO, a.INTREST_RATE, " &
                              "(select sum(d.INST_AMT + d.CASH_AMT) from TBLADVANCEDATA d where d.PAYCODE = a.PAYCODE and d.IDNO = a.IDNO and d.MON_YEAR < @p0) as RECOVERED, " &
                              "(select min(d.BALANCE_AMT) from TBLADVANCEDATA d where d.PAYCODE = a.PAYCODE and d.IDNO = a.IDNO and d.MON_YEAR < @p0) as BALANCE " &
                              "from TBLADVANCE a, TblEmployee b where a.PAYCODE = b.PAYCODE and a.MON_YEAR < @p0 order by a.PAYCODE, a.IDNO", m2)
                src = If(access, CObj(New CachedCrystalReportLoanEntryStatementAccess), New CachedCrystalReportLoanEntryStatement)
            Case 11, 12
                t = FillTable("select a.*, b.EMPNAME from PAY_REIMURSH a, TblEmployee b where a.PAYCODE = b.PAYCODE and a.MON_YEAR >= @p0 and a.MON_YEAR < @p1" &
                              If(i = 12, " and a.Paid = 'Y'", "") & " order by a.PAYCODE", m1, m2)
                src = If(i = 11, CObj(New CachedReimbursmentPayReg), New CachedReimbursmentStat)
            Case 13, 14
                t = FillTable("select a.PAYCODE, b.EMPNAME, a.MON_YEAR, a.PAID_MONTH, a.ARR_GROSS, a.ARR_PF, a.ARR_ESI, a.ARR_NET from PAY_ARREAR a, TblEmployee b " &
                              "where a.PAYCODE = b.PAYCODE and a.PAID_MONTH >= @p0 and a.PAID_MONTH < @p1 order by a.PAYCODE, a.MON_YEAR", m1, m2)
                src = If(i = 13, CObj(New CachedArrearReg), New CachedArrearSlip)
            Case 15
                t = FillTable("select a.PAYCODE, b.EMPNAME, a.Pcode, c.Pname, c.Prate, a.QTY, a.AMOUNT from PAY_PIECE a, TblEmployee b, tblPiece c " &
                              "where a.PAYCODE = b.PAYCODE and a.Pcode = c.Pcode and a.MON_YEAR >= @p0 and a.MON_YEAR < @p1 order by a.PAYCODE, a.Pcode", m1, m2)
                src = New CachedPieceMaster
            Case Else
                t = FillTable("select a.PAYCODE, b.EMPNAME, a.VBASIC, a.VDA_RATE, a.VHRA_RATE, a.VCONV_RATE, a.VMED_RATE, a.VI_1, a.VI_2, a.VI_3, a.VI_4, a.VI_5, a.VI_6, a.VI_7, a.VI_8, a.VI_9, a.VI_10, a.VGross " &
                              "from Pay_Master a, TblEmployee b where a.PAYCODE = b.PAYCODE order by a.PAYCODE")
                t.Columns.Add("CTC", GetType(Double), "ISNULL(VBASIC,0)+ISNULL(VDA_RATE,0)+ISNULL(VHRA_RATE,0)+ISNULL(VCONV_RATE,0)+ISNULL(VMED_RATE,0)+ISNULL(VI_1,0)+ISNULL(VI_2,0)+ISNULL(VI_3,0)+ISNULL(VI_4,0)+ISNULL(VI_5,0)+ISNULL(VI_6,0)+ISNULL(VI_7,0)+ISNULL(VI_8,0)+ISNULL(VI_9,0)+ISNULL(VI_10,0)")
                src = New CachedCrystalReportEmployeeWiseCTCAccess
        End Select
        ReportTable = t
        Dim report As ReportDocument = src.CreateReport()
        report.SetDataSource(t)
        report.SetParameterValue("Month", m1.ToString("MMMM yyyy"))
        If i = 5 OrElse i = 7 Then
            For Each p In {("ToBank", pfBankName), ("BankName", BankName), ("Branch", BankBranch), ("ChequeNo", ChequeNo), ("ChequeDate", ChequeDate.ToString("dd/MM/yyyy")), ("Amount", Convert.ToString(ChequeAmt)), ("Depositor", Depositor)}
                report.SetParameterValue(p.Item1, p.Item2)
            Next
        End If
        Return report
    End Function

    ' One row of the challan: the employees, the wages and the shares (PF accounts 02, 21 and 22 at PAY_SETUP's PFAC rates; ESI employer at ESI).
    Private Shared Function Challan(t As DataTable, pf As Boolean) As DataTable
        Dim rules As New XtraPayrollProcess.Rules, c As New DataTable("Challan")
        Dim S = Function(col As String) Convert.ToDouble(If(IsDBNull(t.Compute("Sum(" & col & ")", "")), 0, t.Compute("Sum(" & col & ")", "")))
        c.Columns.Add("EMPLOYEES", GetType(Integer))
        For Each n In If(pf, {"WAGES", "EMPLOYEE_PF", "EMPLOYEE_VPF", "EMPLOYER_EPF", "EMPLOYER_FPF", "AC02", "AC21", "AC22", "TOTAL"}, {"WAGES", "EMPLOYEE_ESI", "EMPLOYER_ESI", "TOTAL"})
            c.Columns.Add(n, GetType(Double))
        Next
        If pf Then
            Dim w As Double = S("AMTONPF"), ac As Func(Of String, Double) = Function(k) Math.Round(w * Val(rules.S(k)) / 100, 2)
            c.Rows.Add(t.Rows.Count, w, S("VPF_AMT"), S("VVPF_AMT"), S("VEPF_AMT"), S("VFPF_AMT"), ac("PFAC02"), ac("PFAC21"), ac("PFAC22"),
                       S("VPF_AMT") + S("VVPF_AMT") + S("VEPF_AMT") + S("VFPF_AMT") + ac("PFAC02") + ac("PFAC21") + ac("PFAC22"))
        Else
            Dim er As Double = Math.Round(S("AMTONESI") * Val(rules.S("ESI")) / 100, 2)
            c.Rows.Add(t.Rows.Count, S("AMTONESI"), S("VESI_AMT"), er, S("VESI_AMT") + er)
        End If
        Return c
    End Function
End Class
