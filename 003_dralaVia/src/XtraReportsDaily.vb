Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Daily reports: present, absent, late, attendance and performance of the chosen days.
''' </summary>
Public Class XtraReportsDaily
    Public Shared InOutPdf As Boolean
    Private ulf As UserLookAndFeel
    Private FromDate As Date = Now.Date
    Private ToDate As Date = Now.Date

    Private Sub XtraReportsDaily_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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

    Private Sub SimpleButtonPresent_Click(sender As Object, e As EventArgs) Handles SimpleButtonPresent.Click
        FromDate = DateEditFrom.DateTime.Date
        ToDate = DateEditTo.DateTime.Date
        SpotXl_PresentGrid("")
    End Sub

    Private Sub SimpleButtonAbsent_Click(sender As Object, e As EventArgs) Handles SimpleButtonAbsent.Click
        FromDate = DateEditFrom.DateTime.Date
        ToDate = DateEditTo.DateTime.Date
        SpotXl_AbsenteeismGrid("")
    End Sub

    Private Sub SimpleButtonLate_Click(sender As Object, e As EventArgs) Handles SimpleButtonLate.Click
        FromDate = DateEditFrom.DateTime.Date
        ToDate = DateEditTo.DateTime.Date
        SpotXl_LateArrivalGrid("")
    End Sub

    Private Sub SimpleButtonAttendance_Click(sender As Object, e As EventArgs) Handles SimpleButtonAttendance.Click
        FromDate = DateEditFrom.DateTime.Date
        ToDate = DateEditTo.DateTime.Date
        SpotXl_AttendanceGrid("")
    End Sub

    Private Sub SimpleButtonPerformance_Click(sender As Object, e As EventArgs) Handles SimpleButtonPerformance.Click
        FromDate = DateEditFrom.DateTime.Date
        ToDate = DateEditTo.DateTime.Date
        DailyXl_PerformanceGrid("")
    End Sub

    Public Sub SpotXl_PresentGrid(ByVal where As String)
        ShowReport("Present Report", RegisterRows("tblTimeRegister.PRESENTVALUE > 0"))
    End Sub

    Public Sub SpotXl_AbsenteeismGrid(ByVal where As String)
        ShowReport("Absenteeism Report", RegisterRows("tblTimeRegister.ABSENTVALUE > 0"))
    End Sub

    Public Sub SpotXl_LateArrivalGrid(ByVal where As String)
        ShowReport("Late Arrival Report", RegisterRows("tblTimeRegister.LATEARRIVAL > 0"))
    End Sub

    Public Sub SpotXl_AttendanceGrid(ByVal where As String)
        ShowReport("Daily Attendance Report", RegisterRows("1=1"))
    End Sub

    Public Sub DailyXl_PerformanceGrid(ByVal where As String)
        ShowReport("Daily Performance Report", RegisterRows("1=1"))
    End Sub
End Class
