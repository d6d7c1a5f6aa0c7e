Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Performance maintenance: the processed month (PAY_RESULT) of each employee with its days, overtime, fine and advance open to
''' edit; Save works the edited rows out again (XtraPayrollProcess.CalcPay) and writes them back.
''' </summary>
Public Class XtraPayMaintenance
    Private ulf As UserLookAndFeel
    Private Shared ReadOnly Editable() As String = {"VPRE", "VABS", "VHLD", "VWO", "VCL", "VSL", "VPL_EL", "VOTHER_LV", "VOT", "VLATE", "VEARLY", "VFINE", "VADVANCE"}

    Private Sub XtraPayMaintenance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
        Dim t As DataTable = New DataView(XtraPayrollProcess.MonthResult(DateEditMonth.DateTime)).ToTable(False, {"PAYCODE", "EMPNAME", "VTOTAL_DAY"}.Concat(Editable).Concat({"VTDAYS", "GROSS", "DEDUCTION", "NET"}).ToArray)
        t.AcceptChanges()
        GridControl1.DataSource = t
        For Each c As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
            c.OptionsColumn.ReadOnly = Not Editable.Contains(c.FieldName)
        Next
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        LoadGrid()
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        GridView1.PostEditor()
        GridView1.UpdateCurrentRow()
        Dim t As DataTable = TryCast(GridControl1.DataSource, DataTable)
        If t Is Nothing Then Exit Sub
        Dim m1 As New Date(DateEditMonth.DateTime.Year, DateEditMonth.DateTime.Month, 1), rules As New XtraPayrollProcess.Rules, n As Integer = 0
        Try
            For Each g As DataRow In t.Rows
                If g.RowState <> DataRowState.Modified Then Continue For
                Dim pay As String = g("PAYCODE").ToString.Trim, m As DataRow = XtraPayrollProcess.PayMaster(pay)
                Dim r As DataRow = FillTable("select * from PAY_RESULT where PAYCODE = @p0 and MON_YEAR >= @p1 and MON_YEAR < @p2", pay, m1, m1.AddMonths(1)).Rows(0)
                For Each c As String In Editable
                    r(c) = If(IsDBNull(g(c)), 0, g(c))
                Next
                XtraPayrollProcess.SaveResult(r, XtraPayrollProcess.CalcPay(r, m, rules))
                n += 1
            Next
            XtraMessageBox.Show(ulf, "<size=10>Saved " & n & " Employee(s)</size>", "<size=9>Success</size>")
        Catch ex As Exception
            XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=9>Error</size>")
        End Try
        LoadGrid()
    End Sub
End Class
