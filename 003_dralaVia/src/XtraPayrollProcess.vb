Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Payroll process: the pay results of the employees for the month of the From date.
''' </summary>
Public Class XtraPayrollProcess
    Private ulf As UserLookAndFeel

    Private Sub XtraPayrollProcess_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        DateEditFrom.DateTime = Now.Date
        DateEditTo.DateTime = Now.Date
        SetGridFont(GridView1, New Font("Tahoma", 10))
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select * from PAY_RESULT order by PAYCODE", DateEditFrom.DateTime.Date, DateEditTo.DateTime.Date.AddDays(1))
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        LoadGrid()
    End Sub
    ' A formula's value: its names (XtraFormulaSetupEdit's buttons) replaced by the values passed in their places, as XtraGratuity passes them.
    Public Function FormulaCal(ByVal formula As String, ByVal ParamArray values() As Object) As Double
        Dim names As New Dictionary(Of String, Integer) From {{"BASIC", 0}, {"DA", 1}, {"HRA", 2}, {"OT_RATE", 20}, {"CONV", 57}, {"MED", 58}}
        For i As Integer = 1 To 10
            names("DEDUCT_" & i) = 21 + i
            names("EARN_" & i) = 31 + i
        Next
        Dim expr As String = System.Text.RegularExpressions.Regex.Replace(formula.ToUpper, "[A-Z_][A-Z_0-9]*", Function(m) If(names.ContainsKey(m.Value) AndAlso names(m.Value) < values.Length, Val(values(names(m.Value))).ToString(Globalization.CultureInfo.InvariantCulture), m.Value))
        Return Convert.ToDouble(New DataTable().Compute(expr, ""))
    End Function
End Class
