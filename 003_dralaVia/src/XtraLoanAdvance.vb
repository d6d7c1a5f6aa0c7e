Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Loan and advance setup: a new loan or advance (TBLADVANCE) with its monthly instalments (TBLADVANCEDATA), which payroll
''' processing deducts; the list of them, where a double click opens the instalments in XtraLoanAdvanceGrid.
''' </summary>
Public Class XtraLoanAdvance
    Public Shared IDNO As String, LAPaycode As String, loanType As String
    Private ulf As UserLookAndFeel

    Private Sub XtraLoanAdvance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        DateEditMonth.DateTime = Now.Date
        ComboBoxEditType.SelectedIndex = 0
        ComboBoxEditPaycode.Properties.Items.Clear()
        ComboBoxEditPaycode.Properties.Items.AddRange((From r As DataRow In FillTable("select PAYCODE from Pay_Master order by PAYCODE").Rows Select CObj(r(0).ToString.Trim)).ToArray)
        SetGridFont(GridView1, New Font("Tahoma", 10))
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select a.PAYCODE, b.EMPNAME, a.A_L, a.IDNO, a.MON_YEAR, a.ADV_AMT, a.INST_AMT, a.INSTNO, a.INTREST_RATE, " &
            "(select sum(d.INST_AMT + d.CASH_AMT) from TBLADVANCEDATA d where d.PAYCODE = a.PAYCODE and d.IDNO = a.IDNO and d.MON_YEAR < @p0) as RECOVERED " &
            "from TBLADVANCE a, TblEmployee b where a.PAYCODE = b.PAYCODE order by a.PAYCODE, a.IDNO", New Date(Now.Year, Now.Month, 1))
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Dim pay As String = ComboBoxEditPaycode.Text.Trim, amt As Double = Val(TextEditAmount.Text), n As Integer = CInt(Int(Val(TextEditInstNo.Text)))
        If FillTable("select PAYCODE from Pay_Master where PAYCODE = @p0", pay).Rows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Employee Pay Setup not found for Paycode " & pay & "</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        If amt <= 0 OrElse n <= 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Amount and Instalments must be greater than zero</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim al As String = If(ComboBoxEditType.SelectedIndex = 1, "A", "L")
        SaveLoan(pay, al, amt, n, If(al = "L", Val(TextEditRate.Text), 0), DateEditMonth.DateTime)
        XtraMessageBox.Show(ulf, "<size=10>Saved Successfully</size>", "<size=9>Success</size>")
        TextEditAmount.Text = "" : TextEditInstNo.Text = "" : TextEditRate.Text = ""
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Writes a loan ("L", at rate % a year: equal instalments Pmt, interest IPmt of each month) or an advance ("A": amount / n a
    ''' month, the last taking what is left) from the first month on; INSTNO counts down to 1, as XtraLoanAdvanceGrid reads it.
    ''' </summary>
    Public Shared Function SaveLoan(pay As String, al As String, amt As Double, n As Integer, rate As Double, first As Date) As Integer
        Dim m As New Date(first.Year, first.Month, 1)
        Dim id As Integer = CInt(Val(FillTable("select max(IDNO) from TBLADVANCE").Rows(0)(0).ToString)) + 1
        Dim inst As Double = If(rate > 0, Math.Round(Pmt(rate / 1200, n, -amt), 2), Math.Round(amt / n, 2))
        ExecSql("insert into TBLADVANCE (PAYCODE, A_L, IDNO, MON_YEAR, Entry_Date, Tran_Month, ADV_AMT, INST_AMT, INSTNO, INTREST_RATE) values (@p0, @p1, @p2, @p3, @p4, @p3, @p5, @p6, @p7, @p8)",
                pay, al, id, m, Now.Date, amt, inst, n, rate)
        Dim bal As Double = amt
        For i As Integer = 1 To n
            Dim ia As Double = If(rate > 0, Math.Round(IPmt(rate / 1200, i, n, -amt), 2), 0)
            Dim pa As Double = If(i = n, bal, Math.Min(bal, Math.Round(inst - ia, 2)))
            bal = Math.Round(bal - pa, 2)
            ExecSql("insert into TBLADVANCEDATA (PAYCODE, A_L, IDNO, MON_YEAR, INST_AMT, CASH_AMT, BALANCE_AMT, PAMT, IAMT, INSTNO) values (@p0, @p1, @p2, @p3, @p4, 0, @p5, @p6, @p7, @p8)",
                    pay, al, id, m.AddMonths(i - 1), Math.Round(pa + ia, 2), bal, If(al = "L", pa, 0), ia, n - i + 1)
        Next
        Return id
    End Function

    Private Sub SimpleButtonDelete_Click(sender As Object, e As EventArgs) Handles SimpleButtonDelete.Click
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub
        If XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        ExecSql("delete from TBLADVANCEDATA where PAYCODE = @p0 and IDNO = @p1", row("PAYCODE").ToString.Trim, row("IDNO"))
        ExecSql("delete from TBLADVANCE where PAYCODE = @p0 and IDNO = @p1", row("PAYCODE").ToString.Trim, row("IDNO"))
        LoadGrid()
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub
        IDNO = row("IDNO").ToString.Trim
        LAPaycode = row("PAYCODE").ToString.Trim
        loanType = row("A_L").ToString.Trim
        XtraLoanAdvanceGrid.ShowDialog()
        LoadGrid()
    End Sub

    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        If e.Column.FieldName = "A_L" Then e.DisplayText = If(e.Value.ToString.Trim = "L", "Loan", If(e.Value.ToString.Trim = "A", "Advance", e.DisplayText))
    End Sub
End Class
