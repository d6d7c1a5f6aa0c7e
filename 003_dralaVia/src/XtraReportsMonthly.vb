Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Monthly reports of the processed days (tblTimeRegister), at most a month: the performance register (a block of rows per
''' employee under one column per day, the short register while RENDALOR is set, or CommonReport's text register) and the
''' attendance register (the day's status per column with the totals), shown and exported through XtraReportGrid.
''' </summary>
Public Class XtraReportsMonthly
    Public Shared RENDALOR As Boolean
    Private ulf As UserLookAndFeel
    Private FromDate, ToDate As Date

    Public Sub New()
        InitializeComponent()
        DateEditFrom.DateTime = New Date(Now.Year, Now.Month, 1)
        DateEditTo.DateTime = Now.Date
        ComboBoxEditType.SelectedIndex = 0
    End Sub

    Private Sub XtraReportsMonthly_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        RepPickers(CheckedComboBoxEditComp, CheckedComboBoxEditDept, CheckedComboBoxEditEmp)
    End Sub

    Private Sub SimpleButtonGenerate_Click(sender As Object, e As EventArgs) Handles SimpleButtonGenerate.Click
        FromDate = DateEditFrom.DateTime.Date
        ToDate = DateEditTo.DateTime.Date
        If ToDate < FromDate OrElse ToDate >= FromDate.AddMonths(1) Then
            XtraMessageBox.Show(ulf, "<size=10>Date difference cannot be more than one month</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        RENDALOR = CheckEditShort.Checked
        Try
            If ComboBoxEditType.SelectedIndex = 1 Then
                MonthlyXl_AttendanceRegister("")
            ElseIf CheckEditText.Checked Then
                Monthly_Performance("")
            Else
                MonthlyXl_PerformanceRegister("")
            End If
        Finally
            RENDALOR = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function Days() As IEnumerable(Of DataRow())
        Return RepRows(FromDate, ToDate, CheckedComboBoxEditComp.EditValue, CheckedComboBoxEditDept.EditValue, CheckedComboBoxEditEmp.EditValue).Rows.Cast(Of DataRow) _
            .GroupBy(Function(r) r("PAYCODE").ToString.Trim).Select(Function(g) g.ToArray)
    End Function

    Private Shared Function Total(ByVal g As DataRow(), ByVal col As String) As Double
        Return g.Sum(Function(r) Val(r(col).ToString))
    End Function

    Private Function Column(ByVal r As DataRow) As Integer
        Return (CDate(r("DateOFFICE")).Date - FromDate).Days + 1
    End Function

    ' Row 0 names the days; each employee gets a heading row with the totals (XtraReportGrid merges it across the first ten
    ' columns, every 11th row, or every 6th for the short register) and a row per register line.
    Public Sub MonthlyXl_PerformanceRegister(ByVal strsortorder As String)
        Dim lines() As String = If(RENDALOR, "In Time=IN1|Out Time=OUT2|Hrs. Wkd.=HOURSWORKED|Over Time=OTDURATION|Status=STATUS",
            "Shift Att.=SHIFTATTENDED|In Time=IN1|Lunch Out=OUT1|Lunch In=IN2|Out Time=OUT2|Hrs. Wkd.=HOURSWORKED|Late=LATEARRIVAL|Early Dep.=EARLYDEPARTURE|Over Time=OTDURATION|Status=STATUS").Split("|"c)
        Dim t As New DataTable
        t.Columns.Add(" ")
        For k As Integer = 0 To (ToDate - FromDate).Days : t.Columns.Add(FromDate.AddDays(k).ToString("dd")) : Next
        t.Rows.Add(New Object() {""}.Concat(Enumerable.Range(0, t.Columns.Count - 1).Select(Function(k) CObj(FromDate.AddDays(k).ToString("ddd")))).ToArray)
        For Each g As DataRow() In Days()
            t.Rows.Add("PayCode : " & g(0)("PAYCODE").ToString.Trim & "  Card No : " & g(0)("PRESENTCARDNO").ToString.Trim & "  Name : " & g(0)("EMPNAME").ToString.Trim &
                "  Present : " & Total(g, "PRESENTVALUE") & "  Absent : " & Total(g, "ABSENTVALUE") & "  Leave : " & Total(g, "LEAVEVALUE") & "  Holiday : " & Total(g, "HOLIDAY_VALUE") &
                "  WO : " & Total(g, "WO_VALUE") & "  Hrs. Wkd. : " & RepHm(Total(g, "HOURSWORKED")) & "  Over Time : " & RepHm(Total(g, "OTDURATION")))
            For Each l As String In lines
                Dim row As DataRow = t.Rows.Add(l.Split("="c)(0))
                For Each r As DataRow In g : row(Column(r)) = RepCell(r, l.Split("="c)(1)) : Next
            Next
        Next
        If t.Rows.Count = 1 Then t.Rows.Clear()
        RepShow(" Performance Register  from  " & If(RENDALOR, " ", "") & FromDate.ToString("dd/MM/yyyy") & " To " & ToDate.ToString("dd/MM/yyyy"), t, ulf)
    End Sub

    Public Sub MonthlyXl_AttendanceRegister(ByVal strsortorder As String)
        Dim t As New DataTable
        For Each c As String In {"Srl", "PayCode", "Card No", "Employee Name"} : t.Columns.Add(c) : Next
        For k As Integer = 0 To (ToDate - FromDate).Days : t.Columns.Add(FromDate.AddDays(k).ToString("dd")) : Next
        For Each c As String In {"Present", "Absent", "Leave", "Holiday", "WO", "Hrs. Wkd.", "Over Time"} : t.Columns.Add(c) : Next
        For Each g As DataRow() In Days()
            Dim row As DataRow = t.Rows.Add((t.Rows.Count + 1).ToString, g(0)("PAYCODE").ToString.Trim, g(0)("PRESENTCARDNO").ToString.Trim, g(0)("EMPNAME").ToString.Trim)
            For Each r As DataRow In g : row(3 + Column(r)) = RepCell(r, "STATUS") : Next
            row("Present") = Total(g, "PRESENTVALUE") : row("Absent") = Total(g, "ABSENTVALUE") : row("Leave") = Total(g, "LEAVEVALUE")
            row("Holiday") = Total(g, "HOLIDAY_VALUE") : row("WO") = Total(g, "WO_VALUE")
            row("Hrs. Wkd.") = RepHm(Total(g, "HOURSWORKED")) : row("Over Time") = RepHm(Total(g, "OTDURATION"))
        Next
        RepShow("Monthly Attendance Register " & RepPeriod(FromDate, ToDate), t, ulf)
    End Sub

    ' CommonReport's text register of the same employees, written to Reports\dralaVia_<time>.SRP.
    Public Sub Monthly_Performance(ByVal strsortorder As String)
        Dim w As String = RepFilter(CheckedComboBoxEditComp.EditValue, CheckedComboBoxEditDept.EditValue, CheckedComboBoxEditEmp.EditValue, Nothing)
        Dim started As Date = Now
        Dim rep As New CommonReport
        rep.Monthly_Performance_ow("", FromDate, ToDate, If(w = "", "", w.Substring(5)))
        For s As Integer = 0 To CInt((Now - started).TotalSeconds) + 1
            Dim file As String = My.Application.Info.DirectoryPath & "\Reports\dralaVia_" & started.AddSeconds(s).ToString("yyyyMMddHHmmss") & ".SRP"
            If IO.File.Exists(file) Then
                XtraMessageBox.Show(ulf, "<size=10>Report saved as " & file & "</size>", "<size=9>dralaVia</size>")
                Exit For
            End If
        Next
    End Sub
End Class
