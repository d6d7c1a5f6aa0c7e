Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Leave accrual: the year's leave ledger of the active employees; the Accrued columns are edited in the grid and Accrue
''' credits the accrual leaves of Leave Master by attendance.
''' </summary>
Public Class XtraLeaveAccrual
    Private ulf As UserLookAndFeel

    Private Sub XtraLeaveAccrual_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        TextEditYear.Text = Now.Year.ToString
        SetGridFont(GridView1, New Font("Tahoma", 10))
        LoadGrid()
    End Sub

    Private Function LedgerYear() As Integer
        Dim y As Integer
        If Integer.TryParse(TextEditYear.Text.Trim, y) AndAlso y >= 1900 AndAlso y <= 9999 Then Return y
        XtraMessageBox.Show(ulf, "<size=10>Year " & res_man.GetString("is_invalid", cul) & "</size>", "<size=9>Error</size>")
        TextEditYear.Select()
        Return 0
    End Function

    Private Sub LoadGrid()
        Dim y As Integer = LedgerYear()
        If y > 0 Then ShowLedger(GridControl1, GridView1, y, True)
    End Sub

    ' The year's ledger rows of the active employees (made when missing): per leave its Accrued (Lnn_ADD), Taken (Lnn) and Balance.
    Friend Shared Sub ShowLedger(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal year As Integer, ByVal editable As Boolean)
        For Each r As DataRow In FillTable("select PAYCODE from TblEmployee where ACTIVE = 'Y'").Rows
            LeaveLedger(r("PAYCODE").ToString.Trim, year)
        Next
        Dim dt As DataTable = FillTable("select TblEmployee.EMPNAME, tblLeaveLedger.* from tblLeaveLedger, TblEmployee where tblLeaveLedger.PAYCODE = TblEmployee.PAYCODE and TblEmployee.ACTIVE = 'Y' and tblLeaveLedger.LYEAR = @p0 order by tblLeaveLedger.PAYCODE", year)
        Dim lm As DataTable = FillTable("select LEAVEFIELD, LEAVECODE from tblLeaveMaster order by LEAVEFIELD")
        For Each l As DataRow In lm.Rows
            Dim f As String = l("LEAVEFIELD").ToString.Trim
            If LeaveField(f) Then dt.Columns.Add(f & "_BAL", GetType(Double), String.Format("ISNULL({0}_ADD, 0) - ISNULL({0}, 0) - ISNULL({0}_CASH, 0)", f))
        Next
        view.Columns.Clear()
        grid.DataSource = dt
        For Each c As DevExpress.XtraGrid.Columns.GridColumn In view.Columns
            c.Visible = c.FieldName = "PAYCODE" OrElse c.FieldName = "EMPNAME"
            c.OptionsColumn.ReadOnly = True
        Next
        For Each l As DataRow In lm.Rows
            Dim f As String = l("LEAVEFIELD").ToString.Trim, code As String = l("LEAVECODE").ToString.Trim
            If Not LeaveField(f) Then Continue For
            view.Columns(f & "_ADD").Caption = code & " Accrued"
            view.Columns(f & "_ADD").OptionsColumn.ReadOnly = Not editable
            view.Columns(f).Caption = code & " Taken"
            view.Columns(f & "_BAL").Caption = code & " Balance"
            For Each c In {f & "_ADD", f, f & "_BAL"} : view.Columns(c).Visible = True : Next
        Next
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        LoadGrid()
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Dim f As String = e.Column.FieldName, r As DataRow = GridView1.GetDataRow(e.RowHandle)
        If r Is Nothing OrElse Not f.EndsWith("_ADD") OrElse Not LeaveField(f.Substring(0, 3)) Then Exit Sub
        ExecSql("update tblLeaveLedger set " & f & " = @p0 where PAYCODE = @p1 and LYEAR = @p2", e.Value, r("PAYCODE").ToString.Trim, r("LYEAR"))
        LogPost("Leave Accrual Edit; Paycode:" & r("PAYCODE").ToString.Trim & " " & f & ":" & Convert.ToString(e.Value))
    End Sub

    Private Sub SimpleButtonAccrue_Click(sender As Object, e As EventArgs) Handles SimpleButtonAccrue.Click
        Dim y As Integer = LedgerYear()
        If y = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        For Each r As DataRow In FillTable("select PAYCODE from TblEmployee where ACTIVE = 'Y'").Rows
            AccrueLeave(r("PAYCODE").ToString.Trim, y, If(y < Now.Year, New Date(y, 12, 31), Now.Date), False)
        Next
        LoadGrid()
        Me.Cursor = Cursors.Default
        LogPost("Leave Accrual; " & y)
        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("msgsuccess", cul) & "</size>", "<size=9>dralaVia</size>")
    End Sub
End Class
