' The report screens against the SQL Server stand-in on processed days written into tblTimeRegister: daily, monthly and leave
' reports, an empty result, the e-mailed export and the e-mail report timer.
Public Class ReportsTests
    Inherits Fixture

    Sub New()
        Common.USERTYPE = "A" : Common.ReportMail = False
        Seed("insert into tblCompany (COMPANYCODE, COMPANYNAME) values ('C01', 'Acme')",
                "insert into tblDepartment (DEPARTMENTCODE, DEPARTMENTNAME) values ('D1', 'Stores'), ('D2', 'Sales')",
                "insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO, COMPANYCODE, DEPARTMENTCODE, BRANCHCODE) values ('Y', 'E1', 'Asha', '101', 'C01', 'D1', 'B1'), ('Y', 'E2', 'Ravi', '102', 'C01', 'D2', 'B2')",
                "insert into tblTimeRegister (PAYCODE, DateOFFICE, SHIFTATTENDED, SHIFTSTARTTIME, IN1, OUT2, HOURSWORKED, LATEARRIVAL, OTDURATION, STATUS, PRESENTVALUE, ABSENTVALUE) values " &
                    "('E1', '2025-03-03', 'GEN', '2025-03-03 09:00', '2025-03-03 09:15', '2025-03-03 18:30', 525, 15, 30, 'P', 1, 0), ('E1', '2025-03-04', 'GEN', '2025-03-04 09:00', NULL, NULL, 0, 0, 0, 'A', 0, 1), " &
                    "('E2', '2025-03-03', 'GEN', '2025-03-03 09:00', '2025-03-03 08:55', '2025-03-03 17:30', 485, 0, 0, 'P', 1, 0)",
                "insert into tblTimeRegister (PAYCODE, DateOFFICE, SHIFTATTENDED, STATUS, LEAVECODE, LEAVEAMOUNT, LEAVEVALUE, PRESENTVALUE, ABSENTVALUE) values ('E2', '2025-03-04', 'GEN', 'CL', 'CL', 1, 1, 0, 0)")
    End Sub

    ' Hosts the screen as the main window does (its Load fills the pickers), sets the period and report, and clicks Generate.
    Function Run(screen As Control, fromDate As Date, toDate As Date, report As Integer, Optional setUp As Action(Of Control) = Nothing) As DataTable
        Open(screen)
        Ctl(screen, "DateEditFrom").DateTime = fromDate
        Ctl(screen, "DateEditTo").DateTime = toDate
        Ctl(screen, "ComboBoxEditType").SelectedIndex = report
        setUp?.Invoke(screen)
        Common.tbl = Nothing
        Click(screen, "SimpleButtonGenerate")
        Return Common.tbl
    End Function

    Shared Function Cells(t As DataTable, ParamArray cols() As String) As String()
        Return t.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", cols.Select(Function(c) r(c).ToString))).ToArray
    End Function

    <Fact> Sub DailyAttendanceOfADepartment()
        Dim t = Run(New XtraReportsDaily, #3/3/2025#, #3/4/2025#, 0, Sub(s) Ctl(s, "CheckedComboBoxEditDept").EditValue = "D1")
        Assert.Equal({"E1 03/03/2025 09:15 18:30 08:45 00:15 00:30 P", "E1 04/03/2025   00:00 00:00 00:00 A"}, Cells(t, "PayCode", "Date", "In", "Out", "Hours Worked", "Late Arrival", "Over Time", "Status"))
        Assert.Contains("Grid Daily Attendance Report from 03/03/2025 To 04/03/2025", Messages)
    End Sub

    <Fact> Sub MonthlyPerformanceRegisterTotalsTheDays()
        Dim t = Run(New XtraReportsMonthly, #3/3/2025#, #3/9/2025#, 0)
        Assert.Equal(8, t.Columns.Count)
        Assert.Equal("Mon", t.Rows(0)("03").ToString)
        Assert.StartsWith("PayCode : E1  Card No : 101  Name : Asha  Present : 1  Absent : 1  Leave : 0", t.Rows(1)(" ").ToString)
        Assert.EndsWith("Hrs. Wkd. : 08:45  Over Time : 00:30", t.Rows(1)(" ").ToString)
        Assert.Equal({"In Time", "09:15", ""}, {t.Rows(3)(" ").ToString, t.Rows(3)("03").ToString, t.Rows(3)("04").ToString})
        Assert.Equal(23, t.Rows.Count)
    End Sub

    ' Monthly > Text File (CommonReport's register): a block per employee, each day's values under its column, totals of its days.
    <Fact> Sub MonthlyTextRegisterHasABlockPerEmployee()
        Seed("insert into tblCatagory (CAT, CATAGORYNAME) values ('C', 'Staff')", "insert into tblGrade (GradeCode, GradeName) values ('G', 'One')",
             "update TblEmployee set CAT = 'C', GradeCode = 'G'",
             "update tblTimeRegister set LEAVEVALUE = coalesce(LEAVEVALUE, 0), HOLIDAY_VALUE = 0, WO_VALUE = 0, OTAMOUNT = 0, HOURSWORKED = coalesce(HOURSWORKED, 0), OTDURATION = coalesce(OTDURATION, 0)")
        Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(GetType(Common).Assembly.Location), "Reports")) ' as the build makes it beside the program
        Run(New XtraReportsMonthly, #3/3/2025#, #3/4/2025#, 0, Sub(s) Ctl(s, "CheckEditText").Checked = True)
        Dim lines = File.ReadAllLines(Messages.Last.Replace("Report saved as ", "")).Select(Function(l) l.Trim).ToList
        Assert.Equal({"PayCode : E1 Card No. : 101 Name : Asha  Present 1  Absent 1  Holiday 0", "PayCode : E2 Card No. : 102 Name : Ravi  Present 1  Absent 0  Holiday 0"},
                     lines.Where(Function(l) l.StartsWith("PayCode")))
        Assert.Equal({"In  Time   09:15", "Out Time   18:30", "Late       00:15  00:00", "Hrs. Wkd.  08:45  00:00", "Out Work", "Over Time  00:30  00:00", "Status     P      A", "Shift Att. GEN    GEN"},
                     lines.Skip(lines.FindIndex(Function(l) l.StartsWith("PayCode : E1")) + 2).Take(8))
    End Sub

    ' XtraReportGrid merges every short register's heading over the first ten columns; a week has eight.
    <Fact> Sub ShortRegisterOfAWeekShowsInTheGrid()
        Dim failed As Exception = Nothing
        Dim h As Threading.ThreadExceptionEventHandler = Sub(o, e) failed = e.Exception
        AddHandler Application.ThreadException, h
        Dim t = Run(New XtraReportsMonthly, #3/3/2025#, #3/9/2025#, 0, Sub(s) Ctl(s, "CheckEditShort").Checked = True)
        RemoveHandler Application.ThreadException, h
        Assert.Null(failed)
        Assert.Equal({"", "PayCode", "In Time", "Out Time", "Hrs. Wkd.", "Over Time", "Status"}, t.Rows.Cast(Of DataRow).Take(7).Select(Function(r) r(" ").ToString.Split(":"c)(0).Trim))
        Assert.False(XtraReportsMonthly.RENDALOR)
    End Sub

    <Fact> Sub SanctionedLeaveOfTheMonth()
        Dim t = Run(New XtraLeaveReport, #3/1/2025#, #3/31/2025#, 0)
        Assert.Equal({"E2 Ravi 04/03/2025 CL 1 CL"}, Cells(t, "PayCode", "Employee Name", "Date", "Leave Code", "Leave", "Status"))
    End Sub

    ' Reports > Customised saves the ticked columns (a new layout is a TEXT file); Daily > Customised writes the days by it.
    <Fact> Sub CustomisedLayoutWritesTheTextFile()
        Dim edit = Open(New XtraCustomisedReportEdit)
        Ctl(edit, "CheckStatus").Checked = True : Ctl(edit, "CheckEmpPay").Checked = True
        Click(edit, "SimpleButton1")
        Run(New XtraReportsDaily, #3/4/2025#, #3/4/2025#, 6)
        Dim saved = Messages.Last.Replace("Report saved as ", "")
        Assert.Equal({"STATUS,Paycode", "A,E1", "CL,E2"}, File.ReadAllLines(saved))
    End Sub

    ' The cash adjustment report's source takes the settings a form's designer code assigns to it.
    <Fact> Sub CashAdjustmentSourceTakesTheDesignersSettings()
        Dim c As Object = New CachedCashAdj
        c.IsCacheable = True : c.ShareDBLogonInfo = False : c.CacheTimeOut = TimeSpan.FromMinutes(10)
        Assert.True(c.IsCacheable)
    End Sub

    ' The canteen's monthly Excel workbook is headed with the day and time it was run.
    <Fact> Sub CanteenMonthlyWorkbookShowsTheRunDateAndTime()
        Seed("insert into tblCatagory (CAT, CATAGORYNAME) values ('K', 'Staff')", "update TblEmployee set CAT = 'K'")
        Common.ExecSql("insert into tblcanteen (CARDNO, OFFICEPUNCH, PURPOSE) values ('101', @p0, 'L')", Now.Date.AddHours(13))
        Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(GetType(Common).Assembly.Location), "Reports"))
        Dim uc = Open(New XtraCanteenReport), f = R.NonPublic Or R.Instance
        Ctl(uc, "DateEdit1").DateTime = Now.Date : Ctl(uc, "DateEdit2").DateTime = Now.Date
        GetType(XtraCanteenReport).GetField("g_RepMealtype", f).SetValue(uc, "A")
        uc.Xl_MonthlyConsumption("")
        Dim book = New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(GetType(XtraCanteenReport).GetField("mstrFile_Name", f).GetValue(uc))
        Dim run = DateTime.ParseExact(book.Worksheets(1).Cells(2, 5).Value.ToString.Replace("Run Date & Time :", ""), "dd/MM/yyyy HH:mm", Globalization.CultureInfo.CurrentCulture)
        Assert.InRange(run, Now.AddMinutes(-2), Now)
    End Sub

    ' The performance register's .xlsx and PDF exports stay files their programs open, headed by the period.
    <Fact> Sub PerformanceRegisterExportsKeepTheirFormat()
        Dim uc = Open(New XtraReports)
        Ctl(uc, "DateEdit1").DateTime = #3/3/2025# : Ctl(uc, "DateEdit2").DateTime = #3/4/2025#
        Click(uc, "SimpleButton1")
        For Each b In {"SimpleButton2", "SimpleButton4"} : Ctl(uc, b).Visible = True : Click(uc, b) : Next ' the designer hides both
        Dim sheet = New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(Path.Combine(Work, "Performance Register.xlsx")).Worksheets(1)
        Assert.Equal(("Performance register for 03-03-2025 to 04-03-2025", "Pay Code"), (sheet.Cells(2, 1).Value, sheet.Cells(4, 1).Value))
        Dim pdf = File.ReadAllText(Path.Combine(Work, "Performance Register.pdf"))
        Assert.True(pdf.StartsWith("%PDF") AndAlso pdf.Contains("(Performance register for 03-03-2025 to 04-03-2025) Tj"), pdf)
    End Sub

    <Fact> Sub NoProcessedDaysGiveNoReport()
        Assert.Null(Run(New XtraReportsDaily, #3/10/2025#, #3/10/2025#, 0))
        Assert.Contains("No Data Available For this Report.", Messages)
    End Sub

    ' The e-mail timer's run: each branch's daily report written to Reports\ and mailed to the branch address at the SMTP
    ' server of tblMailSetup (a loopback listener that records the mail); a report named like a file still held open gets its own name.
    <Fact> Sub ReportEmailTimerMailsTheBranchReport()
        Common.ExecSql("insert into tblTimeRegister (PAYCODE, DateOFFICE, IN1, STATUS, PRESENTVALUE) values ('E1', @p0, @p1, 'P', 1), ('E2', @p0, @p1, 'P', 1)", Date.Today, Date.Today.AddHours(9))
        Dim port = FreePort(), smtp As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, port), mail As New Text.StringBuilder ' the timer takes the port as an Int16
        smtp.Start()
        Dim receiver = Threading.Tasks.Task.Run(Sub() Receive(smtp, mail))
        Seed("insert into tblbranch (BRANCHCODE, BRANCHNAME, Email) values ('B1', 'North', 'north@example.com'), ('B2', 'South', 'south@example.com')")
        Common.ExecSql("insert into tblMailSetup (Server, sender, password, IsEnable, Port) values ('127.0.0.1', 'hr@example.com', 'x', 'N', @p0)", port.ToString)
        Common.ExecSql("insert into ReportEmailSetting (BranchCode, ReportType, SentTime) values ('B1,B2', 'Daily Present', @p0)", Now.ToString("HH:mm"))
        Dim failed As Exception = Nothing
        Dim h As Threading.ThreadExceptionEventHandler = Sub(o, e) failed = e.Exception
        AddHandler Application.ThreadException, h
        Dim reports = Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(GetType(Common).Assembly.Location), "Reports")).FullName
        Dim held = Enumerable.Range(0, 10).Select(Function(k) File.Open(Path.Combine(reports, "DailyPresent" & Now.AddSeconds(k).ToString("yyyyMMddHHmmss") & ".xlsx"),
            FileMode.Create, FileAccess.ReadWrite, FileShare.Read)).ToList ' as a sent attachment holds it
        Using main As New XtraMasterTest
            GetType(XtraMasterTest).GetMethod("TimerReportEmail_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {Nothing, EventArgs.Empty})
        End Using
        RemoveHandler Application.ThreadException, h
        For Each f In held : f.Dispose() : File.Delete(f.Name) : Next
        Assert.Null(failed)
        smtp.Stop()
        receiver.Wait(5000)
        Assert.Equal({"E2"}, Cells(Common.tbl, "PayCode"))
        Assert.True(File.Exists(Path.Combine(reports, Common.reportName)))
        Assert.Contains("To: north@example.com", mail.ToString)
        Assert.Contains("To: south@example.com", mail.ToString)
        Assert.Contains("Subject: Daily Present", mail.ToString)
    End Sub

    ' Takes the SMTP sessions until the listener stops and keeps the message text.
    Shared Sub Receive(smtp As Net.Sockets.TcpListener, mail As Text.StringBuilder)
        Do
            Dim c As Net.Sockets.TcpClient
            Try : c = smtp.AcceptTcpClient() : Catch : Exit Do : End Try
            Using n = c.GetStream(), r As New StreamReader(n), w As New StreamWriter(n) With {.AutoFlush = True, .NewLine = vbCrLf}
                w.WriteLine("220 test")
                Dim l = r.ReadLine(), data = False
                Do Until l Is Nothing
                    If data AndAlso l <> "." Then mail.AppendLine(l) Else data = l = "DATA" : w.WriteLine(If(data, "354 go", If(l = "QUIT", "221 bye", "250 ok")))
                    If l = "QUIT" Then Exit Do
                    l = r.ReadLine()
                Loop
            End Using
        Loop
    End Sub

    ' Runs one e-mail timer tick on a new main window with the mail setup given (today's processed days, branch B1 with an
    ' address, SentTime now) and hands back the window's report timer and alerts before the window is disposed.
    Function MailTick(server As String, user As String, port As String) As (Timer As Timer, Alerts As String())
        Common.ExecSql("insert into tblTimeRegister (PAYCODE, DateOFFICE, IN1, STATUS, PRESENTVALUE) values ('E1', @p0, @p1, 'P', 1)", Date.Today, Date.Today.AddHours(9))
        Seed("insert into tblbranch (BRANCHCODE, BRANCHNAME, Email) values ('B1', 'North', 'north@example.com')")
        Common.ExecSql("insert into tblMailSetup (Server, sender, username, password, IsEnable, Port) values (@p0, 'hr@example.com', @p1, 'x', 'N', @p2)", server, user, port)
        Common.ExecSql("insert into ReportEmailSetting (BranchCode, ReportType, SentTime) values ('B1', 'Daily Present', @p0)", Now.ToString("HH:mm"))
        Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(GetType(Common).Assembly.Location), "Reports"))
        Using main As New XtraMasterTest
            Try
                GetType(XtraMasterTest).GetMethod("TimerReportEmail_Tick", R.NonPublic Or R.Instance).Invoke(main, {Nothing, EventArgs.Empty})
            Catch ex As Reflection.TargetInvocationException
            End Try
            Dim alerts = CType(GetType(XtraMasterTest).GetProperty("AlertControl1", R.NonPublic Or R.Instance).GetValue(main), DevExpress.XtraBars.Alerter.AlertControl).AlertFormList.Select(Function(f) f.Text).ToArray
            Return (CType(GetType(XtraMasterTest).GetProperty("TimerReportEmail", R.NonPublic Or R.Instance).GetValue(main), Timer), alerts)
        End Using
    End Function

    ' An empty port in the mail setup fails that day's run; the timer still runs for the next day.
    <Fact> Sub ReportEmailTimerRunsAgainAfterAnEmptyPort()
        Assert.True(MailTick("127.0.0.1", "", "").Timer.Enabled)
    End Sub

    ' No SMTP server listening: the run says that the mail was not sent.
    <Fact> Sub ReportEmailTimerTellsOfAMailNotSent()
        Assert.Equal({"Mail Failed"}, MailTick("127.0.0.1", "", FreePort().ToString).Alerts)
    End Sub

    ' The mail setup's username, not the sender address, is the SMTP login.
    <Fact> Sub ReportEmailTimerLogsInWithTheUsername()
        Dim port = FreePort(), smtp As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, port), login As String = Nothing
        smtp.Start()
        Dim receiver = Threading.Tasks.Task.Run(Sub() login = AuthLogin(smtp))
        MailTick("127.0.0.1", "hr-login", port.ToString)
        smtp.Stop()
        receiver.Wait(5000)
        Assert.Equal("hr-login", login)
    End Sub

    ' One SMTP session that offers AUTH LOGIN and PLAIN; gives back the login name the client sent.
    Shared Function AuthLogin(smtp As Net.Sockets.TcpListener) As String
        Dim c As Net.Sockets.TcpClient
        Try : c = smtp.AcceptTcpClient() : Catch : Return Nothing : End Try
        Dim dec = Function(b As String) Text.Encoding.UTF8.GetString(Convert.FromBase64String(b))
        Using n = c.GetStream(), r As New StreamReader(n), w As New StreamWriter(n) With {.AutoFlush = True, .NewLine = vbCrLf}
            w.WriteLine("220 test")
            Dim l = r.ReadLine(), user As String = Nothing
            Do Until l Is Nothing
                Dim u = l.ToUpperInvariant
                If u.StartsWith("EHLO") Then
                    w.WriteLine("250-test") : w.WriteLine("250 AUTH LOGIN PLAIN")
                ElseIf u.StartsWith("AUTH LOGIN") Then
                    Dim parts = l.Split(" "c)
                    If parts.Length > 2 Then user = dec(parts(2)) Else w.WriteLine("334 VXNlcm5hbWU6") : user = dec(r.ReadLine())
                    w.WriteLine("334 UGFzc3dvcmQ6") : r.ReadLine() : w.WriteLine("235 ok")
                ElseIf u.StartsWith("AUTH PLAIN") Then
                    Dim parts = l.Split(" "c), b = If(parts.Length > 2, parts(2), Nothing)
                    If b Is Nothing Then w.WriteLine("334 ") : b = r.ReadLine()
                    user = dec(b).Split(ChrW(0))(1) : w.WriteLine("235 ok")
                Else
                    w.WriteLine("221 bye")
                    Exit Do
                End If
                l = r.ReadLine()
            Loop
            Return user
        End Using
    End Function
End Class
