Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Daily reports of the processed days (tblTimeRegister): attendance, present, absenteeism, late arrival, performance, in/out
''' punches and the customised layout (CustomisedReport), shown and exported through XtraReportGrid. The dashboard and the
''' e-mail report timer call the report methods on an instance that is never shown: they run for today (the mailed
''' performance report for yesterday, as its mail says).
''' </summary>
Public Class XtraReportsDaily
    Public Shared InOutPdf As Boolean
    Private ulf As UserLookAndFeel
    Private FromDate, ToDate As Date
    Private Const Head As String = "Srl|PayCode=PAYCODE|Card No=PRESENTCARDNO|Employee Name=EMPNAME|Department=DEPARTMENTNAME|Date=DateOFFICE"
    ' CustomisedReport flag column:report column (the same name where only one is given).
    Private Shared ReadOnly CustomCols() As String = ("Paycode:PAYCODE Name:EMPNAME CardNumber:PRESENTCARDNO Company:COMPANYNAME Location:BRANCHNAME " &
        "Department:DEPARTMENTNAME Grade:GRADENAME Catagory:CATAGORYNAME EmpGrp:GROUPNAME GuardianName:GUARDIANNAME Designation:DESIGNATION " &
        "DateOfJoining:DateOFJOIN Gender:SEX TELEPHONE2 DateCol:DateOFFICE SHIFTATTENDED SHIFTSTARTTIME SHIFTENDTIME IN1 OUT1 IN2 OUT2 STATUS " &
        "HOURSWORKED LATEARRIVAL EARLYDEPARTURE OTDURATION OSDURATION EXCLUNCHHOURS").Split(" "c)

    Public Sub New()
        InitializeComponent()
        DateEditFrom.DateTime = Now.Date
        DateEditTo.DateTime = Now.Date
        ComboBoxEditType.SelectedIndex = 0
    End Sub

    Private Sub XtraReportsDaily_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
        Select Case ComboBoxEditType.SelectedIndex
            Case 0 : SpotXl_AttendanceGrid("")
            Case 1 : SpotXl_PresentGrid("")
            Case 2 : SpotXl_AbsenteeismGrid("")
            Case 3 : SpotXl_LateArrivalGrid("")
            Case 4 : DailyXl_PerformanceGrid("")
            Case 5 : SpotXl_InOutGrid("")
            Case 6 : Xl_CustomisedGrid("")
        End Select
        Me.Cursor = Cursors.Default
    End Sub

    ' The chosen days and employees; today (mailed: today plus mailedDay) for the dashboard and the e-mailed reports.
    Private Function Rows(ByVal condition As String, Optional ByVal mailedDay As Integer = 0) As DataTable
        If ReportMail OrElse dashBoardClick <> "" Then
            FromDate = Now.Date.AddDays(If(ReportMail, mailedDay, 0)) : ToDate = FromDate
        Else
            FromDate = DateEditFrom.DateTime.Date : ToDate = DateEditTo.DateTime.Date
        End If
        Return RepRows(FromDate, ToDate, CheckedComboBoxEditComp.EditValue, CheckedComboBoxEditDept.EditValue, CheckedComboBoxEditEmp.EditValue, condition)
    End Function

    Private Sub ShowGrid(ByVal title As String, ByVal rows As DataTable, ByVal columns As String)
        RepShow(title & " " & RepPeriod(FromDate, ToDate), RepTable(rows, (Head & columns).Split("|"c)), ulf)
    End Sub

    Public Sub SpotXl_AttendanceGrid(ByVal strsortorder As String)
        ShowGrid("Daily Attendance Report", Rows(""), "|Shift=SHIFTATTENDED|In=IN1|Lunch Out=OUT1|Lunch In=IN2|Out=OUT2|Hours Worked=HOURSWORKED|Late Arrival=LATEARRIVAL|Early Departure=EARLYDEPARTURE|Over Time=OTDURATION|Status=STATUS")
    End Sub

    Public Sub SpotXl_PresentGrid(ByVal strsortorder As String)
        ShowGrid("Daily Present Report", Rows("tblTimeRegister.PRESENTVALUE > 0"), "|Shift=SHIFTATTENDED|In=IN1|Out=OUT2|Hours Worked=HOURSWORKED|Status=STATUS")
    End Sub

    Public Sub SpotXl_AbsenteeismGrid(ByVal strsortorder As String)
        ShowGrid("Daily Absenteeism Report", Rows("tblTimeRegister.ABSENTVALUE > 0"), "|Shift=SHIFT|Status=STATUS")
    End Sub

    Public Sub SpotXl_LateArrivalGrid(ByVal strsortorder As String)
        ShowGrid("Daily Late Arrival Report", Rows("tblTimeRegister.LATEARRIVAL > 0"), "|Shift=SHIFTATTENDED|Shift Start=SHIFTSTARTTIME|In=IN1|Late By=LATEARRIVAL")
    End Sub

    Public Sub DailyXl_PerformanceGrid(ByVal strsortorder As String)
        ShowGrid("Daily Performance Report", Rows("", -1), "|Shift=SHIFTATTENDED|Shift Start=SHIFTSTARTTIME|Shift End=SHIFTENDTIME|In=IN1|Lunch Out=OUT1|Lunch In=IN2|Out=OUT2|Hours Worked=HOURSWORKED|Late Arrival=LATEARRIVAL|Early Departure=EARLYDEPARTURE|Excess Lunch=EXCLUNCHHOURS|Over Time=OTDURATION|Over Stay=OSDURATION|Present=PRESENTVALUE|Absent=ABSENTVALUE|Status=STATUS")
    End Sub

    ' Every punch of the day (MachineRawPunch) in column 6, which XtraReportGrid widens while InOutPdf is set.
    Public Sub SpotXl_InOutGrid(ByVal strsortorder As String)
        Dim dt As DataTable = Rows("")
        Dim t As DataTable = RepTable(dt, Head.Split("|"c))
        t.Columns.Add("Punches")
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim d As Date = CDate(dt.Rows(i)("DateOFFICE")), p As New List(Of String)
            For Each r As DataRow In FillTable("select OFFICEPUNCH from MachineRawPunch where PAYCODE = @p0 and OFFICEPUNCH >= @p1 and OFFICEPUNCH < @p2 order by OFFICEPUNCH", dt.Rows(i)("PAYCODE").ToString.Trim, d, d.AddDays(1)).Rows
                p.Add(CDate(r(0)).ToString("HH:mm"))
            Next
            t.Rows(i)("Punches") = String.Join(" ", p)
        Next
        InOutPdf = True
        Try
            RepShow("Daily In Out Punches Report " & RepPeriod(FromDate, ToDate), t, ulf)
        Finally
            InOutPdf = False
        End Try
    End Sub

    ' The layout saved in Reports > Customised: the ticked columns by position under their captions, paycode and card number
    ' filled up to their length with the prefix text, dates in its date format; EXCEL goes to the grid, TEXT and DAT are
    ' written comma separated to Reports\dralaVia_<time>.txt / .dat (TEXT with the captions first).
    Public Sub Xl_CustomisedGrid(ByVal strsortorder As String)
        Dim lay As DataTable = FillTable("select * from CustomisedReport")
        If lay.Rows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Set the columns in Customised Report first</size>", "<size=9>dralaVia</size>")
            Exit Sub
        End If
        Dim l As DataRow = lay.Rows(0), cols As New List(Of String())
        For Each c As String In CustomCols
            Dim k As String = c.Split(":"c)(0)
            If l(k).ToString.Trim = "Y" Then cols.Add({l(k & "Pos").ToString, If(l(k & "Cap").ToString.Trim = "", k, l(k & "Cap").ToString.Trim), c.Split(":"c).Last})
        Next
        cols = cols.OrderBy(Function(c) Val(c(0))).ToList
        Dim fmt As String = If(l("DateFormat").ToString.Trim = "", "dd/MM/yyyy", l("DateFormat").ToString.Trim)
        Dim dt As DataTable = Rows(""), t As New DataTable
        For Each c As String() In cols
            Dim n As String = c(1)
            Do While t.Columns.Contains(n) : n &= " " : Loop
            t.Columns.Add(n)
        Next
        For Each r As DataRow In dt.Rows
            t.Rows.Add(cols.Select(Function(c) If(c(2) = "PAYCODE", Prefixed(RepCell(r, c(2)), l, "PayIsPrefix", "Pay"),
                If(c(2) = "PRESENTCARDNO", Prefixed(RepCell(r, c(2)), l, "PreIsPrifix", "Pre"), RepCell(r, c(2), fmt)))).ToArray)
        Next
        Dim kind As String = l("Format").ToString.Trim.ToUpper
        If (kind = "TEXT" OrElse kind = "DAT") AndAlso t.Rows.Count > 0 Then
            Dim lines As New List(Of String)
            If kind = "TEXT" Then lines.Add(String.Join(",", cols.Select(Function(c) c(1))))
            For Each r As DataRow In t.Rows : lines.Add(String.Join(",", r.ItemArray)) : Next
            Dim file As String = My.Application.Info.DirectoryPath & "\Reports\dralaVia_" & Now.ToString("yyyyMMddHHmmss") & If(kind = "TEXT", ".txt", ".dat")
            IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Reports")
            IO.File.WriteAllLines(file, lines)
            XtraMessageBox.Show(ulf, "<size=10>Report saved as " & file & "</size>", "<size=9>dralaVia</size>")
        Else
            RepShow("Customised Report " & RepPeriod(FromDate, ToDate), t, ulf)
        End If
    End Sub

    Private Shared Function Prefixed(ByVal s As String, ByVal l As DataRow, ByVal flag As String, ByVal k As String) As String
        Dim p As String = l(k & "Text").ToString.Trim
        If l(flag).ToString.Trim = "Y" AndAlso p <> "" Then
            Do While s.Length < GetInt(l(k & "Length").ToString) : s = p & s : Loop
        End If
        Return s
    End Function
End Class
