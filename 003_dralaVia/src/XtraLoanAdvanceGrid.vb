' Shows the month-by-month instalment rows of one loan or advance and lets the user record an
' adjustment against the focused month, then rebuilds the later schedule. The key (IDNO, loan type
' A/L, paycode) comes from shared members of XtraLoanAdvance and is bound the same way on load and
' on save. Every data access branches on servername: "Access" goes through OleDb and con1, and
' anything else goes through SqlClient and con. Save updates the focused month, deletes all later
' months, then inserts new months computed from the remaining balance and the master row in
' tblAdvance.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class XtraLoanAdvanceGrid
    ''' <summary>
    ''' Look-and-feel owned by this form and passed to every XtraMessageBox.Show, so the dialogs use
    ''' the skin set in the constructor.
    ''' </summary>
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel

    Public Sub New()
        InitializeComponent()
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        ' The Access branch fills through the adapter's own connection, while the SQL branch first
        ' points the adapter at the shared ConnectionString.
        If servername = "Access" Then
            TbladvancedatA1TableAdapter1.Fill(CYNOTRADataSet.TBLADVANCEDATA1)
        Else
            TBLADVANCEDATATableAdapter.Connection.ConnectionString = ConnectionString
            TBLADVANCEDATATableAdapter.Fill(CYNOTRADataSet.TBLADVANCEDATA)

        End If
        SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub
    ''' <summary>
    ''' Shared command fields: each execution in Save replaces them with a new command, so they only
    ''' ever hold the last statement run.
    ''' </summary>
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    Private Sub XtraLoanAdvanceGrid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "ID No: " & XtraLoanAdvance.IDNO

        ' Repeats the constructor's fill on every load, but the grid is then bound to a separate
        ' filtered table rather than to this dataset.
        If servername = "Access" Then
            TbladvancedatA1TableAdapter1.Fill(CYNOTRADataSet.TBLADVANCEDATA1)
        Else
            TBLADVANCEDATATableAdapter.Connection.ConnectionString = ConnectionString
            TBLADVANCEDATATableAdapter.Fill(CYNOTRADataSet.TBLADVANCEDATA)
        End If

        GridControl1.DataSource = Nothing

        Dim selcmd As String
        selcmd = "select * from TBLADVANCEDATA where IDNO = @IDNO and A_L = @A_L and paycode=@Paycode"
        ' OleDb binds parameters by position, not by name, so the AddWithValue order (IDNO, A_L,
        ' Paycode) must match the order the placeholders appear in selcmd.
        If servername = "Access" Then
            Dim reader As OleDbDataAdapter = New OleDbDataAdapter(selcmd, con1)
            ' Val turns the ID text into a Double, and text without a leading number gives 0.
            ' If(x, "") substitutes an empty string when the shared value is Nothing.
            reader.SelectCommand.Parameters.AddWithValue("@IDNO", Val(XtraLoanAdvance.IDNO))
            reader.SelectCommand.Parameters.AddWithValue("@A_L", If(XtraLoanAdvance.loanType, ""))
            reader.SelectCommand.Parameters.AddWithValue("@Paycode", If(XtraLoanAdvance.LAPaycode, ""))
            Dim dset As New DataTable("TBLADVANCE")
            reader.Fill(dset)
            GridControl1.DataSource = dset
        Else
            Dim reader As SqlDataAdapter = New SqlDataAdapter(selcmd, con)
            reader.SelectCommand.Parameters.AddWithValue("@IDNO", Val(XtraLoanAdvance.IDNO))
            reader.SelectCommand.Parameters.AddWithValue("@A_L", If(XtraLoanAdvance.loanType, ""))
            reader.SelectCommand.Parameters.AddWithValue("@Paycode", If(XtraLoanAdvance.LAPaycode, ""))
            Dim dset As New DataTable("TBLADVANCE")
            reader.Fill(dset)
            GridControl1.DataSource = dset
        End If

        ' Clears the amount box and defaults to salary mode, which Save treats as the path that
        ' rewrites inst_amt rather than cash_amt.
        TextEdit1.Text = ""
        CheckEditSalary.Checked = True
    End Sub

    ''' <summary>
    ''' Display-only mapping of the A_L code: L shows as Loan, A shows as Advance, and any other
    ''' value keeps its stored text. Any exception, for example from CStr on a DBNull cell, is
    ''' swallowed and leaves the default text.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(
        ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) _
        Handles GridView1.CustomColumnDisplayText
        Try
            Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = TryCast(sender, DevExpress.XtraGrid.Views.Base.ColumnView)

            If e.Column.FieldName = "A_L" Then
                Dim heading As String = CStr(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "A_L"))
                If heading = "L" Then
                    e.DisplayText = "Loan"
                ElseIf heading = "A" Then
                    e.DisplayText = "Advance"
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds the key in Paycode, A_L, IDNO order, which is the order every statement in Save uses in
    ''' its WHERE clause or VALUES list. OleDb depends on this order because it binds positionally.
    ''' </summary>
    Private Sub AddKeyParameters(ByVal command As OleDbCommand)
        command.Parameters.AddWithValue("@Paycode", If(XtraLoanAdvance.LAPaycode, ""))
        command.Parameters.AddWithValue("@A_L", If(XtraLoanAdvance.loanType, ""))
        command.Parameters.AddWithValue("@IDNO", Val(XtraLoanAdvance.IDNO))
    End Sub

    ''' <summary>
    ''' SqlClient binds by name, so the order does not matter here; it mirrors the OleDb overload.
    ''' </summary>
    Private Sub AddKeyParameters(ByVal command As SqlCommand)
        command.Parameters.AddWithValue("@Paycode", If(XtraLoanAdvance.LAPaycode, ""))
        command.Parameters.AddWithValue("@A_L", If(XtraLoanAdvance.loanType, ""))
        command.Parameters.AddWithValue("@IDNO", Val(XtraLoanAdvance.IDNO))
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        ' Works on the focused grid row only. With no focused data row there is nothing to adjust.
        Dim gr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If gr Is Nothing Then Exit Sub
        Dim d As DateTime = Convert.ToDateTime(gr.Item("MON_YEAR").ToString.Trim)
        ' Cell values pass through strings into Double by implicit conversion, so an empty or
        ' non-numeric cell throws here.
        Dim instAmt As Double = gr.Item("INST_AMT").ToString.Trim
        Dim cashAmt As Double = gr.Item("CASH_AMT").ToString.Trim
        Dim balanceAmt As Double = gr.Item("BALANCE_AMT").ToString.Trim
        Dim instNo As Double = gr.Item("INSTNO").ToString.Trim

        Dim selcmd As String
        Dim ds2 As New DataSet
        ' A loan cannot be adjusted through salary; only the cash path accepts loans.
        If XtraLoanAdvance.loanType = "L" And CheckEditSalary.Checked = True Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Balance Amount of Loan only Adjust through Cash</size>", "<size=9>Error</size>")
            Exit Sub
        End If

        selcmd = "Select * from tblAdvance Where Paycode=@Paycode AND A_L=@A_L and IDNO = @IDNO"
        ds2 = New DataSet
        If servername = "Access" Then
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(selcmd, con1)
            AddKeyParameters(da.SelectCommand)
            da.Fill(ds2)
        Else
            Dim da As SqlDataAdapter = New SqlDataAdapter(selcmd, con)
            AddKeyParameters(da.SelectCommand)
            da.Fill(ds2)
        End If

        ' All writes need exactly one master row. With zero or several rows nothing is changed,
        ' and control falls through to the success message.
        If ds2.Tables(0).Rows.Count = 1 Then
            Dim amt As Double
            Dim oamt As Double
            ' For an advance, amt starts as the month's total due: instalment plus cash already
            ' paid plus the balance after them.
            If XtraLoanAdvance.loanType = "A" Then
                amt = instAmt + cashAmt + balanceAmt
            End If

            ' A blank amount counts as 0; oamt is a Double, so the string is converted.
            If TextEdit1.Text.Trim = "" Then
                oamt = "0"
            Else
                If Not Double.TryParse(TextEdit1.Text.Trim, oamt) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Invalid Amount</size>", "<size=9>Error</size>")
                    Exit Sub
                End If
            End If

            If CheckEditSalary.Checked = True Then
                Dim selcmd1 As String
                ' Salary path for an advance: the entered amount becomes the month's instalment,
                ' and amt becomes inst + balance - entered. Example: inst 500, cash 0, balance
                ' 1500 and 300 entered give amt 2000 - 300 = 1700, so the row gets inst_amt 300
                ' and Balance_amt 1700.
                If XtraLoanAdvance.loanType = "A" Then
                    amt -= cashAmt + Val(oamt)
                    ' Amounts are written with InvariantCulture so the SQL text always uses a dot
                    ' as the decimal separator. Access compares FORMAT()ted date text against the
                    ' literal, while SQL Server compares mon_year to the literal directly.
                    selcmd = "update TBLADVANCEDATA set inst_amt=" & oamt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",Balance_amt=" & amt.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        " where Paycode=@Paycode AND A_L=@A_L and IDNO = @IDNO and " & If(servername = "Access", "FORMAT(mon_year,'yyyy-MM-dd')", "mon_year") & "='" & d.ToString("yyyy-MM-dd") & "'"
                    ' Every month after the focused one is removed so that the schedule can be
                    ' regenerated from the new balance.
                    selcmd1 = "delete from TBLADVANCEDATA where Paycode=@Paycode AND A_L=@A_L and IDNO = @IDNO" &
                        " and " & If(servername = "Access", "FORMAT(mon_year,'yyyy-MM-dd')", "mon_year") & ">'" & d.ToString("yyyy-MM-dd") & "'"
                Else
                    amt = amt - cashAmt + Val(oamt)
                    selcmd = "update TBLADVANCEDATA set inst_amt=" & oamt & ",Balance_amt=" & amt &
                        " where Paycode=@Paycode AND A_L=@A_L and IDNO = @IDNO and mon_year='" & d.ToString("yyyy-MM-dd") & "'"
                    selcmd1 = "delete from TBLADVANCEDATA where Paycode=@Paycode AND A_L=@A_L and IDNO = @IDNO" &
                        " and mon_year>'" & d.ToString("yyyy-MM-dd") & "'"
                End If

                ' Opens the connection only if it is not already open, runs the update and then
                ' the delete as separate commands, and closes the connection afterwards.
                If servername = "Access" Then
                    If con1.State <> ConnectionState.Open Then con1.Open()
                    cmd1 = New OleDbCommand(selcmd, con1)
                    AddKeyParameters(cmd1)
                    cmd1.ExecuteNonQuery()
                    cmd1 = New OleDbCommand(selcmd1, con1)
                    AddKeyParameters(cmd1)
                    cmd1.ExecuteNonQuery()
                    If con1.State <> ConnectionState.Closed Then con1.Close()
                Else

                    If con.State <> ConnectionState.Open Then con.Open()

                    cmd = New SqlCommand(selcmd, con)
                    AddKeyParameters(cmd)
                    cmd.ExecuteNonQuery()

                    cmd = New SqlCommand(selcmd1, con)
                    AddKeyParameters(cmd)
                    cmd.ExecuteNonQuery()
                    If con.State <> ConnectionState.Closed Then con.Close()

                End If
            Else
                ' Cash path for a loan with the cash box checked: the entered amount must equal
                ' the month's balance exactly, so the loan is settled in full.
                If XtraLoanAdvance.loanType = "L" And CheckEditCash.Checked = True Then
                    If Val(oamt) <> balanceAmt Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Adjust Amount not equal to Balance Amount</size>", "<size=9>Error</size>")
                        Exit Sub
                    End If
                    amt = instAmt + cashAmt + balanceAmt
                End If

                ' Remaining balance is the total due minus instalment and entered cash, each
                ' rounded to 2 places. Advance example: inst 500, cash 0, balance 1500 and 200
                ' entered give 2000 - 700 = 1300. A full loan settlement with inst 1000 and
                ' balance 5000 gives 6000 - 6000 = 0.
                amt = Math.Round(amt, 2) - Math.Round((instAmt + Val(oamt)), 2)
                ' The cash path writes the entered amount into cash_amt and leaves inst_amt
                ' unchanged.
                If servername = "Access" Then
                    selcmd = "update TBLADVANCEDATA set cash_amt=" & oamt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",Balance_amt=" & amt.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        " where Paycode=@Paycode AND A_L=@A_L and IDNO = @IDNO and FORMAT(mon_year,'yyyy-MM-dd')='" & d.ToString("yyyy-MM-dd") & "'"
                Else
                    selcmd = "update TBLADVANCEDATA set cash_amt=" & oamt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",Balance_amt=" & amt.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        " where Paycode=@Paycode AND A_L=@A_L and IDNO = @IDNO and mon_year='" & d.ToString("yyyy-MM-dd") & "'"

                End If
                If servername = "Access" Then
                    If con1.State <> ConnectionState.Open Then con1.Open()
                    cmd1 = New OleDbCommand(selcmd, con1)
                    AddKeyParameters(cmd1)
                    cmd1.ExecuteNonQuery()
                    If con1.State <> ConnectionState.Closed Then con1.Close()
                Else
                    If con.State <> ConnectionState.Open Then con.Open()

                    cmd = New SqlCommand(selcmd, con)
                    AddKeyParameters(cmd)
                    cmd.ExecuteNonQuery()
                    If con.State <> ConnectionState.Closed Then con.Close()

                End If

                ' Later months are deleted after the update, as on the salary path.
                If servername = "Access" Then
                    selcmd = "delete from TBLADVANCEDATA where Paycode=@Paycode AND A_L=@A_L and IDNO = @IDNO" &
                        " and FORMAT(mon_year,'YYYY-MM-DD')>'" & d.ToString("yyyy-MM-dd") & "'"
                Else
                    selcmd = "delete from TBLADVANCEDATA where Paycode=@Paycode AND A_L=@A_L and IDNO = @IDNO" &
                        " and mon_year>'" & d.ToString("yyyy-MM-dd") & "'"
                End If
                If servername = "Access" Then
                    If con1.State <> ConnectionState.Open Then con1.Open()
                    cmd1 = New OleDbCommand(selcmd, con1)
                    AddKeyParameters(cmd1)
                    cmd1.ExecuteNonQuery()
                    If con1.State <> ConnectionState.Closed Then con1.Close()
                Else
                    If con.State <> ConnectionState.Open Then con.Open()

                    cmd = New SqlCommand(selcmd, con)
                    AddKeyParameters(cmd)
                    cmd.ExecuteNonQuery()
                    If con.State <> ConnectionState.Closed Then con.Close()
                End If
            End If

            ' With nothing left to schedule, the method returns here, before the success message
            ' and without closing the form.
            If amt = 0 Then Exit Sub
            Dim inst As Double = 0
            Dim ist As Integer = 0
            Dim no As Integer = 0
            ' Advance: the number of new months is the ceiling of amt over the master instalment,
            ' e.g. 1300 / 500 = 2.6 gives 3. The variable no starts at the focused row's INSTNO.
            If XtraLoanAdvance.loanType = "A" Then
                inst = Int(amt / ds2.Tables(0).Rows(0)("inst_amt"))
                If ((amt / ds2.Tables(0).Rows(0)("inst_amt")) - Int(amt / ds2.Tables(0).Rows(0)("inst_amt"))) > 0 Then inst = inst + 1
                ist = 1
                no = instNo
            Else
                ' Loan: the loop runs up to the master's total instalment count, and i is the
                ' period number passed to IPmt. The variable no starts one below the focused row's
                ' INSTNO.
                inst = ds2.Tables(0).Rows(0)("instno")
                ist = ds2.Tables(0).Rows(0)("instno") - instNo - 2
                no = instNo - 1
            End If

            ' VB names are case-insensitive, so balanceamt is the balanceAmt local declared above,
            ' now reused as the running balance.
            balanceamt = amt
            Dim CAmt = amt
            ' New months start one month after the focused month and are stored as the first day
            ' of each month.
            Dim NDate As DateTime = d.AddMonths(1)
            Dim loopcount = 1
            For i = ist To inst
                If XtraLoanAdvance.loanType = "A" Then
                    ' Advance trace for amt 1300 and instalment 500: the rows get 500 with balance
                    ' 800, then 500 with balance 300. On the third pass CAmt 300 is below 500, so
                    ' the last row pays 300 with balance 0.
                    balanceamt = balanceamt - ds2.Tables(0).Rows(0)("inst_amt")
                    If CAmt < ds2.Tables(0).Rows(0)("inst_amt") Then
                        ' Format produces text, which is converted back into the Double oamt.
                        oamt = Format(CAmt, "000000.00")
                        balanceamt = 0
                    Else
                        oamt = ds2.Tables(0).Rows(0)("inst_amt")
                    End If
                Else
                    ' Loan: the balance falls by the principal part, which is the instalment minus
                    ' this period's interest. IPmt computes that interest at intrest_rate/1200 per
                    ' month (annual percent to monthly fraction), with adv_amt negated so the
                    ' interest comes out positive. Here instno and inst hold the same total count.
                    balanceamt = Math.Round(balanceamt - (ds2.Tables(0).Rows(0)("inst_amt") - Math.Round(IPmt(ds2.Tables(0).Rows(0)("intrest_rate") / 1200, i, ds2.Tables(0).Rows(0)("instno"), -ds2.Tables(0).Rows(0)("adv_amt")), 2)), 2)
                    oamt = ds2.Tables(0).Rows(0)("inst_amt")
                    ' Once the balance drops below this period's interest, it is set to 0.
                    If balanceamt < Math.Round(IPmt(ds2.Tables(0).Rows(0)("intrest_rate") / 1200, i, inst, -ds2.Tables(0).Rows(0)("adv_amt")), 2) Then
                        balanceamt = 0
                    End If
                End If
                If XtraLoanAdvance.loanType = "A" Then
                    ' Values are positional: key, month, instalment, cash 0, balance, then two
                    ' zeros for an advance where the loan insert puts principal and interest, and
                    ' finally the instalment number no.
                    selcmd = "Insert into TBLADVANCEDATA Values(@Paycode,@A_L,@IDNO,'" & NDate.ToString("yyyy-MM-01") & "'," & oamt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",0," & balanceamt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",0,0," & no & ")"
                Else
                    selcmd = "Insert into TBLADVANCEDATA Values(@Paycode,@A_L,@IDNO,'" & NDate.ToString("yyyy-MM-01") & "'," & oamt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",0," & balanceamt.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & (oamt - Math.Round(IPmt(ds2.Tables(0).Rows(0)("intrest_rate") / 1200, i, inst, -ds2.Tables(0).Rows(0)("adv_amt")), 2)).ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Math.Round(IPmt(ds2.Tables(0).Rows(0)("intrest_rate") / 1200, i, inst, -ds2.Tables(0).Rows(0)("adv_amt")), 2).ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & no & ")"
                End If
                If servername = "Access" Then
                    If con1.State <> ConnectionState.Open Then con1.Open()
                    cmd1 = New OleDbCommand(selcmd, con1)
                    AddKeyParameters(cmd1)
                    cmd1.ExecuteNonQuery()
                    If con1.State <> ConnectionState.Closed Then con1.Close()
                Else
                    If con.State <> ConnectionState.Open Then con.Open()

                    cmd = New SqlCommand(selcmd, con)
                    AddKeyParameters(cmd)
                    cmd.ExecuteNonQuery()
                    If con.State <> ConnectionState.Closed Then con.Close()

                End If
                ' CAmt carries the balance into the next pass's last-instalment check. Because
                ' loopcount stays 1, each new row is one month after the previous, and no counts
                ' down.
                CAmt = balanceamt
                NDate = NDate.AddMonths(loopcount)
                no = no - 1
            Next
        End If

        ' Reached after a normal save, and also when no single master row was found.
        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Saved Successfully</size>", "<size=9>Success</size>")
        Me.Close()
    End Sub
End Class
