Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Leave encashment: for the year and a leave that PAY_SETUP lets encash (LVFIELD), each employee's balance in tblLeaveLedger
''' (Lnn_ADD credited less Lnn taken less Lnn_CASH encashed); the days entered are encashed (added to Lnn_CASH) at a day's pay of
''' the heads in LEAVEREL.
''' </summary>
Public Class XtraLeaveEncashment
    Private ulf As UserLookAndFeel

    Private Sub XtraLeaveEncashment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        DateEditYear.DateTime = Now.Date
        Dim fields As String() = New XtraPayrollProcess.Rules().S("LVFIELD").Split("."c)
        ComboBoxEditLeave.Properties.Items.Clear()
        For Each l As DataRow In FillTable("select LEAVECODE, LEAVEFIELD from tblLeaveMaster where LEAVETYPE = 'L' order by LEAVEFIELD").Rows
            If fields.Contains(l("LEAVEFIELD").ToString.Trim) Then ComboBoxEditLeave.Properties.Items.Add(l("LEAVECODE").ToString.Trim & " " & l("LEAVEFIELD").ToString.Trim)
        Next
        If ComboBoxEditLeave.Properties.Items.Count > 0 Then ComboBoxEditLeave.SelectedIndex = 0
        SetGridFont(GridView1, New Font("Tahoma", 10))
    End Sub

    ' A day's pay for encashment: the Pay_Master rates of the heads in LEAVEREL (Basic, HRA, DA, Conveyance, Medical, E1-E10) / 30.
    Public Shared Function DayRate(m As DataRow, rules As XtraPayrollProcess.Rules) As Double
        If m Is Nothing Then Return 0
        Dim cols() As String = "VBASIC VHRA_RATE VDA_RATE VCONV_RATE VMED_RATE VI_1 VI_2 VI_3 VI_4 VI_5 VI_6 VI_7 VI_8 VI_9 VI_10".Split(" "c)
        Return Enumerable.Range(0, cols.Length).Where(Function(i) rules.Rel("LEAVEREL", i)).Sum(Function(i) Val(m(cols(i)).ToString)) / 30
    End Function

    Private ReadOnly Property Field As String
        Get
            Return ComboBoxEditLeave.Text.Split(" "c).Last
        End Get
    End Property

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        If ComboBoxEditLeave.Text = "" Then Exit Sub
        Dim f As String = Field, rules As New XtraPayrollProcess.Rules
        Dim t As DataTable = FillTable("select a.PAYCODE, b.EMPNAME, a." & f & "_ADD as CREDITED, a." & f & " as TAKEN, a." & f & "_CASH as ENCASHED from tblLeaveLedger a, TblEmployee b " &
                                       "where a.PAYCODE = b.PAYCODE and a.LYEAR = @p0 order by a.PAYCODE", DateEditYear.DateTime.Year)
        t.Columns.Add("BALANCE", GetType(Double), "ISNULL(CREDITED, 0) - ISNULL(TAKEN, 0) - ISNULL(ENCASHED, 0)")
        t.Columns.Add("DAY_RATE", GetType(Double)) : t.Columns.Add("DAYS", GetType(Double))
        t.Columns.Add("AMOUNT", GetType(Double), "ISNULL(DAYS, 0) * DAY_RATE")
        For Each r As DataRow In t.Rows
            r("DAY_RATE") = Math.Round(DayRate(XtraPayrollProcess.PayMaster(r("PAYCODE").ToString.Trim), rules), 2)
        Next
        t.AcceptChanges()
        GridView1.Columns.Clear()
        GridControl1.DataSource = t
        For Each c As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
            c.OptionsColumn.ReadOnly = c.FieldName <> "DAYS"
        Next
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        GridView1.PostEditor()
        GridView1.UpdateCurrentRow()
        Dim t As DataTable = TryCast(GridControl1.DataSource, DataTable)
        If t Is Nothing Then Exit Sub
        Dim rows = t.Rows.Cast(Of DataRow).Where(Function(r) Val(r("DAYS").ToString) > 0).ToList
        Dim over = rows.FirstOrDefault(Function(r) Val(r("DAYS").ToString) > CDbl(r("BALANCE")))
        If over IsNot Nothing Then
            XtraMessageBox.Show(ulf, "<size=10>Days to encash are more than the balance of " & over("PAYCODE").ToString.Trim & "</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        For Each r As DataRow In rows
            ExecSql("update tblLeaveLedger set " & Field & "_CASH = ISNULL(" & Field & "_CASH, 0) + @p0 where PAYCODE = @p1 and LYEAR = @p2", Val(r("DAYS").ToString), r("PAYCODE").ToString.Trim, DateEditYear.DateTime.Year)
        Next
        XtraMessageBox.Show(ulf, "<size=10>Saved Successfully</size>", "<size=9>Success</size>")
        SimpleButtonShow_Click(sender, e)
    End Sub
End Class
