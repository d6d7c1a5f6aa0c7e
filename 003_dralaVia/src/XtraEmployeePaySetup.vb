Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Pay setup of the employee chosen in XtraEmployeePayroll (XtraEmployeePayroll.EmpId): its Pay_Master row, one field a line; a new
''' employee starts from PAY_SETUP's earnings, deductions and allowances. Formula fields take a PAY_FORMULA code.
''' </summary>
Public Class XtraEmployeePaySetup
    Private ulf As UserLookAndFeel
    Private pm As DataTable

    Private Sub XtraEmployeePaySetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetDefaultValue()
    End Sub

    Private Sub SetDefaultValue()
        Dim rules As New XtraPayrollProcess.Rules
        pm = FillTable("select * from Pay_Master where PAYCODE = @p0", XtraEmployeePayroll.EmpId)
        Dim r As DataRow
        If pm.Rows.Count = 0 Then
            r = pm.NewRow : r("PAYCODE") = XtraEmployeePayroll.EmpId : pm.Rows.Add(r)
            For Each c As String In "VI_ VIT_ VD_ VDT_".Split(" "c)
                For i As Integer = 1 To 10 : r(c & i) = If(rules.S(c & i) = "", DBNull.Value, CObj(rules.S(c & i))) : Next
            Next
            For Each c As String In {"PF_ALLOWED", "ESI_ALLOWED", "VPF_ALLOWED", "PROF_TAX_ALLOWED", "GRADUTY_ALLOWED", "BONUS_ALLOWED"}
                r(c) = If(rules.S(c) = "", "N", rules.S(c))
            Next
            r("VPaymentby") = "C" : r("VEmployeeType") = "O" : r("pfUlimit") = "N" : r("EFFECTFROM") = New Date(Now.Year, Now.Month, 1)
        End If
        r = pm.Rows(0)
        Dim caption As New Dictionary(Of String, String) From {{"VBASIC", "Basic"}, {"VPaymentby", "Payment by (C Cash, B Bank, Q Cheque)"}, {"VEmployeeType", "Employee Type (O)"},
            {"VDA_RATE", "DA"}, {"VHRA_RATE", "HRA"}, {"VCONV_RATE", "Conveyance"}, {"VMED_RATE", "Medical"}, {"VOT_RATE", "OT Rate an Hour"}, {"VTDS_RATE", "TDS"},
            {"VGross", "Gross"}, {"VIncrement", "Increment"}, {"EFFECTFROM", "Effect From"}, {"pfUlimit", "PF above the Limit (Y/N)"}}
        For i As Integer = 1 To 10
            caption("VI_" & i) = "Earning " & i & " " & rules.S("VIES_" & i) : caption("VD_" & i) = "Deduction " & i & " " & rules.S("VDES_" & i)
        Next
        Dim f As New DataTable
        f.Columns.Add("Field") : f.Columns.Add("Description") : f.Columns.Add("Value")
        For Each c As DataColumn In pm.Columns
            If c.ColumnName = "PAYCODE" Then Continue For
            Dim d As String = ""
            If Not caption.TryGetValue(c.ColumnName, d) Then d = If(c.ColumnName.EndsWith("_F") OrElse c.ColumnName.StartsWith("VIT_") OrElse c.ColumnName.StartsWith("VDT_") OrElse c.ColumnName = "VOT_FLAG", "Formula code", If(c.ColumnName.EndsWith("ALLOWED"), "Y/N", ""))
            f.Rows.Add(c.ColumnName, d, If(TypeOf r(c) Is Date, CDate(r(c)).ToString("yyyy-MM-dd"), r(c).ToString.Trim))
        Next
        GridView1.Columns.Clear()
        GridControl1.DataSource = f
        GridView1.Columns("Field").OptionsColumn.ReadOnly = True
        GridView1.Columns("Description").OptionsColumn.ReadOnly = True
        Me.Text = "Employee Pay Setup: " & XtraEmployeePayroll.EmpId
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        GridView1.PostEditor()
        GridView1.UpdateCurrentRow()
        Dim r As DataRow = pm.Rows(0)
        For Each f As DataRow In CType(GridControl1.DataSource, DataTable).Rows
            Try
                ' An empty amount is saved as 0, as the other readers of Pay_Master (XtraGratuity) take the amounts as numbers.
                Dim c As DataColumn = pm.Columns(f("Field").ToString)
                r(c) = If(f("Value").ToString.Trim <> "", CObj(f("Value").ToString.Trim), If(c.DataType Is GetType(Decimal), CObj(0), DBNull.Value))
            Catch ex As Exception
                XtraMessageBox.Show(ulf, "<size=10>Invalid value for " & f("Field").ToString & "</size>", "<size=9>Error</size>")
                Exit Sub
            End Try
        Next
        Dim cols As List(Of DataColumn) = (From c As DataColumn In pm.Columns Where Not IsDBNull(r(c))).ToList
        ExecSql("delete from Pay_Master where PAYCODE = @p0", r("PAYCODE"))
        ExecSql("insert into Pay_Master (" & String.Join(", ", cols.Select(Function(c) c.ColumnName)) & ") values (" &
                String.Join(", ", cols.Select(Function(c, i) "@p" & i)) & ")", cols.Select(Function(c) r(c)).ToArray)
        Me.Close()
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
