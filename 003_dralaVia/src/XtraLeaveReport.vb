Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Leave reports: the leaves sanctioned in the chosen period.
''' </summary>
Public Class XtraLeaveReport
    Private ulf As UserLookAndFeel
    Private FromDate As Date = Now.Date
    Private ToDate As Date = Now.Date

    Private Sub XtraLeaveReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        DateEditFrom.DateTime = FromDate
        DateEditTo.DateTime = ToDate
        SetGridFont(GridView1, New Font("Tahoma", 10))
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        FromDate = DateEditFrom.DateTime.Date
        ToDate = DateEditTo.DateTime.Date
        GridView1.Columns.Clear()
        GridControl1.DataSource = RegisterRows("1=1")
    End Sub

    ' Attendance register rows of the period joined with the employee, limited to the employees the user may see.
    Private Function RegisterRows(ByVal condition As String) As DataTable
        Dim sql As String = "select TblEmployee.PAYCODE, TblEmployee.EMPNAME, TblEmployee.DEPARTMENTCODE, tblTimeRegister.DateOFFICE, tblTimeRegister.SHIFTATTENDED, " &
            "tblTimeRegister.IN1, tblTimeRegister.OUT2, tblTimeRegister.HOURSWORKED, tblTimeRegister.LATEARRIVAL, tblTimeRegister.EARLYDEPARTURE, tblTimeRegister.OTDURATION, " &
            "tblTimeRegister.STATUS from tblTimeRegister, TblEmployee where TblEmployee.PAYCODE = tblTimeRegister.PAYCODE and TblEmployee.ACTIVE = 'Y' " &
            "and tblTimeRegister.DateOFFICE >= @p0 and tblTimeRegister.DateOFFICE < @p1 and " & condition
        If Common.ReportMail And Common.whereClauseEmail <> "" Then sql &= " and " & Common.whereClauseEmail
        Dim dt As DataTable = FillTable(sql & " order by TblEmployee.PAYCODE, tblTimeRegister.DateOFFICE", FromDate, ToDate.AddDays(1))
        If Common.USERTYPE <> "A" Then
            For Each r As DataRow In dt.Select()
                If Not Common.EmpArr.Contains(r("PAYCODE").ToString.Trim) Then r.Delete()
            Next
            dt.AcceptChanges()
        End If
        Return dt
    End Function

    ' Hands the rows to XtraReportGrid, which shows them or, for e-mailed reports, writes Reports\reportName.
    Private Sub ShowReport(ByVal title As String, ByVal rows As DataTable)
        Common.tbl = rows
        Common.frodatetodatetoReportGrid = title & " from " & FromDate.ToString("dd MMM yyyy") & " to " & ToDate.ToString("dd MMM yyyy")
        Common.runningDateTime = Now.ToString("dd MMM yyyy HH:mm")
        XtraReportGrid.ShowDialog()
    End Sub

    Private Sub SimpleButtonLeave_Click(sender As Object, e As EventArgs) Handles SimpleButtonLeave.Click
        FromDate = DateEditFrom.DateTime.Date
        ToDate = DateEditTo.DateTime.Date
        MonthlyXl_SanctionedLeave("")
    End Sub

    Public Sub MonthlyXl_SanctionedLeave(ByVal where As String)
        If FromDate = ToDate Then FromDate = New Date(ToDate.Year, ToDate.Month, 1)
        Dim dt As DataTable = FillTable("select LeaveApplication.PayCode, TblEmployee.EMPNAME, LeaveApplication.LeaveCode, LeaveApplication.ForDate, LeaveApplication.Days, " &
            "LeaveApplication.Reason, LeaveApplication.ApprovedDate from LeaveApplication, TblEmployee where TblEmployee.PAYCODE = LeaveApplication.PayCode " &
            "and LeaveApplication.ForDate >= @p0 and LeaveApplication.ForDate < @p1 order by LeaveApplication.PayCode", FromDate, ToDate.AddDays(1))
        ShowReport("Sanctioned Leave Report", dt)
    End Sub
End Class
