Partial Public Class Common
    ' Attendance processing: tblTimeRegister rows per employee and day from the group (EmployeeGroup), the shift (tblShiftMaster),
    ' the policy (newest tblSetUp row), holidays, leave and the punches in MachineRawPunch (ISMANUAL = 'Y' for manual ones).
    ' Durations are minutes, as tblShiftMaster and the reports hold them (XtraShift, XtraReports).
    Private prSetupRow As DataRow
    Private ReadOnly prShifts As New Dictionary(Of String, DataRow)(StringComparer.OrdinalIgnoreCase)

    Private Structure PrPlan
        Public Shift As String, Wo As Double, Hld As Boolean, OtFactor As Double
    End Structure

    ' Writes the roster from fromDate to the end of that month for the days the employee has no row yet.
    Public Sub DutyRoster(ByVal paycode As String, ByVal fromDate As String, ByVal woInclude As String)
        PrReset()
        Dim emp As DataTable = FillTable("select * from TblEmployee where PAYCODE = @p0", paycode)
        If emp.Rows.Count = 0 Then Exit Sub
        Dim grp As DataRow = PrGroup(-1, emp.Rows(0))
        Dim d As Date = Convert.ToDateTime(fromDate).Date, last As Date = New Date(d.Year, d.Month, 1).AddMonths(1)
        Do While d < last
            If FillTable("select PAYCODE from tblTimeRegister where PAYCODE = @p0 and DateOFFICE = @p1", paycode, d).Rows.Count = 0 Then
                PrDay(emp.Rows(0), grp, d, Col(grp, "ISROUNDTHECLOCKWORK") = "Y", False, woInclude)
            End If
            d = d.AddDays(1)
        Loop
    End Sub

    Public Sub Process_AllRTC(ByVal fromDate As Date, ByVal toDate As Date, ByVal paycodeFrom As String, ByVal paycodeTo As String, ByVal groupId As Integer)
        PrRange(fromDate, toDate, paycodeFrom, paycodeTo, groupId, True, False)
    End Sub

    Public Sub Process_AllnonRTC(ByVal fromDate As Date, ByVal toDate As Date, ByVal paycodeFrom As String, ByVal paycodeTo As String, ByVal groupId As Integer)
        PrRange(fromDate, toDate, paycodeFrom, paycodeTo, groupId, False, False)
    End Sub

    ' Multi-shift groups (SHIFTTYPE "M"): each day again, then on the shift the first punch shows (PrMulti).
    Public Sub Process_AllnonRTCMulti(ByVal fromDate As Date, ByVal toDate As Date, ByVal paycodeFrom As String, ByVal paycodeTo As String, ByVal groupId As Integer)
        PrRange(fromDate, toDate, paycodeFrom, paycodeTo, groupId, False, PrcessMode = "M", True)
    End Sub

    ' Machine In/Out mode (tblSetUp.PrcessMode "M"): IN1/IN2 are 'I' punches and OUT1/OUT2 'O' punches (MachineRawPunch.INOUT).
    Public Sub Process_AllnonRTCINOUT(ByVal fromDate As Date, ByVal toDate As Date, ByVal paycodeFrom As String, ByVal paycodeTo As String, ByVal groupId As Integer, ByVal isRoundTheClock As String)
        PrRange(fromDate, toDate, paycodeFrom, paycodeTo, groupId, isRoundTheClock = "Y", True)
    End Sub

    ' Deletes punches that repeat within tblSetUp.DUPLICATECHECKMIN minutes of the last kept one, and exact copies.
    Public Sub Remove_Duplicate_Punches(ByVal punchDate As Date, ByVal paycode As String, ByVal groupId As Integer)
        PrReset()
        Dim dup As Double = Val(Col(PrSetup, "DUPLICATECHECKMIN"))
        Dim dt As DataTable = FillTable("select * from MachineRawPunch where PAYCODE = @p0 and OFFICEPUNCH >= @p1 and OFFICEPUNCH < @p2 order by OFFICEPUNCH",
            paycode, punchDate.Date.AddDays(-1), If(punchDate > Now, punchDate, Now).Date.AddDays(2))
        Dim kept As Date? = Nothing, i As Integer = 0
        Do While i < dt.Rows.Count
            Dim t As Date = CDate(dt.Rows(i)("OFFICEPUNCH")), n As Integer = 1
            Do While i + n < dt.Rows.Count AndAlso CDate(dt.Rows(i + n)("OFFICEPUNCH")) = t : n += 1 : Loop
            Dim drop As Boolean = kept.HasValue AndAlso (t - kept.Value).TotalMinutes <= dup
            If drop OrElse n > 1 Then
                ExecSql("delete from MachineRawPunch where PAYCODE = @p0 and OFFICEPUNCH = @p1", paycode, t)
                If Not drop Then
                    Dim cols As New List(Of String), names As New List(Of String)
                    For Each c As DataColumn In dt.Columns : names.Add("@p" & cols.Count) : cols.Add("[" & c.ColumnName & "]") : Next
                    ExecSql("insert into MachineRawPunch (" & String.Join(", ", cols) & ") values (" & String.Join(", ", names) & ")", dt.Rows(i).ItemArray)
                End If
            End If
            If Not drop Then kept = t
            i += n
        Loop
    End Sub

    ' Previous day's absentees, once tblSMS.AbsentSMSTime has passed today.
    Public Sub SendAbsentSMS()
        Dim sms As DataTable = FillTable("select * from tblSMS")
        If sms.Rows.Count = 0 Then Exit Sub
        If Col(sms.Rows(0), "AbsentSMSTime") <> "" AndAlso Now.TimeOfDay < CDate(sms.Rows(0)("AbsentSMSTime")).TimeOfDay Then Exit Sub
        PrAbsentSMS(sms.Rows(0), Now.Date.AddDays(-1), Now)
    End Sub

    ' Today's absentees, once their shift started more than tblSMS.AbsentSMSAfter minutes ago.
    Public Sub SendAbsentMS_CurrentDt()
        Dim sms As DataTable = FillTable("select * from tblSMS")
        If sms.Rows.Count = 0 Then Exit Sub
        PrAbsentSMS(sms.Rows(0), Now.Date, Now.AddMinutes(-Val(Col(sms.Rows(0), "AbsentSMSAfter"))))
    End Sub

    ' One employee over a date range, by the member the callers choose (XtraHolidayEntry): In/Out mode,
    ' round the clock from the day before, else the day and then the multi-shift pass.
    Friend Sub ProcessEmployee(ByVal pay As String, ByVal fromDate As Date, ByVal toDate As Date)
        Dim g As DataTable = FillTable("select EmployeeGroup.Id, EmployeeGroup.SHIFTTYPE, EmployeeGroup.ISROUNDTHECLOCKWORK from TblEmployee, EmployeeGroup where TblEmployee.PAYCODE = @p0 and TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId", pay)
        If g.Rows.Count = 0 Then Exit Sub
        Dim id As Integer = CInt(Val(Col(g.Rows(0), "Id"))), rtc As String = Col(g.Rows(0), "ISROUNDTHECLOCKWORK")
        If PrcessMode = "M" Then
            Process_AllnonRTCINOUT(If(rtc = "Y", fromDate.AddDays(-1), fromDate), toDate, pay, pay, id, rtc)
        ElseIf rtc = "Y" Then
            Process_AllRTC(fromDate.AddDays(-1), toDate, pay, pay, id)
        Else
            Process_AllnonRTC(fromDate, toDate, pay, pay, id)
            If Col(g.Rows(0), "SHIFTTYPE") = "M" Then Process_AllnonRTCMulti(fromDate, toDate, pay, pay, id)
        End If
    End Sub

    ' Leave ledger (tblLeaveLedger, one row per PAYCODE and LYEAR): for the leave in column Lnn (tblLeaveMaster.LEAVEFIELD),
    ' Lnn_ADD is credited, Lnn taken, Lnn_CASH encashed.
    Friend Shared Function LeaveLedger(ByVal pay As String, ByVal year As Integer) As DataRow
        Dim dt As DataTable = FillTable("select * from tblLeaveLedger where PAYCODE = @p0 and LYEAR = @p1", pay, year)
        If dt.Rows.Count > 0 Then Return dt.Rows(0)
        ExecSql("insert into tblLeaveLedger (PAYCODE, LYEAR) values (@p0, @p1)", pay, year)
        Return FillTable("select * from tblLeaveLedger where PAYCODE = @p0 and LYEAR = @p1", pay, year).Rows(0)
    End Function

    Friend Shared Function LeaveBalance(ByVal ledger As DataRow, ByVal field As String) As Double
        Return Val(Col(ledger, field & "_ADD")) - Val(Col(ledger, field)) - Val(Col(ledger, field & "_CASH"))
    End Function

    Friend Shared Function LeaveField(ByVal field As String) As Boolean
        Return Text.RegularExpressions.Regex.IsMatch(field, "^L(0[1-9]|1[0-9]|20)$")
    End Function

    ' Credits the year's accrued leave up to upTo (Leave Master: "Is Accrual", "Monthly Leave Accrual", Present/Leave, Max Accrual
    ' Limit, Carried/Fixed): LEAVE days for every PRESENT days present (LEAVE a month when PRESENT is 0), counted over the year, or
    ' month by month for monthly leaves, from the month of joining in the year of joining; a carried leave adds last year's balance;
    ' at most LEAVELIMIT.
    Friend Shared Sub AccrueLeave(ByVal pay As String, ByVal year As Integer, ByVal upTo As Date, ByVal monthly As Boolean)
        LeaveLedger(pay, year)
        Dim prev As DataTable = FillTable("select * from tblLeaveLedger where PAYCODE = @p0 and LYEAR = @p1", pay, year - 1)
        Dim join As Object = FillTable("select DateOFJOIN from TblEmployee where PAYCODE = @p0", pay).Rows(0)(0)
        For Each lm As DataRow In FillTable("select * from tblLeaveMaster").Rows
            Dim f As String = Col(lm, "LEAVEFIELD"), per As Double = Val(Col(lm, "PRESENT")), days As Double = Val(Col(lm, "LEAVE"))
            If Not LeaveField(f) OrElse If(monthly, Col(lm, "isMonthly") <> "Y", Col(lm, "ISLEAVEACCRUAL") <> "Y" OrElse Col(lm, "isMonthly") = "Y") Then Continue For
            Dim total As Double = If(Col(lm, "FIXED") = "N" AndAlso prev.Rows.Count > 0, Math.Max(0, LeaveBalance(prev.Rows(0), f)), 0)
            Dim m As New Date(year, 1, 1), last As Date = If(upTo.Year > year, New Date(year, 12, 31), upTo.Date)
            If IsDate(join) AndAlso CDate(join) > m Then m = New Date(CDate(join).Year, CDate(join).Month, 1)
            Do While m <= last
                Dim e As Date = If(monthly, m.AddMonths(1), last.AddDays(1))
                Dim pres As Double = Val(FillTable("select sum(PRESENTVALUE) from tblTimeRegister where PAYCODE = @p0 and DateOFFICE >= @p1 and DateOFFICE < @p2", pay, m, If(e > last, last.AddDays(1), e)).Rows(0)(0).ToString)
                total += If(per > 0, Int(pres / per) * days, days)
                m = e
            Loop
            If Val(Col(lm, "LEAVELIMIT")) > 0 Then total = Math.Min(total, Val(Col(lm, "LEAVELIMIT")))
            ExecSql("update tblLeaveLedger set " & f & "_ADD = @p0 where PAYCODE = @p1 and LYEAR = @p2", total, pay, year)
        Next
    End Sub

    ' The third-party databases these import from (TW Cloud, ZK WDMS, iDMS, BioSecurity, ZKAccess, TW Access) are not described by this program.
    Public Sub Convertdat_Cloud()
    End Sub

    Public Sub Convertdat_WDMS()
    End Sub

    Public Sub Convertdat_iDMS()
    End Sub

    Public Sub Convertdat_BioSecurity()
    End Sub

    Public Sub Convertdat_ZKAccess()
    End Sub

    Public Sub Convertdat_TWAccess()
    End Sub

    Private Sub PrReset()
        prSetupRow = Nothing : prShifts.Clear()
    End Sub

    Private Sub PrRange(ByVal fromDate As Date, ByVal toDate As Date, ByVal paycodeFrom As String, ByVal paycodeTo As String, ByVal groupId As Integer, ByVal rtc As Boolean, ByVal inOut As Boolean, Optional ByVal multi As Boolean = False)
        PrReset()
        For Each emp As DataRow In FillTable("select * from TblEmployee where PAYCODE >= @p0 and PAYCODE <= @p1", paycodeFrom, paycodeTo).Rows
            Dim grp As DataRow = PrGroup(groupId, emp)
            Dim first As Date = If(IsDate(emp("DateOFJOIN")), CDate(emp("DateOFJOIN")).Date, Date.MinValue)
            Dim last As Date = If(IsDate(emp("Leavingdate")) AndAlso CDate(emp("Leavingdate")).Year > 1900, CDate(emp("Leavingdate")).Date, Date.MaxValue)
            Dim d As Date = fromDate.Date
            Do While d <= toDate.Date
                If d >= first AndAlso d <= last Then
                    PrDay(emp, grp, d, rtc, inOut, PrWo(groupId))
                    If multi Then PrMulti(emp, grp, d, inOut, PrWo(groupId))
                End If
                d = d.AddDays(1)
            Loop
            PrWeekOffRules(Col(emp, "PAYCODE"), fromDate.Date, toDate.Date)
        Next
    End Sub

    ' Multi-shift groups: the day again on the authorised shift (AUTH_SHIFTS) whose start is nearest the first punch, within
    ' ShiftEarly/ShiftLate of it (else tblSetUp.AUTOSHIFT_LOW/AUTOSHIFT_UP) when those are set.
    Private Sub PrMulti(ByVal emp As DataRow, ByVal grp As DataRow, ByVal d As Date, ByVal inOut As Boolean, ByVal wo As String)
        Dim r As DataRow = FillTable("select * from tblTimeRegister where PAYCODE = @p0 and DateOFFICE = @p1", Col(emp, "PAYCODE"), d).Rows(0)
        If Col(r, "IN1") = "" OrElse Col(r, "ManualRoster") = "Y" OrElse Col(r, "STATUS") = "WO" OrElse Col(r, "STATUS") = "HLD" Then Exit Sub
        Dim best As String = "", gap As Double = Double.MaxValue
        For Each c As String In PrCodes(Col(grp, "AUTH_SHIFTS"))
            Dim sh As DataRow = PrShift(c), st As Date? = PrAt(d, sh, "STARTTIME")
            If Not st.HasValue Then Continue For
            Dim g As Double = (CDate(r("IN1")) - st.Value).TotalMinutes
            Dim lo As Double = If(Val(Col(sh, "ShiftEarly")) > 0, Val(Col(sh, "ShiftEarly")), Val(Col(PrSetup, "AUTOSHIFT_LOW")))
            Dim hi As Double = If(Val(Col(sh, "ShiftLate")) > 0, Val(Col(sh, "ShiftLate")), Val(Col(PrSetup, "AUTOSHIFT_UP")))
            If (lo > 0 OrElse hi > 0) AndAlso (g < -lo OrElse g > hi) Then Continue For
            If Math.Abs(g) < gap Then best = c : gap = Math.Abs(g)
        Next
        If best <> "" AndAlso Not best.Equals(Col(r, "SHIFTATTENDED"), StringComparison.OrdinalIgnoreCase) Then PrDay(emp, grp, d, False, inOut, wo, best)
    End Sub

    ' One day: roster row (created when missing), punches, hours, late/early, OT, status and values.
    Private Sub PrDay(ByVal emp As DataRow, ByVal grp As DataRow, ByVal d As Date, ByVal rtc As Boolean, ByVal inOut As Boolean, ByVal wo As String, Optional ByVal att As String = "")
        Dim pay As String = Col(emp, "PAYCODE"), s As DataRow = PrSetup()
        Dim tr As DataTable = FillTable("select * from tblTimeRegister where PAYCODE = @p0 and DateOFFICE = @p1", pay, d)
        If tr.Rows.Count = 0 Then
            ExecSql("insert into tblTimeRegister (PAYCODE, DateOFFICE) values (@p0, @p1)", pay, d)
            tr = FillTable("select * from tblTimeRegister where PAYCODE = @p0 and DateOFFICE = @p1", pay, d)
        End If
        Dim row As DataRow = tr.Rows(0), p As PrPlan = PrDayPlan(emp, grp, d, wo)
        If Col(row, "ManualRoster") = "Y" Then p.Shift = Col(row, "SHIFT") : p.Wo = If(p.Shift = "OFF", 1, 0) : p.Hld = p.Hld AndAlso p.Wo < 1
        If att = "" Then att = p.Shift
        Dim sh As DataRow = PrShift(att)
        Dim st As Date? = PrAt(d, sh, "STARTTIME"), en As Date? = PrAt(d, sh, "ENDTIME"), ls As Date? = PrAt(d, sh, "LUNCHTIME"), le As Date? = PrAt(d, sh, "LUNCHENDTIME")
        Dim night As Boolean = st.HasValue AndAlso en.HasValue AndAlso en.Value <= st.Value
        If night Then en = en.Value.AddDays(1)
        If ls.HasValue AndAlso ls.Value = d Then ls = Nothing
        If le.HasValue AndAlso le.Value = d Then le = Nothing
        If ls.HasValue AndAlso st.HasValue AndAlso ls.Value < st.Value Then ls = ls.Value.AddDays(1)
        If le.HasValue AndAlso ls.HasValue AndAlso le.Value < ls.Value Then le = le.Value.AddDays(1)

        ' Punch window: the calendar day; for round-the-clock work or a shift past midnight, 24 hours from the shift start less
        ' ShiftEarly (or half the time off shift), from after the previous day's OUT2. In/Out mode for round-the-clock work takes 'O'
        ' punches up to tblSetUp.S_OUT next day.
        Dim ws As Date = d, we As Date = d.AddDays(1), anchor As DataRow = If(sh, PrShift(Col(grp, "SHIFT")))
        Dim a0 As Date? = PrAt(d, anchor, "STARTTIME"), a1 As Date? = PrAt(d, anchor, "ENDTIME")
        If a0.HasValue AndAlso a1.HasValue AndAlso (rtc OrElse a1.Value <= a0.Value) Then
            Dim dur As Double = Val(Col(anchor, "SHIFTDURATION"))
            If dur <= 0 Then dur = ((a1.Value - a0.Value).TotalMinutes + 1440) Mod 1440
            ws = a0.Value.AddMinutes(-If(Val(Col(anchor, "ShiftEarly")) > 0, Val(Col(anchor, "ShiftEarly")), (1440 - dur) / 2)) : we = ws.AddDays(1)
        End If
        Dim prev As DataTable = FillTable("select OUT2 from tblTimeRegister where PAYCODE = @p0 and DateOFFICE = @p1", pay, d.AddDays(-1))
        If prev.Rows.Count > 0 AndAlso Col(prev.Rows(0), "OUT2") <> "" AndAlso CDate(prev.Rows(0)("OUT2")) >= ws Then ws = CDate(prev.Rows(0)("OUT2")).AddSeconds(1)
        Dim weO As Date = we, so As Date? = PrAt(d.AddDays(1), s, "S_OUT")
        If inOut AndAlso rtc AndAlso so.HasValue AndAlso so.Value > we Then weO = so.Value
        Dim pl As New List(Of DataRow), dup As Double = Val(Col(s, "DUPLICATECHECKMIN"))
        For Each r As DataRow In FillTable("select OFFICEPUNCH, ISMANUAL, INOUT from MachineRawPunch where PAYCODE = @p0 and OFFICEPUNCH >= @p1 and OFFICEPUNCH < @p2 order by OFFICEPUNCH", pay, ws, weO).Rows
            If CDate(r("OFFICEPUNCH")) >= we AndAlso Col(r, "INOUT") <> "O" Then Continue For
            If pl.Count > 0 AndAlso (CDate(r("OFFICEPUNCH")) - CDate(pl(pl.Count - 1)("OFFICEPUNCH"))).TotalMinutes <= dup Then Continue For
            pl.Add(r)
        Next

        ' IN1, OUT1, IN2, OUT2: first, second, third and last punch (first and last only when EmployeeGroup.TWO = 'Y',
        ' or on a night shift unless tblSetUp.NightShiftFourPunch = 'Y'); in In/Out mode by the punch direction.
        Dim io(3) As DataRow, n As Integer = pl.Count
        If inOut AndAlso pl.Exists(Function(r) Col(r, "INOUT") = "I" OrElse Col(r, "INOUT") = "O") Then
            Dim i1 As Integer = pl.FindIndex(Function(r) Col(r, "INOUT") = "I"), o2 As Integer = pl.FindLastIndex(Function(r) Col(r, "INOUT") = "O")
            If i1 >= 0 Then io(0) = pl(i1)
            If o2 > i1 Then io(3) = pl(o2)
            If i1 >= 0 AndAlso o2 > i1 Then
                Dim o1 As Integer = pl.FindIndex(i1, Function(r) Col(r, "INOUT") = "O"), i2 As Integer = pl.FindIndex(o1, Function(r) Col(r, "INOUT") = "I")
                If i2 > o1 AndAlso o2 > i2 Then io(1) = pl(o1) : io(2) = pl(i2)
            End If
        Else
            Dim two As Boolean = Col(grp, "TWO") = "Y" OrElse (night AndAlso Col(s, "NightShiftFourPunch") <> "Y")
            If n >= 1 Then io(0) = pl(0)
            If n = 2 OrElse (n > 2 AndAlso two) OrElse n >= 4 Then io(3) = pl(n - 1)
            If n >= 3 AndAlso Not two Then io(1) = pl(1) : io(2) = pl(2)
        End If
        Dim tm(3) As Date?
        For k As Integer = 0 To 3
            If io(k) IsNot Nothing Then tm(k) = CDate(io(k)("OFFICEPUNCH"))
        Next
        Dim complete As Boolean = tm(0).HasValue AndAlso tm(3).HasValue

        ' Hours worked: last out less first in, less the lunch punched (OUT1 to IN2) or else LUNCHDEDUCTION when the span covers lunch.
        Dim hw, lunch, late, earlyDep, earlyArr, os, lunchEarly, lunchLate, excLunch, ot As Double
        If complete Then
            If tm(1).HasValue Then
                lunch = (tm(2).Value - tm(1).Value).TotalMinutes
            ElseIf ls.HasValue AndAlso ls.Value > tm(0).Value AndAlso ls.Value < tm(3).Value Then
                lunch = Val(Col(sh, "LUNCHDEDUCTION"))
            End If
            hw = (tm(3).Value - tm(0).Value).TotalMinutes - lunch
        ElseIf tm(0).HasValue AndAlso tm(1).HasValue Then
            hw = (tm(1).Value - tm(0).Value).TotalMinutes
        End If
        If Val(Col(grp, "MAXDAYMIN")) > 0 Then hw = Math.Min(hw, Val(Col(grp, "MAXDAYMIN")))
        Dim working As Boolean = p.Wo < 1 AndAlso Not p.Hld
        If working AndAlso st.HasValue AndAlso tm(0).HasValue Then
            Dim m As Double = (tm(0).Value - st.Value).TotalMinutes
            If m > PrRule(grp, "PERMISLATEARRIVAL", "PERMISLATEARR") Then late = m
            earlyArr = Math.Max(0, -m)
        End If
        If working AndAlso en.HasValue AndAlso tm(3).HasValue Then
            Dim m As Double = (en.Value - tm(3).Value).TotalMinutes
            If m > PrRule(grp, "PERMISEARLYDEPRT", "PERMISEARLYDEP") Then earlyDep = m
            If Col(grp, "ISOS") = "Y" Then os = Math.Max(0, -m)
        End If
        If tm(1).HasValue AndAlso tm(2).HasValue Then
            If ls.HasValue Then lunchEarly = Math.Max(0, (ls.Value - tm(1).Value).TotalMinutes)
            If le.HasValue Then lunchLate = Math.Max(0, (tm(2).Value - le.Value).TotalMinutes)
            excLunch = Math.Max(0, lunch - Val(Col(sh, "LUNCHDURATION")))
        End If

        ' Status: no punch A; one-sided MIS (P with INONLY, A with tblSetUp.MIS); below TIME A; up to HALF HLF (ISHALFDAY);
        ' up to SHORT SRT (ISSHORT); else P, and HLF past CHECKLATE late or CHECKEARLY early (tblSetUp, XtraTimeOfficePolicyNew).
        Dim stat As String = "A", pv As Double = 0, av As Double = 1, lv, hv, wv As Double
        If n > 0 AndAlso Not complete Then
            If Col(grp, "INONLY") = "Y" Then
                stat = "P" : pv = 1 : av = 0
            ElseIf Col(s, "MIS") <> "Y" Then
                stat = "MIS" : pv = 1 : av = 0
            End If
        ElseIf complete Then
            If PrRule(grp, "TIME", "TIME") > 0 AndAlso hw < PrRule(grp, "TIME", "TIME") Then
            ElseIf PrFlag(grp, "ISHALFDAY") AndAlso hw <= PrRule(grp, "HALF", "HALF") Then
                stat = "HLF" : pv = 0.5 : av = 0.5
            Else
                stat = If(PrFlag(grp, "ISSHORT") AndAlso hw <= PrRule(grp, "SHORT", "SHORT"), "SRT", "P") : pv = 1 : av = 0
                If (Val(Col(s, "CHECKLATE")) > 0 AndAlso late > Val(Col(s, "CHECKLATE"))) OrElse (Val(Col(s, "CHECKEARLY")) > 0 AndAlso earlyDep > Val(Col(s, "CHECKEARLY"))) Then stat = "HLF" : pv = 0.5 : av = 0.5
            End If
        End If
        If Not working Then
            If n > 0 AndAlso Col(s, If(p.Hld, "ISPRESENTONHLDPRESENT", "ISPRESENTONWOPRESENT")) = "Y" Then
                stat = If(p.Hld, "POH", "POW") : pv = 1 : av = 0
            Else
                stat = If(p.Hld, "HLD", "WO") : pv = 0 : av = 0 : hv = If(p.Hld, 1, 0) : wv = If(p.Hld, 0, 1)
            End If
        ElseIf p.Wo > 0 Then
            wv = p.Wo : pv *= 1 - p.Wo : av *= 1 - p.Wo
        End If

        ' Leave on the row (LEAVECODE, LEAVEAMOUNT 1 or 0.5): its tblLeaveMaster.LEAVETYPE L/A/P counts it as leave, absent or
        ' present; on a week off or holiday only with ISOFFINCLUDE / ISHOLIDAYINCLUDE. A half leave keeps the other half's attendance.
        Dim lc As String = Col(row, "LEAVECODE"), la As Double = Math.Min(1, Val(Col(row, "LEAVEAMOUNT")))
        If lc <> "" AndAlso la > 0 Then
            Dim lm As DataTable = FillTable("select LEAVETYPE, ISOFFINCLUDE, ISHOLIDAYINCLUDE from tblLeaveMaster where LEAVECODE = @p0", lc)
            Dim lr As DataRow = If(lm.Rows.Count > 0, lm.Rows(0), Nothing), lt As String = If(Col(row, "LEAVETYPE") <> "", Col(row, "LEAVETYPE"), Col(lr, "LEAVETYPE"))
            If Not ((p.Wo >= 1 AndAlso Col(lr, "ISOFFINCLUDE") <> "Y") OrElse (p.Hld AndAlso Col(lr, "ISHOLIDAYINCLUDE") <> "Y")) Then
                Dim here As Boolean = pv > 0
                stat = If(la >= 1, lc, lc & "/" & If(here, "P", "A"))
                pv = If(here, 1 - la, 0) : av = If(here, 0, 1 - la) : hv = 0 : wv = 0
                If lt = "A" Then av += la Else If lt = "P" Then pv += la Else lv = la
            End If
        End If

        ' OT (EmployeeGroup.ISOT): on a week off or holiday all hours less DEDUCTWOOT / DEDUCTHOLIDAYOT; else by the tblSetUp method,
        ' counted past OTSTARTAFTER, less OTDEDUCTHRS past OTDEDUCTAFTER, at most OTRESTRICTENDDUR; amount at OTRATE an hour.
        If Col(grp, "ISOT") = "Y" AndAlso complete Then
            If Not working Then
                ot = hw - Val(Col(s, If(p.Hld, "DEDUCTHOLIDAYOT", "DEDUCTWOOT")))
            ElseIf Col(s, "ISOTOUTMINUSSHIFTENDTIME") = "Y" AndAlso en.HasValue Then
                ot = (tm(3).Value - en.Value).TotalMinutes
            ElseIf Col(s, "ISOTWRKGHRSMINUSSHIFTHRS") = "Y" Then
                ot = hw - Val(Col(sh, "SHIFTDURATION"))
            ElseIf Col(s, "ISOTEARLYCOMEPLUSLATEDEP") = "Y" AndAlso st.HasValue AndAlso en.HasValue Then
                Dim lateDep As Double = (tm(3).Value - en.Value).TotalMinutes, early As Double = (st.Value - tm(0).Value).TotalMinutes
                If lateDep > 0 AndAlso lateDep >= Val(Col(s, "OTLATECOMINGDUR")) Then ot += lateDep
                If Col(s, "ISOTEARLYCOMING") = "Y" AndAlso early > 0 AndAlso early >= Val(Col(s, "OTEARLYDUR")) Then ot += early
            End If
            If ot <= Val(Col(sh, "OTSTARTAFTER")) Then ot = 0
            If Val(Col(sh, "OTDEDUCTAFTER")) > 0 AndAlso ot > Val(Col(sh, "OTDEDUCTAFTER")) Then ot -= Val(Col(sh, "OTDEDUCTHRS"))
            If Val(Col(s, "OTRESTRICTENDDUR")) > 0 Then ot = Math.Min(ot, Val(Col(s, "OTRESTRICTENDDUR")))
            ot = Math.Max(0, ot)
        End If
        Dim otAmount As Double = Math.Round(ot / 60 * Val(Col(grp, "OTRATE")) * If(p.Hld AndAlso p.OtFactor > 0, p.OtFactor, 1), 2)

        Dim names() As String = {"SHIFT", "SHIFTATTENDED", "SHIFTSTARTTIME", "SHIFTENDTIME", "LUNCHSTARTTIME", "LUNCHENDTIME", "IN1", "OUT1", "IN2", "OUT2",
            "IN1MANNUAL", "OUT1MANNUAL", "IN2MANNUAL", "OUT2MANNUAL", "HOURSWORKED", "EXCLUNCHHOURS", "OTDURATION", "OSDURATION", "OTAMOUNT", "EARLYARRIVAL",
            "EARLYDEPARTURE", "LATEARRIVAL", "LUNCHEARLYDEPARTURE", "LUNCHLATEARRIVAL", "TOTALLOSSHRS", "STATUS", "PRESENTVALUE", "ABSENTVALUE", "LEAVEVALUE", "HOLIDAY_VALUE", "WO_VALUE"}
        Dim vals As New List(Of Object) From {p.Shift, att, st, en, ls, le, tm(0), tm(1), tm(2), tm(3)}
        For k As Integer = 0 To 3 : vals.Add(If(io(k) Is Nothing, Nothing, If(Col(io(k), "ISMANUAL") = "Y", "Y", "N"))) : Next
        vals.AddRange(New Object() {CInt(hw), CInt(excLunch), CInt(ot), CInt(os), otAmount, CInt(earlyArr), CInt(earlyDep), CInt(late), CInt(lunchEarly), CInt(lunchLate),
            CInt(late + earlyDep + excLunch), stat, pv, av, lv, hv, wv, pay, d})
        ExecSql("update tblTimeRegister set " & String.Join(", ", names.Select(Function(c, i) c & " = @p" & i)) & " where PAYCODE = @p" & names.Length & " and DateOFFICE = @p" & names.Length + 1, vals.ToArray)
    End Sub

    ' The day's shift: the group's SHIFT, or for SHIFTTYPE "R" the SHIFTPATTERN entry for the CDAYS-long turn since joining;
    ' with week offs included, FIRSTOFFDAY and SECONDOFFDAY (in the weeks of the month ALTERNATE_OFF_DAYS lists; SECONDOFFTYPE "H"
    ' a half day on HALFDAYSHIFT) are week offs; a Holiday row for the company (and department/branch when set) a holiday.
    Private Function PrDayPlan(ByVal emp As DataRow, ByVal grp As DataRow, ByVal d As Date, ByVal wo As String) As PrPlan
        Dim p As New PrPlan With {.Shift = Col(grp, "SHIFT")}
        Dim pat() As String = PrCodes(Col(grp, "SHIFTPATTERN"))
        If Col(grp, "SHIFTTYPE") = "R" AndAlso pat.Length > 0 AndAlso IsDate(emp("DateOFJOIN")) Then
            p.Shift = pat(CInt(Math.Max(0, (d - CDate(emp("DateOFJOIN")).Date).Days) \ Math.Max(1, CInt(Val(Col(grp, "CDAYS"))))) Mod pat.Length)
        End If
        If wo <> "N" Then
            Dim dn As String = d.ToString("ddd", Globalization.CultureInfo.InvariantCulture).ToUpper
            If Col(grp, "FIRSTOFFDAY").ToUpper = dn Then
                p.Wo = 1
            ElseIf Col(grp, "SECONDOFFDAY").ToUpper = dn AndAlso (Col(grp, "ALTERNATE_OFF_DAYS") = "" OrElse Col(grp, "ALTERNATE_OFF_DAYS").Contains(CStr((d.Day + 6) \ 7))) Then
                p.Wo = If(Col(grp, "SECONDOFFTYPE") = "H", 0.5, 1)
                If p.Wo < 1 AndAlso Col(grp, "HALFDAYSHIFT") <> "" Then p.Shift = Col(grp, "HALFDAYSHIFT")
            End If
        End If
        If p.Wo >= 1 Then
            p.Shift = "OFF"
        Else
            Dim h As DataTable = FillTable("select OT_FACTOR from Holiday where HDate >= @p0 and HDate < @p1 and COMPANYCODE = @p2 and (DEPARTMENTCODE is null or DEPARTMENTCODE = '' or DEPARTMENTCODE = @p3) and (BRANCHCODE is null or BRANCHCODE = '' or BRANCHCODE = @p4)",
                d, d.AddDays(1), Col(emp, "COMPANYCODE"), Col(emp, "DEPARTMENTCODE"), Col(emp, "BRANCHCODE"))
            If h.Rows.Count > 0 Then p.Hld = True : p.OtFactor = Val(Col(h.Rows(0), "OT_FACTOR"))
        End If
        Return p
    End Function

    ' Mark WO as absent: with tblSetUp.ISPREWO when the six days before hold fewer than PREWO present days,
    ' with ISAWA when the days before and after are both absent (XtraTimeOfficePolicyEdit).
    Private Sub PrWeekOffRules(ByVal pay As String, ByVal fromDate As Date, ByVal toDate As Date)
        Dim s As DataRow = PrSetup()
        If Col(s, "ISPREWO") <> "Y" AndAlso Col(s, "ISAWA") <> "Y" Then Exit Sub
        Dim tr As DataTable = FillTable("select DateOFFICE, STATUS, PRESENTVALUE from tblTimeRegister where PAYCODE = @p0 and DateOFFICE >= @p1 and DateOFFICE <= @p2 order by DateOFFICE", pay, fromDate.AddDays(-6), toDate.AddDays(1))
        Dim byDay As New Dictionary(Of Date, DataRow)
        For Each r As DataRow In tr.Rows : byDay(CDate(r("DateOFFICE")).Date) = r : Next
        For Each d As Date In byDay.Keys.ToList
            If d < fromDate OrElse d > toDate OrElse Col(byDay(d), "STATUS") <> "WO" Then Continue For
            Dim pres As Double = 0
            For k As Integer = 1 To 6
                If byDay.ContainsKey(d.AddDays(-k)) Then pres += Val(Col(byDay(d.AddDays(-k)), "PRESENTVALUE"))
            Next
            Dim isA = Function(x As Date) byDay.ContainsKey(x) AndAlso Col(byDay(x), "STATUS") = "A"
            If (Col(s, "ISPREWO") = "Y" AndAlso pres < Val(Col(s, "PREWO"))) OrElse (Col(s, "ISAWA") = "Y" AndAlso isA(d.AddDays(-1)) AndAlso isA(d.AddDays(1))) Then
                ExecSql("update tblTimeRegister set STATUS = @p0, ABSENTVALUE = @p1, WO_VALUE = @p2 where PAYCODE = @p3 and DateOFFICE = @p4", "A", 1, 0, pay, d)
            End If
        Next
    End Sub

    Private Sub PrAbsentSMS(ByVal sms As DataRow, ByVal d As Date, ByVal startedBefore As Date)
        Dim dt As DataTable = FillTable("select tblTimeRegister.PAYCODE, TblEmployee.EMPNAME, TblEmployee.TELEPHONE1, tblTimeRegister.SHIFTSTARTTIME from tblTimeRegister, TblEmployee " &
            "where tblTimeRegister.PAYCODE = TblEmployee.PAYCODE and TblEmployee.ACTIVE = 'Y' and tblTimeRegister.DateOFFICE = @p0 and tblTimeRegister.ABSENTVALUE > 0 " &
            "and tblTimeRegister.IN1 is null and (tblTimeRegister.AbsentSMS is null or tblTimeRegister.AbsentSMS <> 'Y')", d)
        For Each e As DataRow In dt.Rows
            If Col(e, "SHIFTSTARTTIME") <> "" AndAlso CDate(e("SHIFTSTARTTIME")) > startedBefore Then Continue For
            Dim parts() As String = {Col(sms, "AbsentSMS1"), If(Col(sms, "AbsentName") = "Y", Col(e, "EMPNAME"), ""), If(Col(sms, "AbsentDate") = "Y", d.ToString("dd/MM/yyyy"), ""), Col(sms, "AbsentSMS2")}
            sendSMS(Col(e, "TELEPHONE1"), String.Join(" ", parts.Where(Function(x) x <> "")), Col(sms, "AbsTemplate"))
            ExecSql("update tblTimeRegister set AbsentSMS = @p0 where PAYCODE = @p1 and DateOFFICE = @p2", "Y", Col(e, "PAYCODE"), d)
        Next
    End Sub

    Private Function PrSetup() As DataRow
        If prSetupRow Is Nothing Then
            Dim dt As DataTable = FillTable(If(servername = "Access", "Select * from tblSetUp where setupid =(Select MAX(val(Setupid)) from tblSetup )",
                "Select * from tblSetUp where setupid =(Select Convert(varchar(10),Max(Convert(int,Setupid))) from tblSetup )"))
            prSetupRow = If(dt.Rows.Count > 0, dt.Rows(0), dt.NewRow)
        End If
        Return prSetupRow
    End Function

    Private Function PrShift(ByVal code As String) As DataRow
        If code = "" OrElse code = "OFF" Then Return Nothing
        If Not prShifts.ContainsKey(code) Then
            Dim dt As DataTable = FillTable("select * from tblShiftMaster where SHIFT = @p0", code)
            prShifts(code) = If(dt.Rows.Count > 0, dt.Rows(0), Nothing)
        End If
        Return prShifts(code)
    End Function

    ' The group the caller names by EmployeeGroup.Id, else the employee's own (TblEmployee.EmployeeGroupId).
    Private Function PrGroup(ByVal groupId As Integer, ByVal emp As DataRow) As DataRow
        Dim dt As DataTable = FillTable("select * from EmployeeGroup where Id = @p0", groupId)
        If dt.Rows.Count = 0 Then dt = FillTable("select * from EmployeeGroup where GroupId = @p0", Col(emp, "EmployeeGroupId"))
        Return If(dt.Rows.Count > 0, dt.Rows(0), dt.NewRow)
    End Function

    ' "Week Off include in Duty Roster": the group's (EmpGrpArr) or tblSetUp.WOINCLUDE; only "N" leaves week offs out.
    Private Function PrWo(ByVal groupId As Integer) As String
        If groupId >= 0 AndAlso groupId < EmpGrpArr.Length AndAlso EmpGrpArr(groupId).GroupId IsNot Nothing Then Return EmpGrpArr(groupId).g_Wo_Include
        Return Col(PrSetup, "WOINCLUDE")
    End Function

    ' A rule the group sets, else the policy's.
    Private Function PrRule(ByVal grp As DataRow, ByVal groupCol As String, ByVal setupCol As String) As Double
        Return If(Col(grp, groupCol) <> "", Val(Col(grp, groupCol)), Val(Col(PrSetup, setupCol)))
    End Function

    Private Function PrFlag(ByVal grp As DataRow, ByVal c As String) As Boolean
        Return If(Col(grp, c) <> "", Col(grp, c), Col(PrSetup, c)) = "Y"
    End Function

    Private Shared Function PrCodes(ByVal list As String) As String()
        Return Text.RegularExpressions.Regex.Split(list.Trim, "[,;\s]+").Where(Function(x) x <> "").ToArray
    End Function

    ' The time of day of a time column (tblShiftMaster keeps 1899-12-30 HH:mm) on date d.
    Private Shared Function PrAt(ByVal d As Date, ByVal r As DataRow, ByVal c As String) As Date?
        If r Is Nothing OrElse Not r.Table.Columns.Contains(c) OrElse IsDBNull(r(c)) Then Return Nothing
        Return d.Add(CDate(r(c)).TimeOfDay)
    End Function
End Class
