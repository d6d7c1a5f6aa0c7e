Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Loan and advance setup: the loans and advances of TBLADVANCE; a double click opens its instalments in XtraLoanAdvanceGrid.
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
        DateEditFrom.DateTime = Now.Date
        DateEditTo.DateTime = Now.Date
        SetGridFont(GridView1, New Font("Tahoma", 10))
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select * from TBLADVANCE order by PAYCODE", DateEditFrom.DateTime.Date, DateEditTo.DateTime.Date.AddDays(1))
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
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
End Class
