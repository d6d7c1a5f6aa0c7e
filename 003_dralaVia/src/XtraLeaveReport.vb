Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Leave reports: the leave posted on the processed days (tblTimeRegister.LEAVECODE / LEAVEAMOUNT; today's for the dashboard)
''' and the year's balance per leave from tblLeaveLedger, shown and exported through XtraReportGrid.
''' </summary>
Public Class XtraLeaveReport
    Private ulf As UserLookAndFeel
    Private FromDate, ToDate As Date

    Public Sub New()
        InitializeComponent()
        DateEditFrom.DateTime = New Date(Now.Year, Now.Month, 1)
        DateEditTo.DateTime = Now.Date
        ComboBoxEditType.SelectedIndex = 0
    End Sub

    Private Sub XtraLeaveReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        RepPickers(CheckedComboBoxEditComp, CheckedComboBoxEditDept, CheckedComboBoxEditEmp)
    End Sub

    Private Sub SimpleButtonGenerate_Click(sender As Object, e As EventArgs) Handles SimpleButtonGenerate.Click
        Me.Cursor = Cursors.WaitCursor
        If ComboBoxEditType.SelectedIndex = 1 Then MonthlyXl_LeaveBalance("") Else MonthlyXl_SanctionedLeave("")
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub MonthlyXl_SanctionedLeave(ByVal strsortorder As String)
        FromDate = If(dashBoardClick <> "", Now.Date, DateEditFrom.DateTime.Date)
        ToDate = If(dashBoardClick <> "", Now.Date, DateEditTo.DateTime.Date)
        Dim dt As DataTable = RepRows(FromDate, ToDate, CheckedComboBoxEditComp.EditValue, CheckedComboBoxEditDept.EditValue, CheckedComboBoxEditEmp.EditValue, "tblTimeRegister.LEAVEAMOUNT > 0")
        RepShow("Sanctioned Leave Report " & RepPeriod(FromDate, ToDate), RepTable(dt, "Srl", "PayCode=PAYCODE", "Card No=PRESENTCARDNO", "Employee Name=EMPNAME", "Department=DEPARTMENTNAME",
            "Date=DateOFFICE", "Leave Code=LEAVECODE", "Leave=LEAVEAMOUNT", "Status=STATUS", "Voucher No=VOUCHER_NO"), ulf)
    End Sub

    ' Per employee and leave of the To date's year: credited (Lnn_ADD), taken (Lnn), encashed (Lnn_CASH) and the balance.
    Public Sub MonthlyXl_LeaveBalance(ByVal strsortorder As String)
        ToDate = DateEditTo.DateTime.Date
        Dim v As New List(Of Object) From {ToDate.Year}
        Dim dt As DataTable = FillTable("select tblLeaveLedger.*, TblEmployee.EMPNAME, TblEmployee.PRESENTCARDNO from tblLeaveLedger, TblEmployee where TblEmployee.PAYCODE = tblLeaveLedger.PAYCODE " &
            "and TblEmployee.ACTIVE = 'Y' and tblLeaveLedger.LYEAR = @p0" & RepAuth(v) & RepFilter(CheckedComboBoxEditComp.EditValue, CheckedComboBoxEditDept.EditValue, CheckedComboBoxEditEmp.EditValue, v) &
            " order by TblEmployee.PAYCODE", v.ToArray)
        Dim t As New DataTable
        For Each c As String In {"Srl", "PayCode", "Card No", "Employee Name", "Leave", "Credited", "Taken", "Encashed", "Balance"} : t.Columns.Add(c) : Next
        Dim lm As DataTable = FillTable("select LEAVEFIELD, LEAVECODE from tblLeaveMaster order by LEAVEFIELD")
        For Each r As DataRow In dt.Rows
            For Each l As DataRow In lm.Rows
                Dim f As String = l("LEAVEFIELD").ToString.Trim
                If Not LeaveField(f) Then Continue For
                t.Rows.Add((t.Rows.Count + 1).ToString, r("PAYCODE").ToString.Trim, r("PRESENTCARDNO").ToString.Trim, r("EMPNAME").ToString.Trim, l("LEAVECODE").ToString.Trim,
                    Val(r(f & "_ADD").ToString), Val(r(f).ToString), Val(r(f & "_CASH").ToString), LeaveBalance(r, f))
            Next
        Next
        RepShow("Leave Balance Report for the year " & ToDate.Year, t, ulf)
    End Sub
End Class
