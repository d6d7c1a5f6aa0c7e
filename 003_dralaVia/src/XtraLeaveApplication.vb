Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Leave application: applies a leave of Leave Master to an employee's days (LeaveApplication, the day's leave columns in
''' tblTimeRegister, the taken column of tblLeaveLedger), processes the days again, and deletes an application.
''' </summary>
Public Class XtraLeaveApplication
    Private ulf As UserLookAndFeel

    Private Sub XtraLeaveApplication_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        LookUpEditEmp.Properties.DisplayMember = "PAYCODE"
        LookUpEditEmp.Properties.ValueMember = "PAYCODE"
        LookUpEditEmp.Properties.DataSource = FillTable("select PAYCODE, EMPNAME from TblEmployee where ACTIVE = 'Y' order by PAYCODE")
        LookUpEditLeave.Properties.DisplayMember = "LEAVECODE"
        LookUpEditLeave.Properties.ValueMember = "LEAVECODE"
        LookUpEditLeave.Properties.DataSource = FillTable("select LEAVECODE, LEAVEDESCRIPTION from tblLeaveMaster order by LEAVEFIELD")
        ComboBoxEditHalf.SelectedIndex = 0
        DateEditFrom.DateTime = Now.Date
        DateEditTo.DateTime = Now.Date
        SetGridFont(GridView1, New Font("Tahoma", 10))
        LoadGrid()
    End Sub

    Private Function Pay() As String
        Return Convert.ToString(LookUpEditEmp.EditValue).Trim
    End Function

    Private Sub LoadGrid()
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select LeaveApplication.VOUCHER_NO, LeaveApplication.PayCode, TblEmployee.EMPNAME, LeaveApplication.LeaveCode, LeaveApplication.ForDate, LeaveApplication.Days, " &
            "LeaveApplication.AppliedFor, LeaveApplication.HalfType, LeaveApplication.Reason, LeaveApplication.ApprovedDate from LeaveApplication, TblEmployee " &
            "where LeaveApplication.PayCode = TblEmployee.PAYCODE and (@p0 = '' or LeaveApplication.PayCode = @p0) order by LeaveApplication.ForDate desc", Pay())
        GridView1.Columns("ForDate").DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        GridView1.Columns("ForDate").DisplayFormat.FormatString = "dd/MM/yyyy"
        LabelControlBalance.Text = ""
        Dim lm As DataTable = FillTable("select LEAVEFIELD, LEAVETYPE from tblLeaveMaster where LEAVECODE = @p0", Convert.ToString(LookUpEditLeave.EditValue).Trim)
        If Pay() <> "" AndAlso lm.Rows.Count > 0 AndAlso lm.Rows(0)("LEAVETYPE").ToString.Trim = "L" AndAlso LeaveField(lm.Rows(0)("LEAVEFIELD").ToString.Trim) Then
            LabelControlBalance.Text = "Balance " & DateEditFrom.DateTime.Year & ": " & LeaveBalance(LeaveLedger(Pay(), DateEditFrom.DateTime.Year), lm.Rows(0)("LEAVEFIELD").ToString.Trim)
        End If
    End Sub

    Private Sub Selection_Changed(sender As Object, e As EventArgs) Handles LookUpEditEmp.EditValueChanged, LookUpEditLeave.EditValueChanged
        LoadGrid()
    End Sub

    Private Function Refuse(ByVal text As String) As Boolean
        XtraMessageBox.Show(ulf, "<size=10>" & text & "</size>", "<size=9>Error</size>")
        Return True
    End Function

    Private Sub SimpleButtonApply_Click(sender As Object, e As EventArgs) Handles SimpleButtonApply.Click
        Me.Cursor = Cursors.WaitCursor
        Dim err As String = ApplyLeave(Pay(), Convert.ToString(LookUpEditLeave.EditValue).Trim, DateEditFrom.DateTime.Date, DateEditTo.DateTime.Date, ComboBoxEditHalf.SelectedIndex, TextEditReason.Text.Trim)
        Me.Cursor = Cursors.Default
        If err <> "" AndAlso Refuse(err) Then Exit Sub
        LoadGrid()
        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("msgsuccess", cul) & "</size>", "<size=9>dralaVia</size>")
    End Sub

    ' The days of the range the leave counts on (week offs and holidays only when Leave Master includes them), their amount
    ' (a half day 0.5) within the sanction limits (SMIN/SMAX) and, for a leave of type L, within the ledger's balance.
    ' Returns why a leave is refused, or "" once applied (XtraLeaveUpload posts a sheet's rows through it too).
    Friend Shared Function ApplyLeave(ByVal pay As String, ByVal lc As String, ByVal d0 As Date, ByVal d1 As Date, ByVal halfIndex As Integer, ByVal reason As String) As String
        If pay = "" Then Return "Employee " & res_man.GetString("cannot_be_empty", cul)
        If lc = "" Then Return "Leave Code " & res_man.GetString("cannot_be_empty", cul)
        If d0 > d1 Then Return "From Date cannot be greater than To Date"
        Dim lm As DataRow = FillTable("select * from tblLeaveMaster where LEAVECODE = @p0", lc).Rows(0)
        Dim f As String = lm("LEAVEFIELD").ToString.Trim, lt As String = lm("LEAVETYPE").ToString.Trim
        Dim amt As Double = If(halfIndex > 0, 0.5, 1), cn As New Common, days As New List(Of Date)
        cn.ProcessEmployee(pay, d0, d1)
        For Each r As DataRow In FillTable("select DateOFFICE, STATUS, LEAVECODE from tblTimeRegister where PAYCODE = @p0 and DateOFFICE >= @p1 and DateOFFICE <= @p2 order by DateOFFICE", pay, d0, d1).Rows
            Dim st As String = r("STATUS").ToString.Trim
            If r("LEAVECODE").ToString.Trim <> "" Then Return "Leave already applied on " & CDate(r("DateOFFICE")).ToString("dd/MM/yyyy")
            If (st = "WO" OrElse st = "POW") AndAlso lm("ISOFFINCLUDE").ToString.Trim <> "Y" Then Continue For
            If (st = "HLD" OrElse st = "POH") AndAlso lm("ISHOLIDAYINCLUDE").ToString.Trim <> "Y" Then Continue For
            days.Add(CDate(r("DateOFFICE")))
        Next
        Dim total As Double = days.Count * amt
        If total = 0 Then Return "No working day between From Date and To Date"
        If Val(lm("SMAX").ToString) > 0 AndAlso total > Val(lm("SMAX").ToString) Then Return "Leave cannot be more than " & Val(lm("SMAX").ToString) & " days"
        If total < Val(lm("SMIN").ToString) Then Return "Leave cannot be less than " & Val(lm("SMIN").ToString) & " days"
        Dim ledger As DataRow = If(lt = "L" AndAlso LeaveField(f), LeaveLedger(pay, d0.Year), Nothing)
        If ledger IsNot Nothing AndAlso total > LeaveBalance(ledger, f) Then Return "Insufficient leave balance: " & LeaveBalance(ledger, f)

        Dim voucher As Double = 0
        For Each r As DataRow In FillTable("select VOUCHER_NO from LeaveApplication").Rows : voucher = Math.Max(voucher, Val(r(0).ToString)) : Next
        Dim v As String = (voucher + 1).ToString, half As String = If(halfIndex = 1, "First", If(halfIndex = 2, "Second", ""))
        ExecSql("insert into LeaveApplication (VOUCHER_NO, PayCode, LeaveCode, ForDate, Days, AppliedFor, HalfType, Reason, ApprovedDate, LastModifiedBy, LastModifiedDate) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p8)",
            v, pay, lc, d0, total.ToString, If(amt < 1, "Half Day", "Full Day"), half, reason, Now, USER_R)
        For Each d As Date In days
            ExecSql("update tblTimeRegister set LEAVECODE = @p0, LEAVETYPE = @p1, LEAVEAMOUNT = @p2, FIRSTHALFLEAVECODE = @p3, SECONDHALFLEAVECODE = @p4, VOUCHER_NO = @p5, LEAVEAPRDate = @p6, REASON = @p7 where PAYCODE = @p8 and DateOFFICE = @p9",
                lc, lt, amt, If(half = "First", lc, Nothing), If(half = "Second", lc, Nothing), v, Now, reason, pay, d)
        Next
        If ledger IsNot Nothing Then ExecSql("update tblLeaveLedger set " & f & " = @p0 where PAYCODE = @p1 and LYEAR = @p2", Val(ledger(f).ToString) + total, pay, d0.Year)
        cn.ProcessEmployee(pay, d0, d1)
        LogPost("Leave Application; Paycode:" & pay & " Leave:" & lc & " " & d0.ToString("yyyy-MM-dd") & " to " & d1.ToString("yyyy-MM-dd"))
        Return ""
    End Function

    ' Deletes the focused application: its days lose the leave, the ledger gets the days back, and the days are processed again.
    Private Sub SimpleButtonDelete_Click(sender As Object, e As EventArgs) Handles SimpleButtonDelete.Click
        Dim a As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If a Is Nothing Then Exit Sub
        If XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Dim pay As String = a("PayCode").ToString.Trim, v As String = a("VOUCHER_NO").ToString.Trim, d0 As Date = CDate(a("ForDate"))
        Dim tr As DataTable = FillTable("select DateOFFICE from tblTimeRegister where PAYCODE = @p0 and VOUCHER_NO = @p1 order by DateOFFICE", pay, v)
        Dim lm As DataTable = FillTable("select LEAVEFIELD, LEAVETYPE from tblLeaveMaster where LEAVECODE = @p0", a("LeaveCode").ToString.Trim)
        If lm.Rows.Count > 0 AndAlso lm.Rows(0)("LEAVETYPE").ToString.Trim = "L" AndAlso LeaveField(lm.Rows(0)("LEAVEFIELD").ToString.Trim) Then
            Dim f As String = lm.Rows(0)("LEAVEFIELD").ToString.Trim
            ExecSql("update tblLeaveLedger set " & f & " = @p0 where PAYCODE = @p1 and LYEAR = @p2", Val(LeaveLedger(pay, d0.Year)(f).ToString) - Val(a("Days").ToString), pay, d0.Year)
        End If
        ExecSql("update tblTimeRegister set LEAVECODE = NULL, LEAVETYPE = NULL, LEAVEAMOUNT = NULL, FIRSTHALFLEAVECODE = NULL, SECONDHALFLEAVECODE = NULL, VOUCHER_NO = NULL, LEAVEAPRDate = NULL, REASON = NULL where PAYCODE = @p0 and VOUCHER_NO = @p1", pay, v)
        ExecSql("delete from LeaveApplication where VOUCHER_NO = @p0 and PayCode = @p1", v, pay)
        If tr.Rows.Count > 0 Then
            Dim cn As New Common
            cn.ProcessEmployee(pay, CDate(tr.Rows(0)(0)), CDate(tr.Rows(tr.Rows.Count - 1)(0)))
        End If
        LogPost("Leave Application Delete; Paycode:" & pay & " Voucher:" & v)
        LoadGrid()
        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("deletesuccess", cul) & "</size>", "<size=9>dralaVia</size>")
    End Sub

    Private Sub SimpleButtonUpload_Click(sender As Object, e As EventArgs) Handles SimpleButtonUpload.Click
        XtraLeaveUpload.ShowDialog()
        LoadGrid()
    End Sub
End Class
