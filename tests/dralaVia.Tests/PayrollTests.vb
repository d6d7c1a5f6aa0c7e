' Payroll of dralaVia against the SQL Server stand-in: a month from attendance and formulas, maintenance, a loan, a report, a bad formula.
Public Class PayrollTests
    Inherits Fixture
    ReadOnly June As New Date(2024, 6, 1)

    Sub New()
        ' June 2024: E1 present all 30 days, E2 present 20 and absent 10.
        Seed("insert into TblEmployee (PAYCODE, EMPNAME, DateOFJOIN) values ('E1', 'Asha', '2020-01-01'), ('E2', 'Ravi', '2020-01-01')",
             "insert into Pay_Master (PAYCODE, VBASIC, VHRA_F, PF_ALLOWED, pfUlimit, VPaymentby) values ('E1', 30000, 'H', 'Y', 'N', 'B')",
             "insert into Pay_Master (PAYCODE, VBASIC, VI_1, VDT_1, PF_ALLOWED) values ('E2', 15000, 1000, 'D', 'N')",
             "insert into PAY_FORMULA (CODE, FORM) values ('H', 'BASIC * 40 / 100 * TDAYS / MON_DAY '), ('D', 'IF [ TDAYS < MON_DAY , 100 , 0 ] ')",
             "update PAY_SETUP set PF_ALLOWED = 'Y', PFE = 12, PFLIMIT = 15000, PFREL = '100000000000000', PFRND = '0'",
             "insert into tblTimeRegister (PAYCODE, DateOFFICE, PRESENTVALUE, ABSENTVALUE) values " & String.Join(", ",
                From d In Enumerable.Range(0, 30), p In {"E1", "E2"} Select $"('{p}', '{June.AddDays(d):yyyy-MM-dd}', {If(p = "E1" OrElse d < 20, 1, 0)}, {If(p = "E2" AndAlso d >= 20, 1, 0)})"))
    End Sub

    ' Hosts a payroll screen as the main window's panel does, with its month set to June.
    Function Screen(uc As UserControl) As UserControl
        Ctl(Open(uc), "DateEditMonth").DateTime = June
        Return uc
    End Function

    Function Result(pay As String, col As String) As Double
        Return CDbl(Common.FillTable($"select {col} from PAY_RESULT where PAYCODE = @p0", pay).Rows(0)(0))
    End Function

    <Fact> Sub MonthIsProcessedFromAttendanceSetupAndFormulas()
        Click(Screen(New XtraPayrollProcess), "SimpleButtonProcess")
        Assert.Equal({30000.0, 12000, 15000, 1800}, {"VSALARY", "VHRA_AMT", "AMTONPF", "VPF_AMT"}.Select(Function(c) Result("E1", c)))
        Assert.Equal({20, 10000, 666.67, 100, 0}, {"VTDAYS", "VSALARY", "VI_1_AMT", "VD_1_AMT", "VPF_AMT"}.Select(Function(c) Result("E2", c)))
        Assert.Equal({40200, 10566.67}, XtraPayrollProcess.MonthResult(June).Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("NET"))))
    End Sub

    ' XtraPayrollSetup: the formula boxes share PAY_FORMULA, yet each box's pick is saved to its own column.
    <Fact> Sub PayrollSetupSavesEachFormulaBoxsOwnCode()
        Dim uc = Open(New XtraPayrollSetup)
        Ctl(uc, "GridLookUpEditFormulaE1").EditValue = "H" : Ctl(uc, "GridLookUpEditFormulaD1").EditValue = "D"
        Click(uc, "SimpleButtonSave")
        Assert.Equal({"H D"}, Rows("select VIT_1, VDT_1 from PAY_SETUP"))
    End Sub

    <Fact> Sub MaintenanceWorksEditedDaysOut()
        XtraPayrollProcess.ProcessMonth(June, "")
        Dim uc = Screen(New XtraPayMaintenance)
        Click(uc, "SimpleButtonShow")
        Dim t = CType(Ctl(uc, "GridControl1").DataSource, DataTable)
        t.Rows(1)("VPRE") = 25 : t.Rows(1)("VABS") = 5 : t.Rows(1)("VFINE") = 50
        Click(uc, "SimpleButtonSave")
        Assert.Equal({25, 12500, 833.33, 50}, {"VTDAYS", "VSALARY", "VI_1_AMT", "VFINE"}.Select(Function(c) Result("E2", c)))
    End Sub

    <Fact> Sub LoanInstalmentIsDeductedFromTheMonth()
        Dim uc = Screen(New XtraLoanAdvance)
        Ctl(uc, "ComboBoxEditPaycode").SelectedItem = "E1"
        Ctl(uc, "TextEditAmount").Text = "12000" : Ctl(uc, "TextEditInstNo").Text = "12" : Ctl(uc, "TextEditRate").Text = "12"
        Click(uc, "SimpleButtonSave")
        Dim s = Common.FillTable("select INST_AMT, BALANCE_AMT, INSTNO from TBLADVANCEDATA order by MON_YEAR")
        Assert.Equal(12, s.Rows.Count)
        Assert.Equal({1066.19, 11053.81, 12}, s.Rows(0).ItemArray.Select(Function(v) CDbl(v)))
        Assert.Equal(0, CDbl(s.Rows(11)("BALANCE_AMT")))
        XtraPayrollProcess.ProcessMonth(June, "E1")
        Assert.Equal(1066.19, Result("E1", "VADVANCE"))
        Assert.Equal(39133.81, CDbl(XtraPayrollProcess.MonthResult(June).Rows(0)("NET")))
    End Sub

    ' XtraLoanAdvanceGrid: a loan's balance paid in cash at July settles it (no later months, nothing left).
    <Fact> Sub LoanSettledInCashLeavesNoBalance()
        Dim uc = Screen(New XtraLoanAdvance)
        Ctl(uc, "ComboBoxEditPaycode").SelectedItem = "E1"
        Fill(uc, "TextEditAmount", "12000", "TextEditInstNo", "12", "TextEditRate", "12")
        Click(uc, "SimpleButtonSave")
        XtraLoanAdvance.IDNO = "1" : XtraLoanAdvance.LAPaycode = "E1" : XtraLoanAdvance.loanType = "L"
        Dim g As New XtraLoanAdvanceGrid
        g.Show()
        Ctl(g, "GridControl1").MainView.FocusedRowHandle = 1
        Ctl(g, "CheckEditCash").Checked = True : Ctl(g, "TextEdit1").Text = "10098.16"
        Click(g, "SimpleButtonSave")
        Assert.Equal({"1066.19 10098.16 0.00"}, Rows("select INST_AMT, CASH_AMT, BALANCE_AMT from TBLADVANCEDATA where MON_YEAR > '2024-06-01'"))
    End Sub

    <Fact> Sub SalaryRegisterShowsTheMonthsRows()
        XtraPayrollProcess.ProcessMonth(June, "")
        Dim uc = Screen(New XtraReportsPay)
        Click(uc, "SimpleButtonShow")
        Dim t = CType(Ctl(uc, "GridControl1").DataSource, DataTable)
        Assert.Equal({"E1 Asha 40200", "E2 Ravi 10566.67"}, t.Rows.Cast(Of DataRow).Select(Function(r) $"{r("PAYCODE").Trim} {r("EMPNAME").Trim} {r("NET")}"))
        Assert.Contains(Application.OpenForms.Cast(Of Form), Function(f) f.Text = "Salary Register")
    End Sub

    ' A full-payroll screen (XtraFullPayrollMenuMaster's Arrear Entry, created directly: a trial licence is not full payroll).
    <Fact> Sub IncrementGivesTheArrearOfProcessedMonths()
        XtraPayrollProcess.ProcessMonth(June, "")
        Common.ExecSql("update Pay_Master set VBASIC = 33000 where PAYCODE = 'E1'")
        Dim uc = Screen(New XtraPayArrear)
        Ctl(uc, "DateEditFrom").DateTime = June : Ctl(uc, "DateEditTo").DateTime = June
        Click(uc, "SimpleButtonShow")
        Click(uc, "SimpleButtonSave")
        Assert.Equal("E1 4200 0 4200", Rows("select PAYCODE, ARR_GROSS, ARR_PF, ARR_NET from PAY_ARREAR")(0))
    End Sub

    <Fact> Sub BadFormulaIsRefusedAndLeavesNoResult()
        Common.ExecSql("insert into PAY_FORMULA (CODE, FORM) values ('X', 'BASIC * * 2 ')")
        Common.ExecSql("update Pay_Master set VDT_1 = 'X' where PAYCODE = 'E2'")
        Dim ex = Assert.Throws(Of ApplicationException)(Sub() XtraPayrollProcess.ProcessMonth(June, "E2"))
        Assert.StartsWith("Formula X (BASIC * * 2) of E2 is not valid", ex.Message)
        Assert.Equal(0, Common.FillTable("select PAYCODE from PAY_RESULT").Rows.Count)
    End Sub

    ' XtraFormulaSetup: a formula that an employee uses only as the TDS formula is not deleted.
    <Fact> Sub FormulaUsedOnlyAsAnEmployeesTdsFormulaIsNotDeleted()
        Common.ExecSql("insert into PAY_FORMULA (CODE, FORM) values ('T', 'BASIC * 10 / 100 ')")
        Common.ExecSql("update Pay_Master set VTDS_F = 'T' where PAYCODE = 'E1'")
        Dim g = Ctl(Open(New XtraFormulaSetup), "GridControl1")
        g.MainView.FocusedRowHandle = g.MainView.LocateByValue("CODE", "T")
        CType(g.EmbeddedNavigator.Controls(5), Button).PerformClick()
        Assert.Equal("Cannot delete because it has already Employee Setup", Messages.Last)
        Assert.Equal({"D", "H", "T"}, Rows("select CODE from PAY_FORMULA order by CODE"))
    End Sub

    ' A payroll master's delete that the database refuses (a view stands for the table: the stand-in keeps no foreign keys)
    ' is reported, and the shared connection is left closed.
    <Theory>
    <InlineData("XtraPieceMaster", "tblPiece", "Piece Type Code", "P1")>
    <InlineData("XtraEmployeePayroll", "Pay_Master", "Paycode", "E1")>
    <InlineData("XtraFormulaSetup", "PAY_FORMULA", "CODE", "H")>
    Sub DeleteThatTheDatabaseRefusesIsReportedAndClosesTheConnection(screen As String, table As String, col As String, key As String)
        Seed("insert into tblPiece (Pcode, Pname, Prate) values ('P1', 'Cut', 2)", $"select * into Old{table} from {table}", $"drop table {table}", $"create view {table} as select * from Old{table}")
        XtraFullPayrollMenuMaster.PayEmpMster = "E" : Common.USERTYPE = "A"
        Dim g = Ctl(Open(CType(Activator.CreateInstance(GetType(Common).Assembly.GetType("dralaVia." & screen)), Control)), "GridControl1")
        g.MainView.FocusedRowHandle = g.MainView.LocateByValue(col, key) : g.MainView.SelectRow(g.MainView.FocusedRowHandle)
        CType(g.EmbeddedNavigator.Controls(5), Button).PerformClick()
        Assert.Contains(table, Messages.Last, StringComparison.OrdinalIgnoreCase)
        Assert.Equal(ConnectionState.Closed, Common.con.State)
    End Sub

    ' XtraGratuity (Full Payroll): an employee without an overtime rate, another without the gratuity flag, a formula written "year".
    <Fact> Sub GratuityIsWorkedOutFromTheSetupFormula()
        Seed("update Pay_Master set VEmployeeType = 'O'", "update Pay_Master set GRADUTY_ALLOWED = 'Y' where PAYCODE = 'E1'",
             "update PAY_SETUP set GRADUTY_YRLIMIT = 5, GRADUTY_FORMULA = 'BASIC * 15 / 26 * year '")
        Dim f As New XtraGratuity
        f.Show() : Ctl(f, "dtpProcessDate").DateTime = New Date(2025, 1, 1)
        Click(f, "SimpleButtonSave")
        Assert.Equal({"E1 86538.00 5"}, Rows("select PAYCODE, GRATUITY_AMT, PERIOD from PAY_GRATUITY"))
    End Sub

    ' XtraIncomTaxSlabEdit: an existing slab opened from the grid is saved to its own row.
    <Fact> Sub IncomeTaxSlabEditSavesTheOpenedSlab()
        Seed("insert into pay_taxscale (ID_NO, LOWERLIMIT, UPPERLIMIT, PERCENT16, FIXED, gender) values (1, 0, 250000, 0, 0, 'M'), (2, 250000, 500000, 5, 0, 'M')")
        XtraIncomTaxSlab.ITax_ID_NO = "2"
        Dim f As New XtraIncomTaxSlabEdit
        f.Show() : Ctl(f, "TextEditPercent").Text = "10"
        Click(f, "SimpleButtonSave")
        Assert.Equal({"1 0.00", "2 10.00"}, Rows("select ID_NO, PERCENT16 from pay_taxscale order by ID_NO"))
    End Sub

    ' XtraIncomTaxSlab, XtraProfessionalTaxSlab: a slab row added in the grid is checked against and saved to the grid's own table.
    <Theory, InlineData("XtraIncomTaxSlab", "pay_taxscale", "PERCENT16"), InlineData("XtraProfessionalTaxSlab", "PROFESSIONALTAX", "TAXAMOUNT")>
    Sub TaxSlabGridRowIsSavedToItsOwnTable(screen As String, table As String, col As String)
        Seed($"insert into {table} (ID_NO, LOWERLIMIT, {col}) values (1, 0, 0)", "insert into tblCompany (COMPANYCODE, COMPANYNAME) values ('2', 'Acme')")
        Dim v = Ctl(Open(CType(Activator.CreateInstance(GetType(Common).Assembly.GetType("dralaVia." & screen)), Control)), "GridControl1").MainView
        v.AddNewRow() : v.SetRowCellValue(v.FocusedRowHandle, "ID_NO", 2) : v.SetRowCellValue(v.FocusedRowHandle, "LOWERLIMIT", 250000) : v.SetRowCellValue(v.FocusedRowHandle, col, 5)
        Assert.True(v.UpdateCurrentRow())
        Assert.Equal({"1 0.00", "2 5.00"}, Rows($"select ID_NO, {col} from {table} order by ID_NO"))
    End Sub

    ' XtraLoanAdvanceGrid: an advance's month adjusted through salary by a user whose decimal separator is a comma.
    <Fact> Sub AdvanceAdjustedThroughSalaryWithACommaDecimalSeparator()
        XtraLoanAdvance.IDNO = XtraLoanAdvance.SaveLoan("E1", "A", 12000, 12, 0, June) : XtraLoanAdvance.LAPaycode = "E1" : XtraLoanAdvance.loanType = "A"
        Dim g As New XtraLoanAdvanceGrid, culture = Threading.Thread.CurrentThread.CurrentCulture
        g.Show()
        Ctl(g, "GridControl1").MainView.FocusedRowHandle = 1
        Ctl(g, "TextEdit1").Text = "1500,5"
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Click(g, "SimpleButtonSave")
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Assert.Equal("1500.50 9499.50", Rows("select INST_AMT, BALANCE_AMT from TBLADVANCEDATA where MON_YEAR = '2024-07-01'")(0))
        Dim later = Rows("select INST_AMT, BALANCE_AMT from TBLADVANCEDATA where MON_YEAR > '2024-07-01' order by MON_YEAR")
        Assert.Equal({"1000.00 8499.50", "499.50 0.00"}, {later(0), later.Last})
    End Sub
End Class
