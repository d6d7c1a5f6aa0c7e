Imports DevExpress.XtraEditors

Partial Public Class Common
    ' Shared parts of the report screens (XtraReportsDaily, XtraReportsMonthly, XtraLeaveReport): pickers, the processed days of
    ' tblTimeRegister with the employee's master names, cells as the grids show them, and the hand-over to XtraReportGrid.
    Private Shared ReadOnly RepTimes() As String = {"IN1", "OUT1", "IN2", "OUT2", "SHIFTSTARTTIME", "SHIFTENDTIME"}
    Private Shared ReadOnly RepMins() As String = {"HOURSWORKED", "LATEARRIVAL", "EARLYDEPARTURE", "EARLYARRIVAL", "OTDURATION", "OSDURATION", "EXCLUNCHHOURS"}

    ' Company, department and employee pickers, limited to the user's authorised codes as loadEmp does.
    Public Shared Sub RepPickers(ByVal comp As CheckedComboBoxEdit, ByVal dept As CheckedComboBoxEdit, ByVal emp As CheckedComboBoxEdit)
        Dim v As New List(Of Object)
        comp.Properties.DataSource = FillTable("select COMPANYCODE, COMPANYNAME from tblCompany where 1=1" & AuthFilter("COMPANYCODE", auth_comp, v) & " order by COMPANYCODE", v.ToArray)
        v.Clear()
        dept.Properties.DataSource = FillTable("select DEPARTMENTCODE, DEPARTMENTNAME from tblDepartment where 1=1" & AuthFilter("DEPARTMENTCODE", Auth_dept, v) & " order by DEPARTMENTCODE", v.ToArray)
        v.Clear()
        emp.Properties.DataSource = FillTable("select PAYCODE, EMPNAME from TblEmployee where ACTIVE = 'Y'" & RepAuth(v) & " order by PAYCODE", v.ToArray)
        For Each c As CheckedComboBoxEdit In {comp, dept, emp}
            Dim t As DataTable = c.Properties.DataSource
            c.Properties.ValueMember = t.Columns(0).ColumnName
            c.Properties.DisplayMember = t.Columns(1).ColumnName
        Next
    End Sub

    Public Shared Function RepAuth(ByVal v As List(Of Object)) As String
        Return AuthFilter("TblEmployee.COMPANYCODE", auth_comp, v) & AuthFilter("TblEmployee.DEPARTMENTCODE", Auth_dept, v) & AuthFilter("TblEmployee.BRANCHCODE", Auth_Branch, v)
    End Function

    ' " and TblEmployee.COMPANYCODE IN (...) ..." for the picked codes ("A, B"): @p names added to v, or quoted literals when v is
    ' Nothing (the g_WhereClause text CommonReport.Monthly_Performance_ow takes).
    Public Shared Function RepFilter(ByVal comp As Object, ByVal dept As Object, ByVal emp As Object, ByVal v As List(Of Object)) As String
        Dim s As String = ""
        Dim cols() As String = {"TblEmployee.COMPANYCODE", "TblEmployee.DEPARTMENTCODE", "TblEmployee.PAYCODE"}, picked() As Object = {comp, dept, emp}
        For i As Integer = 0 To 2
            If Convert.ToString(picked(i)).Trim = "" Then Continue For
            Dim names As New List(Of String)
            For Each code As String In Convert.ToString(picked(i)).Split(","c)
                If v Is Nothing Then names.Add("'" & code.Trim.Replace("'", "''") & "'") Else names.Add("@p" & v.Count) : v.Add(code.Trim)
            Next
            s &= " and " & cols(i) & " IN (" & String.Join(", ", names) & ")"
        Next
        Return s
    End Function

    ' The processed days from fromDate to toDate of the active employees the user may see, with their master names, by paycode
    ' and date; condition narrows the days; e-mailed reports keep to whereClauseEmail (the branch being mailed).
    Public Shared Function RepRows(ByVal fromDate As Date, ByVal toDate As Date, ByVal comp As Object, ByVal dept As Object, ByVal emp As Object, Optional ByVal condition As String = "") As DataTable
        Dim v As New List(Of Object) From {fromDate.Date, toDate.Date}
        Dim sql As String = "select tblTimeRegister.*, TblEmployee.EMPNAME, TblEmployee.PRESENTCARDNO, TblEmployee.GUARDIANNAME, TblEmployee.DESIGNATION, " &
            "TblEmployee.DateOFJOIN, TblEmployee.SEX, TblEmployee.TELEPHONE2, TblEmployee.COMPANYCODE, TblEmployee.DEPARTMENTCODE, " &
            "(select COMPANYNAME from tblCompany where tblCompany.COMPANYCODE = TblEmployee.COMPANYCODE) as COMPANYNAME, " &
            "(select DEPARTMENTNAME from tblDepartment where tblDepartment.DEPARTMENTCODE = TblEmployee.DEPARTMENTCODE) as DEPARTMENTNAME, " &
            "(select BRANCHNAME from tblbranch where tblbranch.BRANCHCODE = TblEmployee.BRANCHCODE) as BRANCHNAME, " &
            "(select GradeName from tblGrade where tblGrade.GradeCode = TblEmployee.GradeCode) as GRADENAME, " &
            "(select CATAGORYNAME from tblCatagory where tblCatagory.CAT = TblEmployee.CAT) as CATAGORYNAME, " &
            "(select GroupName from EmployeeGroup where EmployeeGroup.GroupId = TblEmployee.EmployeeGroupId) as GROUPNAME " &
            "from tblTimeRegister, TblEmployee where TblEmployee.PAYCODE = tblTimeRegister.PAYCODE and TblEmployee.ACTIVE = 'Y' " &
            "and tblTimeRegister.DateOFFICE >= @p0 and tblTimeRegister.DateOFFICE <= @p1" & RepAuth(v) & RepFilter(comp, dept, emp, v)
        If condition <> "" Then sql &= " and " & condition
        If ReportMail AndAlso Trim(whereClauseEmail) <> "" Then sql &= " and " & whereClauseEmail
        Return FillTable(sql & " order by TblEmployee.PAYCODE, tblTimeRegister.DateOFFICE", v.ToArray)
    End Function

    ' A cell as the reports show it: punch and shift times HH:mm, durations (minutes) HH:mm, dates in dateFormat, text trimmed.
    Public Shared Function RepCell(ByVal r As DataRow, ByVal name As String, Optional ByVal dateFormat As String = "dd/MM/yyyy") As String
        If Not r.Table.Columns.Contains(name) OrElse r.IsNull(name) Then Return ""
        If Array.IndexOf(RepTimes, name.ToUpper) >= 0 Then Return CDate(r(name)).ToString("HH:mm")
        If Array.IndexOf(RepMins, name.ToUpper) >= 0 Then Return RepHm(r(name))
        If TypeOf r(name) Is Date Then Return CDate(r(name)).ToString(dateFormat)
        Return r(name).ToString.Trim
    End Function

    Public Shared Function RepHm(ByVal minutes As Object) As String
        Dim m As Integer = CInt(Val(Convert.ToString(minutes)))
        Return (m \ 60).ToString("00") & ":" & (m Mod 60).ToString("00")
    End Function

    ' A report table: "Srl" numbers the rows, "Caption=COLUMN" takes that column's cell.
    Public Shared Function RepTable(ByVal rows As DataTable, ByVal ParamArray spec() As String) As DataTable
        Dim t As New DataTable
        For Each s As String In spec : t.Columns.Add(s.Split("="c)(0)) : Next
        For i As Integer = 0 To rows.Rows.Count - 1
            Dim r As DataRow = t.NewRow
            For c As Integer = 0 To spec.Length - 1
                r(c) = If(spec(c).Contains("="), RepCell(rows.Rows(i), spec(c).Split("="c)(1)), (i + 1).ToString)
            Next
            t.Rows.Add(r)
        Next
        Return t
    End Function

    ' "from dd/MM/yyyy To dd/MM/yyyy", or "for Date : dd/MM/yyyy" for one day.
    Public Shared Function RepPeriod(ByVal fromDate As Date, ByVal toDate As Date) As String
        If fromDate.Date = toDate.Date Then Return "for Date : " & fromDate.ToString("dd/MM/yyyy")
        Return "from " & fromDate.ToString("dd/MM/yyyy") & " To " & toDate.ToString("dd/MM/yyyy")
    End Function

    ' Hands the table to XtraReportGrid (shown, or for e-mailed reports written to Reports\reportName); on screen an empty
    ' result only gives the message.
    Public Shared Function RepShow(ByVal title As String, ByVal rows As DataTable, ByVal ulf As DevExpress.LookAndFeel.UserLookAndFeel) As Boolean
        If rows.Rows.Count = 0 AndAlso Not ReportMail Then
            XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.</size>", "<size=9>dralaVia</size>")
            Return False
        End If
        ' A mailed report named in the same second as the last branch's one (still held open by its attachment) gets its own name.
        Dim n As Integer = 1, stem As String = IO.Path.GetFileNameWithoutExtension(reportName)
        Do While ReportMail AndAlso IO.File.Exists(My.Application.Info.DirectoryPath & "\Reports\" & reportName)
            reportName = stem & "_" & n & IO.Path.GetExtension(reportName) : n += 1
        Loop
        If Len(Trim(CommonReport.g_CompanyNames)) = 0 Then CommonReport.GetCompanies()
        tbl = rows
        frodatetodatetoReportGrid = title
        XtraReportGrid.ShowDialog()
        Return True
    End Function
End Class
