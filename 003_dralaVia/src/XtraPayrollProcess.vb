Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Payroll process: each employee's month (PAY_RESULT) from the attendance (tblTimeRegister), the pay setup of the employee
''' (Pay_Master), the payroll setup (PAY_SETUP), the formulas (PAY_FORMULA) and the loan/advance instalments (TBLADVANCEDATA).
''' </summary>
Public Class XtraPayrollProcess
    Private ulf As UserLookAndFeel

    ' FormulaCal's names by position, as XtraGratuity passes its values: BASIC 0, DA 1, HRA 2, OT_RATE 20, DEDUCT_1-10 22-31,
    ' EARN_1-10 32-41, CONV 57, MED 58; Cols holds the PAY_RESULT column that gives each name its value.
    Private Shared ReadOnly Names(), Cols() As String
    Shared Sub New()
        Dim n As New List(Of String)("BASIC DA HRA PRE ABS HLD LATE EARLY OT MON_DAY TDAYS T_LATE T_EARLY CL SL PL_EL OTHER_LV LEAVE ESI WO OT_RATE TDS".Split(" "c))
        Dim c As New List(Of String)("VBASIC VDA_RATE VHRA_RATE VPRE VABS VHLD VLATE VEARLY VOT VTOTAL_DAY VTDAYS VT_LATE VT_EARLY VCL VSL VPL_EL VOTHER_LV VLEAVE VESI_AMT VWO VOT_RATE VTDS_RATE".Split(" "c))
        For i As Integer = 1 To 10 : n.Add("DEDUCT_" & i) : c.Add("VD_" & i) : Next
        For i As Integer = 1 To 10 : n.Add("EARN_" & i) : c.Add("VI_" & i) : Next
        Do While n.Count < 57 : n.Add("") : c.Add("") : Loop
        n.AddRange({"CONV", "MED"}) : c.AddRange({"VCONV_RATE", "VMED_RATE"})
        Names = n.ToArray : Cols = c.ToArray
    End Sub

    Private Sub XtraPayrollProcess_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        DateEditMonth.DateTime = Now.Date
        SetGridFont(GridView1, New Font("Tahoma", 10))
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        GridView1.Columns.Clear()
        GridControl1.DataSource = New DataView(MonthResult(DateEditMonth.DateTime)).ToTable(False, "PAYCODE", "EMPNAME", "VTOTAL_DAY", "VPRE", "VABS", "VHLD", "VWO", "VLEAVE", "VTDAYS", "VOT", "VSALARY", "GROSS", "VPF_AMT", "VESI_AMT", "VADVANCE", "DEDUCTION", "NET")
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        LoadGrid()
    End Sub

    Private Sub SimpleButtonProcess_Click(sender As Object, e As EventArgs) Handles SimpleButtonProcess.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim n As Integer = ProcessMonth(DateEditMonth.DateTime, TextEditPaycode.Text.Trim)
            XtraMessageBox.Show(ulf, "<size=10>Processed " & n & " Employee(s)</size>", "<size=9>Success</size>")
        Catch ex As Exception
            XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=9>Error</size>")
        End Try
        Me.Cursor = Cursors.Default
        LoadGrid()
    End Sub

    ' A formula's value: its names (XtraFormulaSetupEdit's buttons) take the values passed in their places; IF ( c , a , b ) and [ ] as brackets.
    Public Function FormulaCal(ByVal formula As String, ByVal ParamArray values() As Object) As Double
        Return Evaluate(formula, values)
    End Function

    Public Shared Function Evaluate(ByVal formula As String, ByVal values() As Object) As Double
        Dim expr As String = formula.ToUpper.Replace("O.T.", "OT").Replace("S.L.", "SL").Replace("C.L.", "CL").Replace("[", "(").Replace("]", ")")
        expr = System.Text.RegularExpressions.Regex.Replace(expr, "[A-Z_][A-Z_0-9]*",
            Function(m)
                If m.Value = "IF" Then Return "IIF"
                If m.Value = "AND" OrElse m.Value = "OR" OrElse m.Value = "NOT" Then Return m.Value
                Dim i As Integer = Array.IndexOf(Names, m.Value)
                If i < 0 Then Throw New ArgumentException("Unknown name " & m.Value)
                Return "(" & If(i < values.Length, Num(values(i)), 0).ToString("R", Globalization.CultureInfo.InvariantCulture) & ")"
            End Function)
        Return Convert.ToDouble(New DataTable().Compute(expr, ""))
    End Function

    Private Shared Function Num(v As Object) As Double
        If v Is Nothing OrElse IsDBNull(v) OrElse v.ToString.Trim = "" Then Return 0
        Return If(TypeOf v Is String, Val(v), Convert.ToDouble(v))
    End Function

    Private Shared Function N(r As DataRow, c As String) As Double
        Return If(r.Table.Columns.Contains(c), Num(r(c)), 0)
    End Function

    ' PAY_SETUP's row, the formulas by code and the professional tax slabs, read once for a run.
    Public Class Rules
        Public Setup As DataRow, PTax As DataTable, Formulas As New Dictionary(Of String, String)
        Public Sub New()
            Dim t As DataTable = FillTable("select * from PAY_SETUP")
            Setup = If(t.Rows.Count > 0, t.Rows(0), t.NewRow)
            For Each f As DataRow In FillTable("select CODE, FORM from PAY_FORMULA").Rows
                Formulas(f(0).ToString.Trim) = f(1).ToString.Trim
            Next
            PTax = FillTable("select * from PROFESSIONALTAX order by LOWERLIMIT")
        End Sub
        Public Function S(c As String) As String
            Return If(Setup.Table.Columns.Contains(c), Setup(c).ToString.Trim, "")
        End Function
        Public Function Rel(c As String, i As Integer) As Boolean
            Return S(c).Length > i AndAlso S(c)(i) = "1"c
        End Function
    End Class

    ' The earned heads in PAY_SETUP's PFREL/ESIREL order: Basic, HRA, DA, Conveyance, Medical, E1-E10, OT.
    Private Shared ReadOnly Heads() As String = ("VSALARY VHRA_AMT VDA_AMT VCONV_AMT VMED_AMT VI_1_AMT VI_2_AMT VI_3_AMT VI_4_AMT VI_5_AMT VI_6_AMT VI_7_AMT VI_8_AMT VI_9_AMT VI_10_AMT VOT_AMT").Split(" "c)

    ''' <summary>
    ''' Computes the month's amounts of r (a PAY_RESULT row with the rates, formula codes and days) from the days, the setup and the
    ''' formulas; m is the employee's Pay_Master row (pfUlimit, BRANCHCODE). Heads marked in REIMBREL leave the salary and are returned.
    ''' </summary>
    Public Shared Function CalcPay(r As DataRow, m As DataRow, rules As Rules) As Dictionary(Of String, Double)
        r("VLEAVE") = N(r, "VCL") + N(r, "VSL") + N(r, "VPL_EL") + N(r, "VOTHER_LV")
        r("VTDAYS") = N(r, "VPRE") + N(r, "VHLD") + N(r, "VWO") + N(r, "VLEAVE")
        Dim ratio As Double = If(N(r, "VTOTAL_DAY") > 0, Math.Min(1, N(r, "VTDAYS") / N(r, "VTOTAL_DAY")), 0)
        Dim Amt = Function(rate As String, flag As String, rnd As String, earning As Boolean) As Double
                      Dim code As String = r(flag).ToString.Trim, v As Double = N(r, rate) * If(earning, ratio, 1)
                      If code <> "" AndAlso rules.Formulas.ContainsKey(code) Then
                          Try
                              v = Evaluate(rules.Formulas(code), (From c In Cols Select If(c = "", 0, N(r, c))).Cast(Of Object).ToArray)
                          Catch ex As Exception
                              Throw New ApplicationException("Formula " & code & " (" & rules.Formulas(code) & ") of " & r("PAYCODE").ToString.Trim & " is not valid: " & ex.Message)
                          End Try
                      End If
                      Return Math.Round(v, If(rules.S(rnd) = "Y", 0, 2))
                  End Function
        r("VSALARY") = Math.Round(N(r, "VBASIC") * ratio, If(rules.S("BASIC_RND") = "Y", 0, 2))
        r("VDA_AMT") = Amt("VDA_RATE", "VDA_F", "DA_RND", True)
        r("VHRA_AMT") = Amt("VHRA_RATE", "VHRA_F", "HRA_RND", True)
        r("VCONV_AMT") = Amt("VCONV_RATE", "VCONV_F", "CONV_RND", True)
        r("VMED_AMT") = Amt("VMED_RATE", "VMED_F", "MEDICAL_RND", True)
        For i As Integer = 1 To 10
            r("VI_" & i & "_AMT") = Amt("VI_" & i, "VIT_" & i, "EARN" & i & "_RND", True)
        Next
        ' Overtime: its formula, else the hours at VOT_RATE.
        r("VOT_AMT") = N(r, "VOT") * N(r, "VOT_RATE")
        r("VOT_AMT") = Amt("VOT_AMT", "VOT_FLAG", "OTAMT_RND", False)

        ' Reimbursed heads (REIMBREL: Conveyance, Medical, E1-E10) are paid through PAY_REIMURSH, not the salary.
        Dim reimb As New Dictionary(Of String, Double)
        Dim rh() As String = {"VCONV_AMT", "VMED_AMT", "VI_1_AMT", "VI_2_AMT", "VI_3_AMT", "VI_4_AMT", "VI_5_AMT", "VI_6_AMT", "VI_7_AMT", "VI_8_AMT", "VI_9_AMT", "VI_10_AMT"}
        For i As Integer = 0 To rh.Length - 1
            If rules.Rel("REIMBREL", i) Then reimb(rh(i)) = N(r, rh(i)) : r(rh(i)) = 0
        Next
        Dim gross As Double = Heads.Sum(Function(h) N(r, h))

        ' PF on the heads of PFREL up to PFLIMIT (unless the employee's pfUlimit is Y); PFE employee's, EPF/FPF employer's, VPF voluntary.
        Dim pfDec As Integer = CInt(Val(rules.S("PFRND"))), onPf As Double = 0
        For i As Integer = 0 To 14
            If rules.Rel("PFREL", i) Then onPf += N(r, Heads(i))
        Next
        If Val(rules.S("PFLIMIT")) > 0 AndAlso m("pfUlimit").ToString.Trim <> "Y" Then onPf = Math.Min(onPf, Val(rules.S("PFLIMIT")))
        If rules.S("PF_ALLOWED") <> "Y" OrElse r("PF_ALLOWED").ToString.Trim <> "Y" Then onPf = 0
        r("AMTONPF") = onPf
        r("VPF_AMT") = Math.Round(onPf * Val(rules.S("PFE")) / 100, pfDec)
        r("VEPF_AMT") = Math.Round(onPf * Val(rules.S("EPF")) / 100, pfDec)
        r("VFPF_AMT") = Math.Round(onPf * Val(rules.S("FPF")) / 100, pfDec)
        r("AMTONVPF") = If(rules.S("VPF_ALLOWED") = "Y" AndAlso r("VPF_ALLOWED").ToString.Trim = "Y", onPf, 0)
        r("VVPF_AMT") = Math.Round(N(r, "AMTONVPF") * Val(rules.S("VPF")) / 100, pfDec)

        ' ESI on the heads of ESIREL (the 16th is OT) while the gross is within ESILIMIT; ESIE is the employee's share.
        Dim onEsi As Double = 0
        For i As Integer = 0 To 15
            If rules.Rel("ESIREL", i) Then onEsi += N(r, Heads(i))
        Next
        If rules.S("ESI_ALLOWED") <> "Y" OrElse r("ESI_ALLOWED").ToString.Trim <> "Y" OrElse (Val(rules.S("ESILIMIT")) > 0 AndAlso gross > Val(rules.S("ESILIMIT"))) Then onEsi = 0
        r("AMTONESI") = onEsi
        r("ESIONOT") = If(onEsi > 0 AndAlso rules.Rel("ESIREL", 15), N(r, "VOT_AMT"), 0)
        r("VESI_AMT") = Math.Round(onEsi * Val(rules.S("ESIE")) / 100, CInt(Val(rules.S("ESIRND"))))

        ' Professional tax: the slab of the gross for the employee's branch (or a slab with no branch).
        r("PROF_TAX_AMT") = 0
        If rules.S("PROF_TAX_ALLOWED") = "Y" AndAlso r("PROF_TAX_ALLOWED").ToString.Trim = "Y" Then
            For Each p As DataRow In rules.PTax.Rows
                Dim br As String = p("BRANCHCODE").ToString.Trim
                If gross >= Num(p("LOWERLIMIT")) AndAlso gross <= Num(p("UPPERLIMIT")) AndAlso (br = "" OrElse br = m("BRANCHCODE").ToString.Trim) Then r("PROF_TAX_AMT") = Num(p("TAXAMOUNT")) : Exit For
            Next
        End If

        For i As Integer = 1 To 10
            r("VD_" & i & "_AMT") = Amt("VD_" & i, "VDT_" & i, "DED" & i & "_RND", False)
        Next
        r("VTDS_AMT") = Amt("VTDS_RATE", "VTDS_F", "TDS_RND", False)
        Return reimb
    End Function

    Public Shared Function Gross(r As DataRow) As Double
        Return Heads.Sum(Function(h) N(r, h))
    End Function

    Public Shared Function Deduction(r As DataRow) As Double
        Dim d As Double = N(r, "VPF_AMT") + N(r, "VVPF_AMT") + N(r, "VESI_AMT") + N(r, "PROF_TAX_AMT") + N(r, "VTDS_AMT") + N(r, "VFINE") + N(r, "VADVANCE")
        For i As Integer = 1 To 10 : d += N(r, "VD_" & i & "_AMT") : Next
        Return Math.Round(d, 2)
    End Function

    ' Writes r to PAY_RESULT in place of the employee's month, and the reimbursed heads to PAY_REIMURSH unless that month is paid.
    Public Shared Sub SaveResult(r As DataRow, reimb As Dictionary(Of String, Double))
        Dim pay As String = r("PAYCODE").ToString.Trim, m1 As Date = CDate(r("MON_YEAR")), m2 As Date = m1.AddMonths(1)
        ExecSql("delete from PAY_RESULT where PAYCODE = @p0 and MON_YEAR >= @p1 and MON_YEAR < @p2", pay, m1, m2)
        Dim cols As List(Of DataColumn) = (From c As DataColumn In r.Table.Columns Where Not IsDBNull(r(c))).ToList
        ExecSql("insert into PAY_RESULT (" & String.Join(", ", cols.Select(Function(c) c.ColumnName)) & ") values (" &
                String.Join(", ", cols.Select(Function(c, i) "@p" & i)) & ")", cols.Select(Function(c) r(c)).ToArray)
        If FillTable("select PAYCODE from PAY_REIMURSH where PAYCODE = @p0 and MON_YEAR >= @p1 and MON_YEAR < @p2 and Paid = 'Y'", pay, m1, m2).Rows.Count > 0 Then Exit Sub
        ExecSql("delete from PAY_REIMURSH where PAYCODE = @p0 and MON_YEAR >= @p1 and MON_YEAR < @p2", pay, m1, m2)
        If reimb.Values.Sum() > 0 Then
            Dim heads() As String = {"VMED_AMT", "VCONV_AMT", "VI_1_AMT", "VI_2_AMT", "VI_3_AMT", "VI_4_AMT", "VI_5_AMT", "VI_6_AMT", "VI_7_AMT", "VI_8_AMT", "VI_9_AMT", "VI_10_AMT"}
            Dim v As New List(Of Object) From {pay, m1}
            v.AddRange(heads.Select(Function(h) CObj(If(reimb.ContainsKey(h), reimb(h), 0))))
            ExecSql("insert into PAY_REIMURSH (PAYCODE, MON_YEAR, " & String.Join(", ", heads) & ", Paid) values (" & String.Join(", ", v.Select(Function(x, i) "@p" & i)) & ", 'N')", v.ToArray)
        End If
    End Sub

    Private Shared Function PayMasters(paycode As String) As DataTable
        Dim sql As String = "select a.*, b.EMPNAME, b.BRANCHCODE, b.DateOFJOIN, b.Leavingdate from Pay_Master a, TblEmployee b where a.PAYCODE = b.PAYCODE"
        Return If(paycode = "", FillTable(sql & " order by a.PAYCODE"), FillTable(sql & " and a.PAYCODE = @p0", paycode))
    End Function

    Public Shared Function PayMaster(paycode As String) As DataRow
        Dim t As DataTable = PayMasters(paycode)
        Return If(t.Rows.Count > 0, t.Rows(0), Nothing)
    End Function

    ' The employee's rates, formula codes and allowances from Pay_Master into r (PAY_RESULT's columns of the same name).
    Public Shared Sub CopyRates(r As DataRow, m As DataRow)
        For Each c As DataColumn In r.Table.Columns
            If c.ColumnName <> "PAYCODE" AndAlso m.Table.Columns.Contains(c.ColumnName) Then r(c) = m(c.ColumnName)
        Next
    End Sub

    ''' <summary>
    ''' Processes the month of the date for every employee with a Pay_Master row (or the one paycode) who had joined by the month's
    ''' end and not left before it: days from tblTimeRegister, instalments due from TBLADVANCEDATA, amounts by CalcPay.
    ''' </summary>
    Public Shared Function ProcessMonth(month As Date, paycode As String) As Integer
        Dim m1 As New Date(month.Year, month.Month, 1), m2 As Date = m1.AddMonths(1), count As Integer = 0
        Dim rules As New Rules
        Dim res As DataTable = FillTable("select * from PAY_RESULT where 1 = 0")
        For Each m As DataRow In PayMasters(paycode).Rows
            If Not IsDBNull(m("DateOFJOIN")) AndAlso CDate(m("DateOFJOIN")) >= m2 Then Continue For
            If IsDate(m("Leavingdate")) AndAlso CDate(m("Leavingdate")).Year > 1900 AndAlso CDate(m("Leavingdate")) < m1 Then Continue For
            Dim pay As String = m("PAYCODE").ToString.Trim, r As DataRow = res.NewRow
            CopyRates(r, m)
            r("PAYCODE") = pay : r("MON_YEAR") = m1 : r("VTOTAL_DAY") = Date.DaysInMonth(m1.Year, m1.Month)
            For i As Integer = 1 To 10
                r("VIES_" & i) = rules.S("VIES_" & i) : r("VDES_" & i) = rules.S("VDES_" & i)
            Next
            Dim a As DataRow = FillTable("select sum(PRESENTVALUE), sum(ABSENTVALUE), sum(HOLIDAY_VALUE), sum(WO_VALUE), sum(OTDURATION), sum(case when LATEARRIVAL > 0 then 1 else 0 end), sum(LATEARRIVAL), " &
                "sum(case when EARLYDEPARTURE > 0 then 1 else 0 end), sum(EARLYDEPARTURE) from tblTimeRegister where PAYCODE = @p0 and DateOFFICE >= @p1 and DateOFFICE < @p2", pay, m1, m2).Rows(0)
            r("VPRE") = Num(a(0)) : r("VABS") = Num(a(1)) : r("VHLD") = Num(a(2)) : r("VWO") = Num(a(3)) : r("VOT") = Math.Round(Num(a(4)) / 60, 2)
            r("VLATE") = Num(a(5)) : r("VT_LATE") = Num(a(6)) : r("VEARLY") = Num(a(7)) : r("VT_EARLY") = Num(a(8))
            r("VCL") = 0 : r("VSL") = 0 : r("VPL_EL") = 0 : r("VOTHER_LV") = 0
            For Each l As DataRow In FillTable("select LEAVECODE, sum(LEAVEVALUE) from tblTimeRegister where PAYCODE = @p0 and DateOFFICE >= @p1 and DateOFFICE < @p2 and LEAVEVALUE > 0 group by LEAVECODE", pay, m1, m2).Rows
                Dim lc As String = l(0).ToString.Trim.ToUpper, col As String = If(lc = "CL", "VCL", If(lc = "SL", "VSL", If(lc = "PL" OrElse lc = "EL", "VPL_EL", "VOTHER_LV")))
                r(col) = N(r, col) + Num(l(1))
            Next
            r("VADVANCE") = Num(FillTable("select sum(INST_AMT) from TBLADVANCEDATA where PAYCODE = @p0 and MON_YEAR >= @p1 and MON_YEAR < @p2", pay, m1, m2).Rows(0)(0))
            ' A fine entered in maintenance stays when the month is processed again.
            r("VFINE") = Num(FillTable("select sum(VFINE) from PAY_RESULT where PAYCODE = @p0 and MON_YEAR >= @p1 and MON_YEAR < @p2", pay, m1, m2).Rows(0)(0))
            SaveResult(r, CalcPay(r, m, rules))
            count += 1
        Next
        Return count
    End Function

    ' The month's PAY_RESULT rows with the employee's name, payment details and their gross, deduction and net.
    Public Shared Function MonthResult(month As Date) As DataTable
        Dim m1 As New Date(month.Year, month.Month, 1)
        Dim t As DataTable = FillTable("select a.*, b.EMPNAME, b.DEPARTMENTCODE, b.PFNO, b.ESINO, c.VPaymentby, c.VBankAcc, c.bankCODE from PAY_RESULT a, TblEmployee b, Pay_Master c " &
                                       "where a.PAYCODE = b.PAYCODE and a.PAYCODE = c.PAYCODE and a.MON_YEAR >= @p0 and a.MON_YEAR < @p1 order by a.PAYCODE", m1, m1.AddMonths(1))
        t.Columns.Add("GROSS", GetType(Double)) : t.Columns.Add("DEDUCTION", GetType(Double)) : t.Columns.Add("NET", GetType(Double))
        For Each r As DataRow In t.Rows
            r("GROSS") = Math.Round(Gross(r), 2) : r("DEDUCTION") = Deduction(r) : r("NET") = Math.Round(Gross(r) - Deduction(r), 2)
        Next
        Return t
    End Function
End Class
