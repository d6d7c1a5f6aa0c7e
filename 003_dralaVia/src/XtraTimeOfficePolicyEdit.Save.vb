' Loads the most recent row of the tblSetup policy table into the time-office policy form, and
' saves the edited form back as a new row. setDefault picks the row with the highest numeric
' SETUPID, proposes that number plus one as the next ID, and maps each column onto a text box,
' check box or toggle, where "Y" means on. The save handler reads the same controls back and turns
' every toggle into "Y" or "N". It then inserts one parameterized row through OleDb when
' servername is "Access", or through SqlClient otherwise. Because saving always inserts with the
' proposed ID, the newest save becomes the row that setDefault reads next time.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Partial Public Class XtraTimeOfficePolicyEdit
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the form from the latest policy row. It needs tblSetup to hold at least one row, since
    ''' every read goes to Rows(0) and an empty result throws there. SETUPID is compared as a
    ''' number, so the newest row is found by numeric rather than string order.
    ''' </summary>
    Private Sub setDefault()
        Dim ds As New DataSet
        Dim da As SqlDataAdapter
        Dim da1 As OleDbDataAdapter

        ' This is the SQL Server form of the query. The inner query casts each SETUPID to int to
        ' take a numeric maximum, then casts it back to varchar so it compares with setupid. A
        ' string maximum would rank "9" above "10".
        Dim Qry As String = "Select * from tblSetUp where setupid =(Select Convert(varchar(10),Max(Convert(int,Setupid))) from tblSetup )"
        If servername = "Access" Then
            ' The Access form uses Val in place of Convert to get the numeric maximum, and runs on
            ' con1 rather than con.
            Qry = "Select * from tblSetUp where setupid =(Select MAX(val(Setupid)) from tblSetup )"
            da1 = New OleDbDataAdapter(Qry, con1)
            da1.Fill(ds)

        Else
            da = New SqlDataAdapter(Qry, con)
            da.Fill(ds)
        End If
        ' Proposes the next ID as the current maximum plus one, so a newest SETUPID of "12" shows
        ' as 13. The integer becomes text on assignment to Text.
        TxtSetRegNo.Text = Convert.ToInt32(ds.Tables(0).Rows(0)("SETUPID").ToString) + 1

        ' Sets the enabled state of the early-coming overtime controls from the check box as it
        ' stands before the row is applied. If the row later changes CheckEditOT3, its
        ' CheckedChanged handler runs and updates these controls again.
        If CheckEditOT3.Checked = True Then
            LabelControl42.Enabled = True
            ToggleOTisAllowedInEarlyComing.Enabled = True
            GroupControl4.Enabled = True
        Else
            LabelControl42.Enabled = False
            ToggleOTisAllowedInEarlyComing.Enabled = False
            GroupControl4.Enabled = False
        End If
        TxtPermisLateArr.Text = ds.Tables(0).Rows(0)("PERMISLATEARR").ToString.Trim
        TxtPermisEarlyDpt.Text = ds.Tables(0).Rows(0)("PERMISEARLYDEP").ToString.Trim
        TxtPermisEarlyDpt.Text = ds.Tables(0).Rows(0)("PERMISEARLYDEP").ToString.Trim
        TxtDuplicateCheck.Text = ds.Tables(0).Rows(0)("DUPLICATECHECKMIN").ToString.Trim
        ' S_END and S_OUT are parsed as date-times and shown as 24-hour time only, so a stored
        ' 18:45 shows as "18:45". The save handler later rebuilds a full date-time from this text.
        TxtInTimeForINPunch.Text = Convert.ToDateTime(ds.Tables(0).Rows(0)("S_END").ToString.Trim).ToString("HH:mm")
        TxtEndTimeForOutPunch.Text = Convert.ToDateTime(ds.Tables(0).Rows(0)("S_OUT").ToString.Trim).ToString("HH:mm")
        ' The three overtime-method flags are tested in order, and the first "Y" wins and checks
        ' only its own box. If none of them is "Y", all three boxes keep their current state.
        If ds.Tables(0).Rows(0)("ISOTOUTMINUSSHIFTENDTIME").ToString.Trim = "Y" Then
            CheckEditOT1.Checked = True
            CheckEditOT2.Checked = False
            CheckEditOT3.Checked = False
        ElseIf ds.Tables(0).Rows(0)("ISOTWRKGHRSMINUSSHIFTHRS").ToString.Trim = "Y" Then
            CheckEditOT1.Checked = False
            CheckEditOT2.Checked = True
            CheckEditOT3.Checked = False
        ElseIf ds.Tables(0).Rows(0)("ISOTEARLYCOMEPLUSLATEDEP").ToString.Trim = "Y" Then
            CheckEditOT1.Checked = False
            CheckEditOT2.Checked = False
            CheckEditOT3.Checked = True
        End If

        ' Each flag below follows the same rule: exactly "Y" after trimming turns the toggle on.
        ' Anything else, including an empty or NULL column, turns it off.
        If ds.Tables(0).Rows(0)("ISOTEARLYCOMING").ToString.Trim = "Y" Then
            ToggleOTisAllowedInEarlyComing.IsOn = True
        Else : ToggleOTisAllowedInEarlyComing.IsOn = False
        End If
        TxtOtLateDur.Text = ds.Tables(0).Rows(0)("OTLATECOMINGDUR").ToString.Trim
        TxtOtRestrictDur.Text = ds.Tables(0).Rows(0)("OTRESTRICTENDDUR").ToString.Trim
        TxtOtEarlyDur.Text = ds.Tables(0).Rows(0)("OTEARLYDUR").ToString.Trim

        TxtDeductOTinWO.Text = ds.Tables(0).Rows(0)("DEDUCTWOOT").ToString.Trim
        TxtDeductOTinHLD.Text = ds.Tables(0).Rows(0)("DEDUCTHOLIDAYOT").ToString.Trim
        If ds.Tables(0).Rows(0)("ISPRESENTONWOPRESENT").ToString.Trim = "Y" Then
            ToggleIsPresentOnWeekOff.IsOn = True
        Else : ToggleIsPresentOnWeekOff.IsOn = False
        End If
        If ds.Tables(0).Rows(0)("ISPRESENTONHLDPRESENT").ToString.Trim = "Y" Then
            ToggleIsPResentOnHLD.IsOn = True
        Else : ToggleIsPResentOnHLD.IsOn = False
        End If
        If ds.Tables(0).Rows(0)("ISAUTOABSENT").ToString.Trim = "Y" Then
            ToggleIsAutoAbsentAllowed.IsOn = True
        Else : ToggleIsAutoAbsentAllowed.IsOn = False
        End If
        TxtPermisEarlyMinAutoShift.Text = ds.Tables(0).Rows(0)("AUTOSHIFT_LOW").ToString.Trim
        TxtPermisLateMinAutoShift.Text = ds.Tables(0).Rows(0)("AUTOSHIFT_UP").ToString.Trim
        If ds.Tables(0).Rows(0)("ISAUTOSHIFT").ToString.Trim = "Y" Then
            ToggleAutoShiftAllowed.IsOn = True
        Else : ToggleAutoShiftAllowed.IsOn = False
        End If
        If ds.Tables(0).Rows(0)("WOINCLUDE").ToString.Trim = "Y" Then
            ToggleWeekOffIncludeInDUtyRoster.IsOn = True
        Else : ToggleWeekOffIncludeInDUtyRoster.IsOn = False
        End If
        If ds.Tables(0).Rows(0)("IsOutWork").ToString.Trim = "Y" Then
            ToggleOutWorkAllowed.IsOn = True
        Else : ToggleOutWorkAllowed.IsOn = False
        End If

        Dim NightFourPunch As String
        If ToggleFourPunchNight.IsOn = True Then NightFourPunch = "Y" Else NightFourPunch = "N"
        Dim RecordsPerPrint As String = "58"
        If ds.Tables(0).Rows(0)("OTROUND").ToString.Trim = "Y" Then
            ToggleRoundOverTime.IsOn = True
        Else : ToggleRoundOverTime.IsOn = False
        End If
        TxtNoOffpresentOnweekOff.Text = ds.Tables(0).Rows(0)("PREWO").ToString.Trim
        If ds.Tables(0).Rows(0)("ISAWA").ToString.Trim = "Y" Then
            ToggleMarkAWAasAAA.IsOn = True
        Else : ToggleMarkAWAasAAA.IsOn = False
        End If
        If ds.Tables(0).Rows(0)("ISPREWO").ToString.Trim = "Y" Then
            ToggleMarkWOasAbsent.IsOn = True
        Else : ToggleMarkWOasAbsent.IsOn = False
        End If
        If ds.Tables(0).Rows(0)("LeaveFinancialYear").ToString.Trim = "Y" Then
            ToggleLeaveAsPerFinancialYear.IsOn = True
        Else : ToggleLeaveAsPerFinancialYear.IsOn = False
        End If
        If ds.Tables(0).Rows(0)("Online").ToString.Trim = "Y" Then
            ToggleOnlineEvents.IsOn = True
        Else : ToggleOnlineEvents.IsOn = False
        End If
        If ds.Tables(0).Rows(0)("AutoDownload").ToString.Trim = "Y" Then
            ToggleDownloadAtStartUp.IsOn = True
        Else : ToggleDownloadAtStartUp.IsOn = False
        End If
        If ds.Tables(0).Rows(0)("MIS").ToString.Trim = "Y" Then
            ToggleMarkMisAsAbsent.IsOn = True
        Else : ToggleMarkMisAsAbsent.IsOn = False
        End If
        If ds.Tables(0).Rows(0)("OwMinus").ToString.Trim = "Y" Then
            ToggleOutWorkMins.IsOn = True
        Else : ToggleOutWorkMins.IsOn = False
        End If
        If ds.Tables(0).Rows(0)("StartRealTime").ToString.Trim = "Y" Then
            ToggleRealTime.IsOn = True
        Else : ToggleRealTime.IsOn = False
        End If
        TxtPwd.Text = ds.Tables(0).Rows(0)("SMSPassword").ToString.Trim
        TxtUserId.Text = ds.Tables(0).Rows(0)("SMSUserID").ToString.Trim
        TxtMsg.Text = ds.Tables(0).Rows(0)("SMSMessage").ToString.Trim
        TextEditBioPort.Text = ds.Tables(0).Rows(0)("BioPort").ToString.Trim
        TextEditZKPort.Text = ds.Tables(0).Rows(0)("ZKPort").ToString.Trim
        TextTWIR102Port.Text = ds.Tables(0).Rows(0)("TWIR102Port").ToString.Trim
        TextEditTimerDur.Text = ds.Tables(0).Rows(0)("TimerDur").ToString.Trim
        ' Canteen, Visitor and IsNepali differ from the flags above: only "Y" or "N" changes the
        ' toggle, and any other value leaves it as it was.
        If ds.Tables(0).Rows(0)("Canteen").ToString.Trim = "Y" Then
            ToggleSwitchCanteen.IsOn = True
        ElseIf ds.Tables(0).Rows(0)("Canteen").ToString.Trim = "N" Then
            ToggleSwitchCanteen.IsOn = False
        End If
        If ds.Tables(0).Rows(0)("Visitor").ToString.Trim = "Y" Then
            ToggleSwitchVisitor.IsOn = True
        ElseIf ds.Tables(0).Rows(0)("Visitor").ToString.Trim = "N" Then
            ToggleSwitchVisitor.IsOn = False
        End If
        If ds.Tables(0).Rows(0)("IsNepali").ToString.Trim = "Y" Then
            ToggleSwitchIsNepali.IsOn = True
        ElseIf ds.Tables(0).Rows(0)("IsNepali").ToString.Trim = "N" Then
            ToggleSwitchIsNepali.IsOn = False
        End If
        TextEditAutoDwnDur.Text = ds.Tables(0).Rows(0)("AutoDwnDur").ToString.Trim
    End Sub

    ''' <summary>
    ''' Closes the form without writing anything to tblSetup.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads every policy control, converts it to column text and inserts it as a new tblSetup row.
    ''' That row's SETUPID is the number shown in TxtSetRegNo, and earlier rows are kept.
    ''' </summary>
    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Dim CorpRegno As String = TxtSetRegNo.Text.Trim

        Dim PermisLateArr As String = TxtPermisLateArr.Text.Trim
        Dim PermisEarlyDep As String = TxtPermisEarlyDpt.Text.Trim
        Dim DuplicateCheckmin As String = TxtDuplicateCheck.Text.Trim
        ' The entered HH:mm text is joined to today's date with ":00" seconds, so "09:30" becomes
        ' today at 09:30:00, and only the time part carries meaning. Text that does not parse as a
        ' time throws here, before anything is written.
        Dim ShiftInTime As DateTime = Convert.ToDateTime(Now.ToString("yyyy-MM-dd ") & TxtInTimeForINPunch.Text.Trim & ":00")
        Dim ShiftOutTime As DateTime = Convert.ToDateTime(Now.ToString("yyyy-MM-dd ") & TxtEndTimeForOutPunch.Text.Trim & ":00")
        Dim OtOnSTtimeMinOutHrs As String
        Dim WorkingHrsShiftHrs As String
        Dim OtEarlyComePlspLate As String
        ' Only one overtime method is expected to be selected. If none is checked, the three flag
        ' strings stay Nothing, and the parameter loops below send them as empty strings.
        If CheckEditOT1.Checked = True Then
            OtOnSTtimeMinOutHrs = "Y"
            WorkingHrsShiftHrs = "N"
            OtEarlyComePlspLate = "N"

        ElseIf CheckEditOT2.Checked = True Then
            OtOnSTtimeMinOutHrs = "N"
            WorkingHrsShiftHrs = "Y"
            OtEarlyComePlspLate = "N"
        ElseIf CheckEditOT3.Checked = True Then
            OtOnSTtimeMinOutHrs = "N"
            WorkingHrsShiftHrs = "N"
            OtEarlyComePlspLate = "Y"
        End If
        Dim IsEarlyComeDurAllowed As String
        If ToggleOTisAllowedInEarlyComing.IsOn = True Then IsEarlyComeDurAllowed = "Y" Else IsEarlyComeDurAllowed = "N"
        Dim RealTimeEvent As String
        If ToggleRealTime.IsOn = True Then RealTimeEvent = "Y" Else RealTimeEvent = "N"
        Dim OtEarlyComeDur As String = TxtOtEarlyDur.Text.Trim
        Dim OtLateComeDur As String = TxtOtLateDur.Text.Trim
        Dim OtExitDur As String = TxtOtRestrictDur.Text.Trim
        Dim EarlyDepartureDur As String = TxtOtEarlyDur.Text.Trim
        Dim DeductOTIfWO As String = TxtDeductOTinWO.Text.Trim
        Dim DeductOTifHLD As String = TxtDeductOTinHLD.Text.Trim
        Dim IsPresentOnWeekOff As String
        If ToggleIsPresentOnWeekOff.IsOn = True Then IsPresentOnWeekOff = "Y" Else IsPresentOnWeekOff = "N"
        Dim IsPresentOnHLD As String
        If ToggleIsPResentOnHLD.IsOn = True Then IsPresentOnHLD = "Y" Else IsPresentOnHLD = "N"
        Dim IsAbsentAlerted As String
        If ToggleIsAutoAbsentAllowed.IsOn = True Then IsAbsentAlerted = "Y" Else IsAbsentAlerted = "N"
        Dim AutoShiftEarly As String = TxtPermisEarlyMinAutoShift.Text.Trim
        Dim AutoshiftLate As String = TxtPermisLateMinAutoShift.Text.Trim
        Dim IsAutoShiftAllowed As String
        If ToggleAutoShiftAllowed.IsOn = True Then IsAutoShiftAllowed = "Y" Else IsAutoShiftAllowed = "N"
        Dim WeekOffInclude As String
        If ToggleWeekOffIncludeInDUtyRoster.IsOn = True Then WeekOffInclude = "Y" Else WeekOffInclude = "N"
        Dim OutWorkAllow As String
        If ToggleOutWorkAllowed.IsOn = True Then OutWorkAllow = "Y" Else OutWorkAllow = "N"
        Dim NightFourPunch As String
        If ToggleFourPunchNight.IsOn = True Then NightFourPunch = "Y" Else NightFourPunch = "N"
        ' LinesPerPage is always saved as "58". The literal "N" later in the value array always
        ' fills CreateEmpPunchDwnld.
        Dim RecordsPerPrint As String = "58"
        Dim OTRound As String
        If ToggleRoundOverTime.IsOn = True Then OTRound = "Y" Else OTRound = "N"
        Dim NoOfPresentOnWeekOff As String = TxtNoOffpresentOnweekOff.Text.Trim
        Dim IsPresentOnAWA As String
        If ToggleMarkAWAasAAA.IsOn = True Then IsPresentOnAWA = "Y" Else IsPresentOnAWA = "N"
        Dim isABSENTONWEEKOFF As String
        If ToggleMarkWOasAbsent.IsOn = True Then isABSENTONWEEKOFF = "Y" Else isABSENTONWEEKOFF = "N"
        Dim LeaveFinancialYear As String
        If ToggleLeaveAsPerFinancialYear.IsOn = True Then LeaveFinancialYear = "Y" Else LeaveFinancialYear = "N"
        Dim IsOnline As String
        If ToggleOnlineEvents.IsOn = True Then IsOnline = "Y" Else IsOnline = "N"
        Dim AutoDownload As String
        If ToggleDownloadAtStartUp.IsOn = True Then AutoDownload = "Y" Else AutoDownload = "N"
        Dim MisAbsent As String
        If ToggleMarkMisAsAbsent.IsOn = True Then MisAbsent = "Y" Else MisAbsent = "N"
        Dim OWMinus As String
        If ToggleOutWorkMins.IsOn = True Then OWMinus = "Y" Else OWMinus = "N"
        Dim Pwd As String = TxtPwd.Text.Trim
        Dim UserId As String = TxtUserId.Text.Trim
        Dim Msg As String = TxtMsg.Text.Trim
        Dim BioPort As String = TextEditBioPort.Text.Trim
        Dim ZKPort As String = TextEditZKPort.Text.Trim
        Dim TWIR102Port As String = TextTWIR102Port.Text.Trim
        Dim canteen As String
        If ToggleSwitchCanteen.IsOn = True Then canteen = "Y" Else canteen = "N"
        Dim visitor As String
        If ToggleSwitchVisitor.IsOn = True Then visitor = "Y" Else visitor = "N"
        Dim IsNep As String = "N"
        If ToggleSwitchIsNepali.IsOn = True Then IsNep = "Y" Else IsNep = "N"
        Dim timer As String = TextEditTimerDur.Text.Trim
        If TextEditTimerDur.Text.Trim = "" Then
            timer = 10   'due to some problem in saving setup form
        End If
        Dim AutoDwnDur As String = TextEditAutoDwnDur.Text.Trim
        ' An empty auto-download duration is stored as "0" rather than as an empty string.
        If AutoDwnDur = "" Then AutoDwnDur = "0"
        Dim qry As String
        If servername = "Access" Then
            ' OleDb matches parameters by position, not by name. Each entry here must sit at the
            ' same index as its column in the insert list below, so add or remove a value and its
            ' column together. OtEarlyComeDur for OTEARLYDUR sits after Msg, as in the SQL Server
            ' list.
            Dim values As String() = {CorpRegno, PermisLateArr, PermisEarlyDep, DuplicateCheckmin, ShiftInTime.ToString("yyyy-MM-dd HH:mm:ss"), ShiftOutTime.ToString("yyyy-MM-dd HH:mm:ss"),
              OtOnSTtimeMinOutHrs, WorkingHrsShiftHrs, OtEarlyComePlspLate, IsEarlyComeDurAllowed, OtLateComeDur, OtExitDur, EarlyDepartureDur,
              DeductOTIfWO, DeductOTifHLD, IsPresentOnWeekOff, IsPresentOnHLD, IsAbsentAlerted, AutoShiftEarly, AutoshiftLate, IsAutoShiftAllowed, WeekOffInclude, OutWorkAllow,
              NightFourPunch, RecordsPerPrint, OTRound, NoOfPresentOnWeekOff, IsPresentOnAWA, isABSENTONWEEKOFF, LeaveFinancialYear, IsOnline, AutoDownload, MisAbsent, OWMinus, Pwd, UserId, Msg, OtEarlyComeDur, BioPort, ZKPort, canteen, visitor, IsNep, "N", RealTimeEvent, timer, TWIR102Port, AutoDwnDur}
            ' Every value binds to a "?" placeholder, and the number of placeholders is generated
            ' from the array length, so the two always agree. The column list is the part that
            ' must be edited by hand alongside the array.
            qry = "insert into tblSetup(SETUPID,PERMISLATEARR,PERMISEARLYDEP,DUPLICATECHECKMIN,S_END," & _
              "S_OUT,ISOTOUTMINUSSHIFTENDTIME,ISOTWRKGHRSMINUSSHIFTHRS,ISOTEARLYCOMEPLUSLATEDEP,ISOTEARLYCOMING," & _
              "OTLATECOMINGDUR,OTRESTRICTENDDUR,OTEARLYDEPARTUREDUR,DEDUCTWOOT,DEDUCTHOLIDAYOT," & _
              "ISPRESENTONWOPRESENT,ISPRESENTONHLDPRESENT,ISAUTOABSENT,AUTOSHIFT_LOW,AUTOSHIFT_UP,ISAUTOSHIFT,WOINCLUDE,IsOutWork," & _
              "NightShiftFourPunch,LinesPerPage,OTROUND,PREWO,ISAWA,ISPREWO,LeaveFinancialYear,Online,AutoDownload,MIS,OwMinus,SMSPassword,SMSUserID,SMSMessage,OTEARLYDUR, BioPort, ZKPort, Canteen, Visitor, IsNepali, CreateEmpPunchDwnld,StartRealTime, TimerDur, TWIR102Port, AutoDwnDur) " & _
              "VALUES(" & String.Join(",", Enumerable.Repeat("?", values.Length)) & ")"
            ' The connection is opened only if it is not already open, and it is closed after the
            ' insert. Either way, the handler leaves it closed.
            If con1.State <> ConnectionState.Open Then
                con1.Open()
            End If
            cmd1 = New OleDbCommand(qry, con1)
            For i As Integer = 0 To values.Length - 1
                ' The names given here play no part in binding, because OleDb binds by order.
                ' If(values(i), "") swaps a Nothing entry for an empty string, so every
                ' placeholder gets a value.
                cmd1.Parameters.AddWithValue("@p" & i, If(values(i), ""))
            Next
            cmd1.ExecuteNonQuery()
            If con1.State <> ConnectionState.Closed Then
                con1.Close()
            End If
        Else
            ' The SQL Server path uses the same array in the same order. Here each value binds to
            ' a named parameter @p0, @p1 and so on, and the VALUES list below builds the same
            ' names from the index, so both places must keep the "@p" prefix.
            Dim values As String() = {CorpRegno, PermisLateArr, PermisEarlyDep, DuplicateCheckmin, ShiftInTime.ToString("yyyy-MM-dd HH:mm:ss"), ShiftOutTime.ToString("yyyy-MM-dd HH:mm:ss"),
              OtOnSTtimeMinOutHrs, WorkingHrsShiftHrs, OtEarlyComePlspLate, IsEarlyComeDurAllowed, OtLateComeDur, OtExitDur, EarlyDepartureDur,
              DeductOTIfWO, DeductOTifHLD, IsPresentOnWeekOff, IsPresentOnHLD, IsAbsentAlerted, AutoShiftEarly, AutoshiftLate, IsAutoShiftAllowed, WeekOffInclude, OutWorkAllow,
              NightFourPunch, RecordsPerPrint, OTRound, NoOfPresentOnWeekOff, IsPresentOnAWA, isABSENTONWEEKOFF, LeaveFinancialYear, IsOnline, AutoDownload, MisAbsent, OWMinus, Pwd, UserId, Msg, OtEarlyComeDur, BioPort, ZKPort, canteen, visitor, IsNep, "N", RealTimeEvent, timer, TWIR102Port, AutoDwnDur}
            ' This column list follows the array above, OTEARLYDUR included, as the Access list does.
            qry = "insert into tblSetup(SETUPID,PERMISLATEARR,PERMISEARLYDEP,DUPLICATECHECKMIN,S_END," & _
              "S_OUT,ISOTOUTMINUSSHIFTENDTIME,ISOTWRKGHRSMINUSSHIFTHRS,ISOTEARLYCOMEPLUSLATEDEP,ISOTEARLYCOMING," & _
              "OTLATECOMINGDUR,OTRESTRICTENDDUR,OTEARLYDEPARTUREDUR,DEDUCTWOOT,DEDUCTHOLIDAYOT," & _
              "ISPRESENTONWOPRESENT,ISPRESENTONHLDPRESENT,ISAUTOABSENT,AUTOSHIFT_LOW,AUTOSHIFT_UP,ISAUTOSHIFT,WOINCLUDE,IsOutWork," & _
              "NightShiftFourPunch,LinesPerPage,OTROUND,PREWO,ISAWA,ISPREWO,LeaveFinancialYear,Online,AutoDownload,MIS,OwMinus,SMSPassword,SMSUserID,SMSMessage,OTEARLYDUR, BioPort, ZKPort, Canteen, Visitor, IsNepali, CreateEmpPunchDwnld,StartRealTime, TimerDur, TWIR102Port, AutoDwnDur) " & _
              "VALUES(" & String.Join(",", Enumerable.Range(0, values.Length).Select(Function(i) "@p" & i)) & ")"
            ' Opened only when needed and closed after the insert. If ExecuteNonQuery throws, the
            ' exception leaves the handler before the close and before the form is closed.
            If con.State <> ConnectionState.Open Then
                con.Open()
            End If
            cmd = New SqlCommand(qry, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(values(i), ""))
            Next
            cmd.ExecuteNonQuery()
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
        End If
        ' Copies three of the saved values into variables declared outside this form. If the box
        ' was left empty, timer already holds "10" at this point.
        IsNepali = IsNep
        TimerDur = timer
        online = IsOnline
        ' Runs only after the insert has finished and the connection is closed, and before the
        ' form closes.
        Load_Corporate_PolicySql()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps LabelControl42, the early-coming overtime toggle and GroupControl4 enabled only while
    ''' the third overtime method is checked. setDefault applies the same rule when the form is
    ''' filled.
    ''' </summary>
    Private Sub CheckEditOT3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditOT3.CheckedChanged
        If CheckEditOT3.Checked = True Then
            LabelControl42.Enabled = True
            ToggleOTisAllowedInEarlyComing.Enabled = True
            GroupControl4.Enabled = True
        Else
            LabelControl42.Enabled = False
            ToggleOTisAllowedInEarlyComing.Enabled = False
            GroupControl4.Enabled = False
        End If
    End Sub

End Class
