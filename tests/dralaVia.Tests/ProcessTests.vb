' Attendance processing and leave against the SQL Server stand-in: the roster, Data Process, leave accrual, application and
' increment, the compliance list, and the errors those screens show.
Public Class ProcessTests
    Inherits Fixture

    Sub New()
        Seed("update tblSetup set PERMISLATEARR = 5, PERMISEARLYDEP = 5, DUPLICATECHECKMIN = 5, WOINCLUDE = 'Y', ISOTOUTMINUSSHIFTENDTIME = 'Y'",
                "insert into tblShiftMaster (SHIFT, STARTTIME, ENDTIME, LUNCHTIME, LUNCHENDTIME, LUNCHDURATION, LUNCHDEDUCTION, SHIFTDURATION) values ('GEN', '1899-12-30 09:00:00', '1899-12-30 18:00:00', '1899-12-30 13:00:00', '1899-12-30 13:30:00', 30, 30, 540)",
                "insert into tblShiftMaster (SHIFT, STARTTIME, ENDTIME, SHIFTDURATION) values ('NGT', '1899-12-30 22:00:00', '1899-12-30 06:00:00', 480)",
                "insert into EmployeeGroup (GroupId, SHIFT, SHIFTTYPE, FIRSTOFFDAY, ISROUNDTHECLOCKWORK, ISOT, OTRATE, PERMISLATEARRIVAL, PERMISEARLYDEPRT, TIME, HALF, ISHALFDAY) values ('G1', 'GEN', 'F', 'SUN', 'N', 'Y', '60', 10, 10, 120, 300, 'Y')",
                "insert into EmployeeGroup (GroupId, SHIFT, SHIFTTYPE, FIRSTOFFDAY, ISROUNDTHECLOCKWORK) values ('G2', 'NGT', 'F', 'SAT', 'Y')",
                "insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, DateOFJOIN, COMPANYCODE, EmployeeGroupId) values ('Y', 'E1', 'Day', '2025-01-01', 'C01', 'G1'), ('Y', 'E2', 'Night', '2025-01-01', 'C01', 'G2')",
                "insert into tblLeaveMaster (LEAVEFIELD, LEAVECODE, LEAVETYPE, ISOFFINCLUDE, ISHOLIDAYINCLUDE, SMAX) values ('L01', 'CL', 'L', 'N', 'N', 3)",
                "insert into tblLeaveMaster (LEAVEFIELD, LEAVECODE, LEAVETYPE, isMonthly, PRESENT, LEAVE, LEAVELIMIT) values ('L02', 'EL', 'L', 'Y', 2, 1, 30)")
        Common.SetEmpGrpId() : Common.LoadGroupStruct()
    End Sub

    Shared Function Day(pay As String, d As Date) As DataRow
        Return Common.FillTable("select * from tblTimeRegister where PAYCODE = @p0 and DateOFFICE = @p1", pay, d).Rows(0)
    End Function

    Shared Function Ledger(col As String) As Double
        Return CDbl(Common.FillTable("select * from tblLeaveLedger where PAYCODE = 'E1' and LYEAR = 2025").Rows(0)(col))
    End Function

    Shared Sub Punch(pay As String, ParamArray times() As String)
        For Each t In times : Common.ExecSql("insert into MachineRawPunch (CARDNO, OFFICEPUNCH, ISMANUAL, PAYCODE) values (@p0, @p1, 'N', @p0)", pay, CDate(t)) : Next
    End Sub

    Shared Sub Dates(screen As Control, d0 As Date, d1 As Date)
        Ctl(screen, "DateEditFrom").DateTime = d0
        Ctl(screen, "DateEditTo").DateTime = d1
    End Sub

    <Fact> Sub RosterForTwoEmployeesOfDifferentShifts()
        Dim c As New Common
        c.DutyRoster("E1", "01/Mar/2025", Common.EmpGrpArr(1).g_Wo_Include)
        c.DutyRoster("E2", "01/Mar/2025", Common.EmpGrpArr(2).g_Wo_Include)
        Assert.Equal(62, CInt(Value("select count(*) from tblTimeRegister")))
        Dim r = Day("E1", #3/3/2025#)
        Assert.Equal(("GEN", #3/3/2025 9:00:00 AM#, "A"), (r("SHIFT").ToString.Trim, CDate(r("SHIFTSTARTTIME")), r("STATUS").ToString.Trim))
        Assert.Equal("WO", Day("E1", #3/2/2025#)("STATUS").ToString.Trim)
        r = Day("E2", #3/3/2025#)
        Assert.Equal(("NGT", #3/4/2025 6:00:00 AM#), (r("SHIFT").ToString.Trim, CDate(r("SHIFTENDTIME"))))
        Assert.Equal(("OFF", "WO"), (Day("E2", #3/1/2025#)("SHIFT").ToString.Trim, Day("E2", #3/1/2025#)("STATUS").ToString.Trim))
    End Sub

    ' A roster sheet: the day takes the new shift and is processed with it; a row with a bad date, or one the time register
    ' can't take, stops the upload.
    <Fact> Sub RosterUploadChangesTheDaysShift()
        Seed("insert into tblEmployeeShiftMaster (PAYCODE, CARDNO, ISROUNDTHECLOCKWORK) values ('E1', 'E1', 'N')")
        Call New Common().DutyRoster("E1", "01/Mar/2025", Common.EmpGrpArr(1).g_Wo_Include)
        Assert.StartsWith(" Paycode: E1" & vbNewLine, Upload(New XtraRosterUpload, "RosterUpload.xls", {"E1", #3/3/2025#, "NGT"}, {"E1", "3rd March", "GEN"}))
        Dim r = Day("E1", #3/3/2025#)
        Assert.Equal(("NGT", "Y", #3/3/2025 10:00:00 PM#), (r("SHIFT").ToString.Trim, r("ManualRoster").ToString, CDate(r("SHIFTSTARTTIME"))))
        Seed("alter table tblTimeRegister drop column ManualRoster")
        Assert.StartsWith(" Paycode: E1" & vbNewLine, Upload(New XtraRosterUpload, "RosterUpload.xls", {"E1", #3/4/2025#, "GEN"}))
    End Sub

    ' A file that is no workbook: the upload shows why and gives the pointer back.
    <Theory, InlineData(GetType(XtraManualPunchUpload)), InlineData(GetType(XtraRosterUpload)), InlineData(GetType(XtraEmployeeUpload))>
    Sub UploadOfAFileThatIsNoWorkbookEndsWithTheDefaultCursor(screen As Type)
        Dim f As Form = Activator.CreateInstance(screen), file = Path.Combine(Work, "punches.xlsx")
        IO.File.WriteAllText(file, "not a workbook")
        f.Show() : Ctl(f, "TextEdit1").Text = file
        Click(f, "SimpleButton1")
        Assert.Equal(Cursors.Default, f.Cursor)
    End Sub

    <Fact> Sub DataProcessFillsPresentLateHalfDayAndAbsentDays()
        Punch("E1", "2025-03-03 08:55", "2025-03-03 18:30", "2025-03-04 09:40", "2025-03-04 18:00", "2025-03-05 09:00", "2025-03-05 13:00")
        Punch("E2", "2025-03-03 21:55", "2025-03-04 06:05")
        Dim dp = Open(New XtraDataProcess)
        Dates(dp, #3/3/2025#, #3/6/2025#)
        Click(dp, "SimpleButtonProcess")
        Dim p = Day("E1", #3/3/2025#), late = Day("E1", #3/4/2025#), half = Day("E1", #3/5/2025#), absent = Day("E1", #3/6/2025#)
        Assert.Equal(("P", 545, 30, 30.0, 1.0), (p("STATUS").ToString.Trim, CInt(p("HOURSWORKED")), CInt(p("OTDURATION")), CDbl(p("OTAMOUNT")), CDbl(p("PRESENTVALUE"))))
        Assert.Equal(("P", 40), (late("STATUS").ToString.Trim, CInt(late("LATEARRIVAL"))))
        Assert.Equal(("HLF", 0.5, 0.5), (half("STATUS").ToString.Trim, CDbl(half("PRESENTVALUE")), CDbl(half("ABSENTVALUE"))))
        Assert.Equal(("A", 1.0), (absent("STATUS").ToString.Trim, CDbl(absent("ABSENTVALUE"))))
        Assert.Equal(("P", #3/4/2025 6:05:00 AM#), (Day("E2", #3/3/2025#)("STATUS").ToString.Trim, CDate(Day("E2", #3/3/2025#)("OUT2"))))
        Assert.Equal(8, Ctl(dp, "GridControl1").DataSource.Rows.Count)
    End Sub

    ' The main window's data-process timer, for a user with the AutoProcess right: the employees of tblEmployeeShiftMaster, to today.
    <Fact> Sub AutoProcessTimerProcessesTodaysPunches()
        Seed("insert into tblEmployeeShiftMaster (PAYCODE, CARDNO, ISROUNDTHECLOCKWORK) values ('E1', 'E1', 'N')")
        Punch("E1", Date.Today.ToString("yyyy-MM-dd 09:00"), Date.Today.ToString("yyyy-MM-dd 18:00"))
        Dim ap = Common.AutoProcess, dd = Common.AutoDwnDur, f = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Common.AutoProcess = "Y" : Common.AutoDwnDur = "0"
        Try
            Using main As New XtraMasterTest
                GetType(XtraMasterTest).GetMethod("TimerDataProcess_Tick", f).Invoke(main, {Nothing, EventArgs.Empty})
                CType(GetType(XtraMasterTest).GetField("components", f).GetValue(main), IDisposable).Dispose()
            End Using
        Finally
            Common.AutoProcess = ap : Common.AutoDwnDur = dd
        End Try
        Assert.Equal(510, CInt(Day("E1", Date.Today)("HOURSWORKED")))
    End Sub

    <Fact> Sub DataProcessRefusesABadDateRange()
        Dim dp = Open(New XtraDataProcess)
        Dates(dp, #3/6/2025#, #3/3/2025#)
        Click(dp, "SimpleButtonProcess")
        Assert.Contains("From Date cannot be greater than To Date", Messages)
        Assert.Equal(0, CInt(Value("select count(*) from tblTimeRegister")))
    End Sub

    ' Leave Master's edit dialog: a new leave takes the next field, an edit keeps it.
    <Fact> Sub LeaveMasterAddsAndEditsALeave()
        For Each x In {("", "SL"), ("L03", "SX")}
            XtraLeaveMaster.LEAVEFIELD = x.Item1
            Using f As New XtraLeaveMasterEdit
                f.Show() : Ctl(f, "TextEdit2").Text = x.Item2 : Click(f, "SimpleButton1")
            End Using
        Next
        Assert.Equal({"L01 CL", "L02 EL", "L03 SX"}, Rows("select LEAVEFIELD, LEAVECODE from tblLeaveMaster order by LEAVEFIELD"))
    End Sub

    ' Credit in Leave Accrual's grid, apply in Leave Application: the day turns from absent to leave and the ledger counts it taken;
    ' more than the balance is refused; deleting the application gives the day and the balance back.
    <Fact> Sub LeaveApplicationChangesTheDayAndTheLedger()
        Dim acc = Open(New XtraLeaveAccrual)
        Ctl(acc, "TextEditYear").Text = "2025"
        Click(acc, "SimpleButtonShow")
        Ctl(acc, "GridControl1").MainView.SetRowCellValue(0, "L01_ADD", 2.0)
        Dim la = Open(New XtraLeaveApplication)
        Ctl(la, "LookUpEditEmp").EditValue = "E1"
        Ctl(la, "LookUpEditLeave").EditValue = "CL"
        Dates(la, #3/6/2025#, #3/6/2025#)
        Click(la, "SimpleButtonApply")
        Dim r = Day("E1", #3/6/2025#)
        Assert.Equal(("CL", 1.0, 0.0), (r("STATUS").ToString.Trim, CDbl(r("LEAVEVALUE")), CDbl(r("ABSENTVALUE"))))
        Assert.Equal(1.0, Ledger("L01"))
        Dates(la, #3/3/2025#, #3/5/2025#)
        Click(la, "SimpleButtonApply")
        Assert.Contains("Insufficient leave balance: 1", Messages)
        Click(la, "SimpleButtonDelete")
        Assert.Equal(("A", 0.0), (Day("E1", #3/6/2025#)("STATUS").ToString.Trim, Ledger("L01")))
    End Sub

    ' A leave sheet: the row is applied as Leave Application applies it (the day, the ledger); an unknown leave code stops the upload.
    <Fact> Sub LeaveUploadAppliesTheSheetsLeave()
        Seed("insert into tblLeaveLedger (PAYCODE, LYEAR, L01_ADD, L01) values ('E1', 2025, 2, 0)")
        Assert.Equal("Leave Code Not Found:  XX", Upload(New XtraLeaveUpload, "LeaveUpload.xls", {"E1", #3/6/2025#, #3/6/2025#, "CL", "Casual"}, {"E1", #3/7/2025#, #3/7/2025#, "XX", "?"}).Trim)
        Dim r = Day("E1", #3/6/2025#)
        Assert.Equal(("CL", 1.0, 1.0), (r("STATUS").ToString.Trim, CDbl(r("LEAVEVALUE")), Ledger("L01")))
    End Sub

    ' EL: one day for every two present days, month by month.
    <Fact> Sub LeaveIncrementCreditsMonthlyLeaveByAttendance()
        Punch("E1", "2025-01-06 09:00", "2025-01-06 18:00", "2025-01-07 09:00", "2025-01-07 18:00", "2025-02-03 09:00", "2025-02-03 18:00")
        Dim c As New Common
        c.Process_AllnonRTC(#1/1/2025#, #2/28/2025#, "E1", "E1", 1)
        Using inc As New XtraLeaveIncrement
            inc.Show()
            Ctl(inc, "DateEditMonth").DateTime = #2/1/2025#
            Click(inc, "SimpleButtonIncrement")
        End Using
        Assert.Equal(1.0, Ledger("L02_ADD"))
    End Sub

    ' SL: a day a month, for a November joiner from November only.
    <Fact> Sub LeaveIncrementCreditsFromTheMonthOfJoining()
        Seed("update TblEmployee set DateOFJOIN = '2025-11-01' where PAYCODE = 'E1'",
             "insert into tblLeaveMaster (LEAVEFIELD, LEAVECODE, LEAVETYPE, isMonthly, PRESENT, LEAVE) values ('L03', 'SL', 'L', 'Y', 0, 1)")
        Using inc As New XtraLeaveIncrement
            inc.Show()
            Ctl(inc, "DateEditMonth").DateTime = #12/1/2025#
            Click(inc, "SimpleButtonIncrement")
        End Using
        Assert.Equal(2.0, Ledger("L03_ADD"))
    End Sub

    <Fact> Sub ComplianceListsOvertimeOverTheLimit()
        Common.ExecSql("insert into OTSETUP (otperDay, otperWeek, otMonthly) values (2, 10, 40)")
        Common.ExecSql("insert into tblTimeRegister (PAYCODE, DateOFFICE, OTDURATION) values ('E1', @p0, 150), ('E2', @p0, 60)", Date.Today)
        Using f As New XtraCompliance
            f.Show()
            Dim dt As DataTable = Ctl(f, "GridControl1").DataSource
            Assert.Equal({"E1"}, dt.Rows.Cast(Of DataRow).Select(Function(x) x("PAYCODE").ToString))
        End Using
    End Sub

    ' A user with the leave application right only: Leave opens on the application screen.
    <Fact> Sub LeaveOpensTheApplicationForAUserWithOnlyThatRight()
        Common.LeaveMaster = "N" : Common.LeaveAccural = "N" : Common.LeaveApplication = "Y"
        Dim s = Open(New XtraLeaveMgmt)
        Assert.IsType(Of XtraLeaveApplication)(CType(Ctl(s, "NavigationPage3"), Control).Controls.Cast(Of Control).Single())
    End Sub
End Class
