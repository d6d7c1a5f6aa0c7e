' Saves the layout settings for a customised report and keeps the column order numbers on the form
' consistent as fields are ticked and unticked. The save handler reads each field's check box
' value, caption text and position text. It checks that the paycode field is included and that any
' date pattern round-trips, then writes the values into the CustomisedReport table through an
' OleDb connection when servername is "Access", or a SqlClient connection otherwise. Each field
' check box has a CheckedChanged handler that passes its paired position box to one of two
' helpers: ticking assigns the next number after the highest position in use, while unticking
' clears the box and shifts every higher position down by one. Both helpers do nothing while
' pageload is True.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Partial Public Class XtraCustomisedReportEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Gathers every setting from the form and validates it, then writes it as an INSERT or an
    ''' UPDATE depending on whether CustomisedReport already holds rows. A failed validation shows a
    ''' message and leaves the table untouched. Database errors are not caught here, so they
    ''' propagate out of the handler.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        ' Each check box value is read as a string. A paycode value of "N" means the paycode field
        ' is not selected, and the save stops before any database work.
        Dim Pay As String = CheckEmpPay.EditValue
        If Pay = "N" Then
            XtraMessageBox.Show(ulf, "<size=10>Employee Paycode must be selected</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        ' None of the remaining field flags is validated. Whatever each check box returns is
        ' stored as is, and a Nothing value is later turned into an empty string by Prm.
        Dim Name As String = CheckEmpName.EditValue
        Dim UserNo As String = CheckUserNo.EditValue
        Dim Com As String = CheckCompany.EditValue
        Dim Loc As String = CheckLocation.EditValue
        Dim Dept As String = CheckDept.EditValue
        Dim Grade As String = CheckGrade.EditValue
        Dim Cat As String = CheckCat.EditValue
        Dim EmpGrp As String = CheckEmpGrp.EditValue

        '-------------------- SHIFT wise Field ---------------------------
        Dim Shift As String = CheckShift.EditValue
        Dim ShiftStart As String = CheckShiftStart.EditValue
        Dim ShiftEnd As String = CheckShiftEnd.EditValue
        Dim IN1 As String = CheckIN1.EditValue
        Dim Out1 As String = CheckOut1.EditValue
        Dim IN2 As String = CheckIN2.EditValue
        Dim Out2 As String = CheckOut2.EditValue
        Dim Status As String = CheckStatus.EditValue
        Dim HourWoeked As String = CheckHourWorked.EditValue
        Dim Late As String = CheckLate.EditValue
        Dim Earyd As String = CheckEarlyDeparture.EditValue
        Dim OT As String = CheckOT.EditValue
        Dim OSD As String = CheckOS.EditValue
        Dim GName As String = CheckGName.EditValue
        Dim Desg As String = CheckDes.EditValue
        Dim DOJ As String = CheckDoj.EditValue
        Dim Gender As String = CheckGender.EditValue

        '--------------------- CAPTIONS  -------------------------
        Dim PayCap As String = TextPayCap.Text.Trim
        ' Captions are trimmed but not checked, so an empty caption box is saved as an empty
        ' string.
        Dim NameCap As String = TextNameCap.Text.Trim
        Dim UserNoCap As String = TextUserNoCap.Text.Trim
        Dim ComCap As String = TextComCap.Text.Trim
        Dim LocCap As String = TextLocCap.Text.Trim
        Dim DeptCap As String = TextDeptCap.Text.Trim
        Dim GradeCap As String = TextGradeCap.Text.Trim
        Dim CatCap As String = TextCatCap.Text.Trim
        Dim EmpGrpCap As String = TextEmpGrpCap.Text.Trim

        Dim SAttCap As String = TextSAttCap.Text.Trim
        Dim ShiftStartCap As String = TextShiftStartCap.Text.Trim
        Dim ShiftEndCap As String = TextShiftEndCap.Text.Trim
        Dim IN1Cap As String = TextIn1Cap.Text.Trim
        Dim Out1Cap As String = TextOut1Cap.Text.Trim
        Dim IN2Cap As String = TextIn2Cap.Text.Trim
        Dim Out2Cap As String = TextOut2Cap.Text.Trim
        Dim StatusCap As String = TextStatusCap.Text.Trim
        Dim HourWokedCap As String = TextHourWorkedCap.Text.Trim
        Dim LateCap As String = TextLateCap.Text.Trim
        Dim EaryCap As String = TextEarlyDCap.Text.Trim
        Dim OTCap As String = TextOTCap.Text.Trim
        Dim OSDCap As String = TextOSCap.Text.Trim
        Dim GNameCap As String = TextGNameCap.Text.Trim
        Dim DesgCap As String = TextDesCap.Text.Trim
        Dim DOJCap As String = TextDojCap.Text.Trim
        Dim GenderCap As String = TextGenCap.Text.Trim

        '------------------- POIZITION ------------------
        Dim PayPos As String = TextPayPos.Text.Trim
        ' Positions are saved as the trimmed text of each box, not as numbers, so blanks and
        ' non-numeric entries reach the table unchanged. The CheckedChanged helpers below are what
        ' keep these boxes numbered.
        Dim NamePos As String = TextNamePos.Text.Trim
        Dim UserNoPos As String = TextUserNoPos.Text.Trim
        Dim ComPos As String = TextComPos.Text.Trim
        Dim LocPos As String = TextLocPos.Text.Trim
        Dim DeptPos As String = TextDeptPos.Text.Trim
        Dim GradPos As String = TextGradPos.Text.Trim
        Dim CatPos As String = TextCatPos.Text.Trim
        Dim EmpGrpPos As String = TextEmpGrpPos.Text.Trim

        Dim SAttPos As String = TextSAttPos.Text.Trim
        Dim ShiftStartPos As String = TextShiftStartPos.Text.Trim
        Dim ShiftEndPos As String = TextShiftEndPos.Text.Trim
        Dim IN1Pos As String = TextIn1Pos.Text.Trim
        Dim Out1Pos As String = TextOut1Pos.Text.Trim
        Dim IN2Pos As String = TextIn2Pos.Text.Trim
        Dim Out2Pos As String = TextOut2Pos.Text.Trim
        Dim StatusPos As String = TextStatusPos.Text.Trim
        Dim HourWokedPos As String = TextHourWorkedPos.Text.Trim
        Dim LatePos As String = TextLatePos.Text.Trim
        Dim EaryPos As String = TextEarlyDPos.Text.Trim
        Dim OTPos As String = TextOTPos.Text.Trim
        Dim OSDPos As String = TextOSPos.Text.Trim
        Dim GNamePos As String = TextGNamePos.Text.Trim
        Dim DesgPos As String = TextDesPos.Text.Trim
        Dim DOJPos As String = TextDojPos.Text.Trim
        Dim GenderPos As String = TextGenPos.Text.Trim

        '---------------------- FOR BACKDATE WHETHER IS yyyy/mm/dd format OR dd/mm/YYYY -------------------
        Dim Format As String = CType(ComboBKType.EditValue, String)
        ' ComboBKType's value is stored in the Format column and this free-text pattern in
        ' DateFormat. An empty pattern skips the check below.
        Dim DateFormat As String = TextDateFormat.Text.Trim
        Dim mdate As String = ""
        Dim mdatevari As DateTime

        If DateFormat <> "" Then
            Try
                ' A format is accepted only if today's date, written with it, can be parsed back
                ' to today with that same format, or else by Convert.ToDateTime under the current
                ' culture. Either step failing ends up in the Catch. The parsed value is not used after this test.
                mdate = Strings.Format(Date.Now, DateFormat)
                ' For example, "yyyy-MM-dd" formats and parses back to today, so it is accepted at
                ' once. A time-only pattern such as "HH:mm" parses to a date of 1/1/0001 because
                ' NoCurrentDateDefault is set, so it falls through to Convert.ToDateTime, which
                ' accepts a bare time and lets that pattern through as well.
                If Not DateTime.TryParseExact(mdate, DateFormat, System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.NoCurrentDateDefault, mdatevari) OrElse mdatevari.Date <> Date.Today Then
                    mdatevari = Convert.ToDateTime(mdate)
                End If
            Catch ex As Exception
                ' Resets the pointer to the default before the error is shown, then moves focus
                ' back to the pattern box so the user can correct it.
                Me.Cursor = Cursors.Default
                XtraMessageBox.Show(ulf, "<size=10>Invalid Date Format</size>", "<size=9>Error</size>")
                TextDateFormat.Select()
                Exit Sub
            End Try
        End If
        ''Pre Fix
        Dim PreIsPrefix As String = CheckPrefixPreCard.EditValue
        ' When the card prefix option is unticked, its length and text are saved as empty strings,
        ' whatever the boxes still show. The check box value itself is still stored in
        ' PreIsPrifix.
        Dim PreLen As String = TextPriFixLenghtPre.Text.Trim
        Dim PreAAdd As String = TextPriTextPre.Text.Trim
        If CheckPrefixPreCard.Checked = False Then
            PreLen = ""
            PreAAdd = ""
        End If
        Dim PayIsPrefix As String = CheckPrefixPrePaycode.EditValue
        Dim PayLen As String = TextPriFixLenghtPay.Text.Trim
        Dim PayAdd As String = TextPriTextPay.Text.Trim
        ' The paycode prefix follows the same rule: if it is unticked, PayLength and PayText are
        ' saved empty.
        If CheckPrefixPrePaycode.Checked = False Then
            PayLen = ""
            PayAdd = ""
        End If
        Dim DateCol As String = CheckDate.EditValue

        Dim DateCap As String = TextDateCap.Text.Trim
        Dim DatePos As String = TextDatePos.Text.Trim

        ' The excess-lunch value, caption and position are written to the EXCLUNCHHOURS columns.
        Dim EXLUNCHHOURS As String = CheckExcessLunch.EditValue

        Dim EXLUNCHHOURSCap As String = TextExcessLunchCap.Text.Trim
        Dim EXLUNCHHOURSPos As String = TextExcessLunchPos.Text.Trim

        ' The UID value, caption and position are written to the TELEPHONE2 columns.
        Dim EditUID As String = CheckEditUID.EditValue

        Dim EditUIDCap As String = TextUidCap.Text.Trim
        Dim EditUIDPos As String = TextUidPos.Text.Trim


        'temp
        Dim TempR As String = CheckTempR.EditValue

        ' These go to the Temperature columns. TextTempRPos is not in the helpers' box list, so it
        ' takes no part in the automatic numbering and holds whatever the user types.
        Dim TempRCap As String = TextTempRCap.Text.Trim
        Dim TempRPos As String = TextTempRPos.Text.Trim

        Dim ds As New DataSet
        ' Every row is loaded only to learn whether the table is empty; the row contents are never
        ' read.
        Dim sSql As String = "select * from CustomisedReport"
        ' servername picks the provider. "Access" uses the OleDb connection con1, and any other
        ' value uses the SqlClient connection con. The same test later decides the placeholder
        ' style and which connection runs the statement, so all three choices always agree.
        If servername = "Access" Then
            Dim sdw As New OleDbDataAdapter(sSql, con1)
            sdw.Fill(ds)
        Else
            Dim sdw As New SqlDataAdapter(sSql, con)
            sdw.Fill(ds)
        End If

        ' Collects the values in the same order that their placeholders are written into the SQL
        ' text.
        Dim sqlParams As New List(Of String)
        ' Prm records a value and returns the placeholder to splice into the SQL: "?" for Access,
        ' or "@pN" for SQL Server, where N is the value's index in sqlParams. VB evaluates the
        ' concatenation left to right, so the first call gets @p0, the second @p1, and so on,
        ' matching the order in which values are added to the command later. Nothing becomes an
        ' empty string, so no column is written as NULL from here.
        Dim Prm As Func(Of String, String) = Function(value As String)
                                                 If value Is Nothing Then value = ""
                                                 sqlParams.Add(value)
                                                 If servername = "Access" Then Return "?"
                                                 Return "@p" & (sqlParams.Count - 1)
                                             End Function

        ' On an empty table a single row is inserted with 98 values, which are @p0 to @p97 on SQL
        ' Server. The column list and the VALUES list must stay in the same order, because each
        ' placeholder fills the column at the same place. Note that UserNo goes to CardNumber.
        If ds.Tables(0).Rows.Count = 0 Then
            sSql = "INSERT INTO [CustomisedReport]([Paycode],[Name],[CardNumber] ,[Company],[Location],[Department] ,[Grade],[Catagory],[EmpGrp],[SHIFTATTENDED],[SHIFTSTARTTIME] ,[SHIFTENDTIME],[IN1],[OUT1],[IN2],[OUT2],[STATUS],[HOURSWORKED],[LATEARRIVAL],[EARLYDEPARTURE],[OTDURATION],[OSDURATION],[GuardianName],[Designation],[DateOfJoining],[Gender],[PaycodeCap],[NameCap],[CardNumberCap],[CompanyCap],[LocationCap],[DepartmentCap],[GradeCap],[CatagoryCap],[EmpGrpCap],[SHIFTATTENDEDCap],[SHIFTSTARTTIMECap],[SHIFTENDTIMECap],[IN1Cap],[OUT1Cap],[IN2Cap],[OUT2Cap],[STATUSCap],[HOURSWORKEDCap],[LATEARRIVALCap],[EARLYDEPARTURECap],[OTDURATIONCap],[OSDURATIONCap],[GuardianNameCap],[DesignationCap],[DateOfJoiningCap],[GenderCap],[PaycodePos],[NamePos],[CardNumberPos],[CompanyPos],[LocationPos],[DepartmentPos],[GradePos],[CatagoryPos],[EmpGrpPos],[SHIFTATTENDEDPos],[SHIFTSTARTTIMEPos],[SHIFTENDTIMEPos],[IN1Pos],[OUT1Pos],[IN2Pos],[OUT2Pos],[STATUSPos],[HOURSWORKEDPos],[LATEARRIVALPos],[EARLYDEPARTUREPos],[OTDURATIONPos],[OSDURATIONPos],[GuardianNamePos],[DesignationPos],[DateOfJoiningPos],[GenderPos],[Format],[DateFormat],[PreIsPrifix],[PreLength],[PreText],[PayIsPrefix],[PayLength],[PayText],[DateCol],[DateColCap],[DateColPos],[EXCLUNCHHOURS],[EXCLUNCHHOURSCap],[EXCLUNCHHOURSPos], [TELEPHONE2],[TELEPHONE2Cap],[TELEPHONE2Pos],[Temperature],[TemperatureCap],[TemperaturePos]) VALUES(" & Prm(Pay) & "," & Prm(Name) & "," & Prm(UserNo) & "," & Prm(Com) & "," & Prm(Loc) & "," & Prm(Dept) & "," & Prm(Grade) & ", " & Prm(Cat) & "," & Prm(EmpGrp) & "," & Prm(Shift) & "," & Prm(ShiftStart) & "," & Prm(ShiftEnd) & "," & Prm(IN1) & "," & Prm(Out1) & ", " & Prm(IN2) & "," & Prm(Out2) & "," & Prm(Status) & "," & Prm(HourWoeked) & "," & Prm(Late) & "," & Prm(Earyd) & "," & Prm(OT) & ", " & Prm(OSD) & "," & Prm(GName) & "," & Prm(Desg) & "," & Prm(DOJ) & "," & Prm(Gender) & "," & Prm(PayCap) & "," & Prm(NameCap) & ", " & Prm(UserNoCap) & "," & Prm(ComCap) & "," & Prm(LocCap) & "," & Prm(DeptCap) & "," & Prm(GradeCap) & "," & Prm(CatCap) & "," & Prm(EmpGrpCap) & "," & Prm(SAttCap) & "," & Prm(ShiftStartCap) & "," & Prm(ShiftEndCap) & "," & Prm(IN1Cap) & "," & Prm(Out1Cap) & "," & Prm(IN2Cap) & "," & Prm(Out2Cap) & "," & Prm(StatusCap) & "," & Prm(HourWokedCap) & "," & Prm(LateCap) & "," & Prm(EaryCap) & "," & Prm(OTCap) & "," & Prm(OSDCap) & "," & Prm(GNameCap) & "," & Prm(DesgCap) & "," & Prm(DOJCap) & "," & Prm(GenderCap) & "," & Prm(PayPos) & "," & Prm(NamePos) & "," & Prm(UserNoPos) & "," & Prm(ComPos) & "," & Prm(LocPos) & "," & Prm(DeptPos) & "," & Prm(GradPos) & "," & Prm(CatPos) & "," & Prm(EmpGrpPos) & "," & Prm(SAttPos) & "," & Prm(ShiftStartPos) & "," & Prm(ShiftEndPos) & "," & Prm(IN1Pos) & "," & Prm(Out1Pos) & "," & Prm(IN2Pos) & "," & Prm(Out2Pos) & "," & Prm(StatusPos) & "," & Prm(HourWokedPos) & "," & Prm(LatePos) & "," & Prm(EaryPos) & "," & Prm(OTPos) & "," & Prm(OSDPos) & "," & Prm(GNamePos) & "," & Prm(DesgPos) & "," & Prm(DOJPos) & "," & Prm(GenderPos) & "," & Prm(Format) & "," & Prm(DateFormat) & "," & Prm(PreIsPrefix) & "," & Prm(PreLen) & "," & Prm(PreAAdd) & "," & Prm(PayIsPrefix) & "," & Prm(PayLen) & "," & Prm(PayAdd) & "," & Prm(DateCol) & "," & Prm(DateCap) & "," & Prm(DatePos) & "," & Prm(EXLUNCHHOURS) & "," & Prm(EXLUNCHHOURSCap) & "," & Prm(EXLUNCHHOURSPos) & ", " & Prm(EditUID) & "," & Prm(EditUIDCap) & "," & Prm(EditUIDPos) & "," & Prm(TempR) & "," & Prm(TempRCap) & "," & Prm(TempRPos) & ")"

        Else

            ' Otherwise the UPDATE has no WHERE clause, so every existing row receives the same 98
            ' values. Because this handler only inserts when the table is empty, it leaves the
            ' table with one row when it is the only writer.
            sSql = "UPDATE [CustomisedReport] SET [Paycode] =  " & Prm(Pay) & " ,[Name] =  " & Prm(Name) & " ,[CardNumber] =  " & Prm(UserNo) & " ,[Company] =  " & Prm(Com) & " ,[Location] =  " & Prm(Loc) & " ,[Department] =  " & Prm(Dept) & " ,[Grade] =  " & Prm(Grade) & " ,[Catagory] =  " & Prm(Cat) & " ,[EmpGrp] =  " & Prm(EmpGrp) & " ,[SHIFTATTENDED] =  " & Prm(Shift) & " ,[SHIFTSTARTTIME] =  " & Prm(ShiftStart) & " ,[SHIFTENDTIME] =  " & Prm(ShiftEnd) & " ,[IN1] =  " & Prm(IN1) & " ,[OUT1] =  " & Prm(Out1) & " ,[IN2] =  " & Prm(IN2) & " ,[OUT2] =  " & Prm(Out2) & " ,[STATUS] =  " & Prm(Status) & " ,[HOURSWORKED] =  " & Prm(HourWoeked) & " ,[LATEARRIVAL] =  " & Prm(Late) & " ,[EARLYDEPARTURE] =  " & Prm(Earyd) & " ,[OTDURATION] =  " & Prm(OT) & " ,[OSDURATION] =  " & Prm(OSD) & " ,[GuardianName] =  " & Prm(GName) & " ,[Designation] =  " & Prm(Desg) & " ,[DateOfJoining] =  " & Prm(DOJ) & " ,[Gender] =  " & Prm(Gender) & " ,[PaycodeCap] =  " & Prm(PayCap) & " ,[NameCap] =  " & Prm(NameCap) & " ,[CardNumberCap] =  " & Prm(UserNoCap) & " ,[CompanyCap] =  " & Prm(ComCap) & " ,[LocationCap] =  " & Prm(LocCap) & " ,[DepartmentCap] =  " & Prm(DeptCap) & " ,[GradeCap] =  " & Prm(GradeCap) & " ,[CatagoryCap] =  " & Prm(CatCap) & " ,[EmpGrpCap] =  " & Prm(EmpGrpCap) & " ,[SHIFTATTENDEDCap] =  " & Prm(SAttCap) & " ,[SHIFTSTARTTIMECap] =  " & Prm(ShiftStartCap) & " ,[SHIFTENDTIMECap] =  " & Prm(ShiftEndCap) & " ,[IN1Cap] =  " & Prm(IN1Cap) & " ,[OUT1Cap] =  " & Prm(Out1Cap) & " ,[IN2Cap] =  " & Prm(IN2Cap) & " ,[OUT2Cap] =  " & Prm(Out2Cap) & " ,[STATUSCap] =  " & Prm(StatusCap) & " ,[HOURSWORKEDCap] =  " & Prm(HourWokedCap) & " ,[LATEARRIVALCap] =  " & Prm(LateCap) & " ,[EARLYDEPARTURECap] =  " & Prm(EaryCap) & " ,[OTDURATIONCap] =  " & Prm(OTCap) & " ,[OSDURATIONCap] =  " & Prm(OSDCap) & " ,[GuardianNameCap] =  " & Prm(GNameCap) & " ,[DesignationCap] =  " & Prm(DesgCap) & " ,[DateOfJoiningCap] =  " & Prm(DOJCap) & " ,[GenderCap] =  " & Prm(GenderCap) & " ,[PaycodePos] =  " & Prm(PayPos) & " ,[NamePos] =  " & Prm(NamePos) & " ,[CardNumberPos] =  " & Prm(UserNoPos) & " ,[CompanyPos] =  " & Prm(ComPos) & " ,[LocationPos] =  " & Prm(LocPos) & " ,[DepartmentPos] =  " & Prm(DeptPos) & " ,[GradePos] =  " & Prm(GradPos) & " ,[CatagoryPos] =  " & Prm(CatPos) & " ,[EmpGrpPos] =  " & Prm(EmpGrpPos) & " ,[SHIFTATTENDEDPos] =  " & Prm(SAttPos) & " ,[SHIFTSTARTTIMEPos] =  " & Prm(ShiftStartPos) & " ,[SHIFTENDTIMEPos] =  " & Prm(ShiftEndPos) & " ,[IN1Pos] =  " & Prm(IN1Pos) & " ,[OUT1Pos] =  " & Prm(Out1Pos) & " ,[IN2Pos] =  " & Prm(IN2Pos) & " ,[OUT2Pos] =  " & Prm(Out2Pos) & " ,[STATUSPos] =  " & Prm(StatusPos) & " ,[HOURSWORKEDPos] =  " & Prm(HourWokedPos) & " ,[LATEARRIVALPos] =  " & Prm(LatePos) & " ,[EARLYDEPARTUREPos] =  " & Prm(EaryPos) & " ,[OTDURATIONPos] =  " & Prm(OTPos) & " ,[OSDURATIONPos] =  " & Prm(OSDPos) & " ,[GuardianNamePos] =  " & Prm(GNamePos) & " ,[DesignationPos] =  " & Prm(DesgPos) & " ,[DateOfJoiningPos] =  " & Prm(DOJPos) & " ,[GenderPos] =  " & Prm(GenderPos) & " ,[Format] =  " & Prm(Format) & " ,[DateFormat] =  " & Prm(DateFormat) & " ,[PreIsPrifix] =  " & Prm(PreIsPrefix) & " ,[PreLength] =  " & Prm(PreLen) & " ,[PreText] =  " & Prm(PreAAdd) & " ,[PayIsPrefix] =  " & Prm(PayIsPrefix) & " ,[PayLength] =  " & Prm(PayLen) & " ,[PayText] =  " & Prm(PayAdd) & " ,[DateCol] =  " & Prm(DateCol) & " ,[DateColCap] =  " & Prm(DateCap) & " ,[DateColPos] =  " & Prm(DatePos) & " ,[EXCLUNCHHOURS] =  " & Prm(EXLUNCHHOURS) & " ,[EXCLUNCHHOURSCap] =  " & Prm(EXLUNCHHOURSCap) & " ,[EXCLUNCHHOURSPos] =  " & Prm(EXLUNCHHOURSPos) & " ,[TELEPHONE2] =  " & Prm(EditUID) & " ,[TELEPHONE2Cap] =  " & Prm(EditUIDCap) & " ,[TELEPHONE2Pos] =  " & Prm(EditUIDPos) & " ,[Temperature] =  " & Prm(TempR) & " ,[TemperatureCap] =  " & Prm(TempRCap) & " ,[TemperaturePos] =  " & Prm(TempRPos) & " "

        End If


        If servername = "Access" Then
            ' The connection is opened only if it is not already open, and it is closed after the
            ' statement runs, whatever state it was found in. If ExecuteNonQuery throws, the close
            ' line is skipped and the connection stays open.
            If con1.State = ConnectionState.Open Then

            Else
                con1.Open()
            End If
            cmd1 = New OleDbCommand(sSql, con1)
            ' OleDb matches parameters by position, not by name, so the "@p" names only label
            ' them. What matters is that they are added in sqlParams order, the same order as the
            ' "?" marks.
            For i As Integer = 0 To sqlParams.Count - 1
                cmd1.Parameters.AddWithValue("@p" & i, sqlParams(i))
            Next
            cmd1.ExecuteNonQuery()
            If con1.State <> ConnectionState.Closed Then con1.Close()

        Else
            If con.State = ConnectionState.Open Then

            Else
                con.Open()
            End If
            cmd = New SqlCommand(sSql, con)
            ' SqlClient matches parameters by name, so each name here must be "@p" plus the same
            ' index that Prm used when it wrote the placeholder.
            For i As Integer = 0 To sqlParams.Count - 1
                cmd.Parameters.AddWithValue("@p" & i, sqlParams(i))
            Next
            cmd.ExecuteNonQuery()
            If con.State <> ConnectionState.Closed Then con.Close()

        End If
        ' Reached only after the statement completes; an exception from the database leaves the
        ' handler before this line.
        XtraMessageBox.Show(ulf, "<size=10>Saved Successfully </size>", "<size=9>Success</size>")


    End Sub
    ''' <summary>
    ''' Gives a newly ticked field the next position: the highest whole number found across the 29
    ''' position boxes, plus one. Text that Convert.ToInt32 rejects, including blank, counts as 0.
    ''' With boxes holding 1, 2 and 4 and the rest blank, the target gets 5; with every box blank it
    ''' gets 1. Gaps are not filled. The target box is itself in the list, so any number it already
    ''' holds takes part. Nothing is returned, and callers ignore the result.
    ''' </summary>
    Private Function setPosTextBoxChecked(control As DevExpress.XtraEditors.TextEdit)
        If pageload = False Then

            ' p starts at 0 and holds the running maximum. The comparison below and the final p +
            ' 1 are numeric, so the box receives the text of a number.
            Dim p As String = 0
            Dim txtarr() As DevExpress.XtraEditors.TextEdit = {TextPayPos, TextNamePos, TextUserNoPos, TextComPos, TextLocPos, TextDeptPos, TextGradPos, TextCatPos, TextEmpGrpPos, TextGNamePos, TextDesPos, TextDojPos, TextGenPos, TextSAttPos, TextShiftStartPos, TextShiftEndPos, TextIn1Pos, TextOut1Pos, TextIn2Pos, TextOut2Pos, TextStatusPos, TextHourWorkedPos, TextLatePos, TextEarlyDPos, TextOTPos, TextOSPos, TextDatePos, TextExcessLunchPos, TextUidPos}
            For Each tx As DevExpress.XtraEditors.TextEdit In txtarr
                Dim val As Integer = 0
                Try
                    val = Convert.ToInt32(tx.Text)
                Catch ex As Exception

                End Try
                If val > p Then
                    p = Convert.ToInt32(tx.Text)
                End If
            Next
            control.Text = p + 1
        End If
    End Function
    ''' <summary>
    ''' Removes an unticked field from the order and closes the gap. Every box whose number is
    ''' greater than the target's is reduced by one, then the target is cleared. For example, with
    ''' positions 1, 2, 3 and 4, unticking the field at 2 turns 3 into 2 and 4 into 3 and blanks
    ''' that field's box. If the target is already blank, no other box changes. Boxes whose text
    ''' does not convert count as 0 and are left alone.
    ''' </summary>
    Private Function setPosTextBoxUnChecked(control As DevExpress.XtraEditors.TextEdit)
        If pageload = False Then


            Dim txtarr() As DevExpress.XtraEditors.TextEdit = {TextPayPos, TextNamePos, TextUserNoPos, TextComPos, TextLocPos, TextDeptPos, TextGradPos, TextCatPos, TextEmpGrpPos, TextGNamePos, TextDesPos, TextDojPos, TextGenPos, TextSAttPos, TextShiftStartPos, TextShiftEndPos, TextIn1Pos, TextOut1Pos, TextIn2Pos, TextOut2Pos, TextStatusPos, TextHourWorkedPos, TextLatePos, TextEarlyDPos, TextOTPos, TextOSPos, TextDatePos, TextExcessLunchPos, TextUidPos}
            For Each tx As DevExpress.XtraEditors.TextEdit In txtarr
                Dim val As Integer = 0
                Try
                    val = Convert.ToInt32(tx.Text)
                Catch ex As Exception

                End Try
                ' The target's own number is never greater than itself, so the target is not
                ' reduced before it is cleared at the end.
                If control.Text <> "" Then
                    If val > control.Text Then
                        ' The box text is converted to a number, reduced by one and written back
                        ' as text.
                        tx.Text = tx.Text - 1
                    End If
                End If
            Next
            control.Text = ""
        End If
    End Function

    ''' <summary>
    ''' Every field check box below follows this pattern: ticking numbers its paired position box
    ''' through setPosTextBoxChecked, and unticking removes it through setPosTextBoxUnChecked. The
    ''' pairing is written out in each handler, so a new field needs its own handler, and its
    ''' position box must be added to both helpers' lists.
    ''' </summary>
    Private Sub CheckEmpPay_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEmpPay.CheckedChanged
        If CheckEmpPay.Checked = True Then
            setPosTextBoxChecked(TextPayPos)

        Else
            setPosTextBoxUnChecked(TextPayPos)
        End If
    End Sub

    Private Sub CheckEmpName_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEmpName.CheckedChanged
        If CheckEmpName.Checked = True Then
            setPosTextBoxChecked(TextNamePos)

        Else
            setPosTextBoxUnChecked(TextNamePos)
        End If
    End Sub

    ''' <summary>
    ''' The user-number position box feeds the CardNumberPos column when saved.
    ''' </summary>
    Private Sub CheckUserNo_CheckedChanged(sender As Object, e As EventArgs) Handles CheckUserNo.CheckedChanged
        If CheckUserNo.Checked = True Then
            setPosTextBoxChecked(TextUserNoPos)

        Else
            setPosTextBoxUnChecked(TextUserNoPos)
        End If
    End Sub

    Private Sub CheckCompany_CheckedChanged(sender As Object, e As EventArgs) Handles CheckCompany.CheckedChanged
        If CheckCompany.Checked = True Then
            setPosTextBoxChecked(TextComPos)

        Else
            setPosTextBoxUnChecked(TextComPos)
        End If
    End Sub

    Private Sub CheckLocation_CheckedChanged(sender As Object, e As EventArgs) Handles CheckLocation.CheckedChanged
        If CheckLocation.Checked = True Then
            setPosTextBoxChecked(TextLocPos)

        Else
            setPosTextBoxUnChecked(TextLocPos)
        End If
    End Sub

    Private Sub CheckDept_CheckedChanged(sender As Object, e As EventArgs) Handles CheckDept.CheckedChanged
        If CheckDept.Checked = True Then
            setPosTextBoxChecked(TextDeptPos)

        Else
            setPosTextBoxUnChecked(TextDeptPos)
        End If
    End Sub

    Private Sub CheckGrade_CheckedChanged(sender As Object, e As EventArgs) Handles CheckGrade.CheckedChanged
        If CheckGrade.Checked = True Then
            setPosTextBoxChecked(TextGradPos)
        Else
            setPosTextBoxUnChecked(TextGradPos)
        End If
    End Sub

    Private Sub CheckCat_CheckedChanged(sender As Object, e As EventArgs) Handles CheckCat.CheckedChanged
        If CheckCat.Checked = True Then
            setPosTextBoxChecked(TextCatPos)

        Else
            setPosTextBoxUnChecked(TextCatPos)
        End If
    End Sub

    Private Sub CheckEmpGrp_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEmpGrp.CheckedChanged
        If CheckEmpGrp.Checked = True Then
            setPosTextBoxChecked(TextEmpGrpPos)

        Else
            setPosTextBoxUnChecked(TextEmpGrpPos)
        End If
    End Sub

    Private Sub CheckGName_CheckedChanged(sender As Object, e As EventArgs) Handles CheckGName.CheckedChanged
        If CheckGName.Checked = True Then
            setPosTextBoxChecked(TextGNamePos)

        Else
            setPosTextBoxUnChecked(TextGNamePos)
        End If
    End Sub

    Private Sub CheckDes_CheckedChanged(sender As Object, e As EventArgs) Handles CheckDes.CheckedChanged
        If CheckDes.Checked = True Then
            setPosTextBoxChecked(TextDesPos)

        Else
            setPosTextBoxUnChecked(TextDesPos)
        End If
    End Sub

    Private Sub CheckDoj_CheckedChanged(sender As Object, e As EventArgs) Handles CheckDoj.CheckedChanged
        If CheckDoj.Checked = True Then
            setPosTextBoxChecked(TextDojPos)

        Else
            setPosTextBoxUnChecked(TextDojPos)
        End If
    End Sub

    Private Sub CheckGender_CheckedChanged(sender As Object, e As EventArgs) Handles CheckGender.CheckedChanged
        If CheckGender.Checked = True Then
            setPosTextBoxChecked(TextGenPos)

        Else
            setPosTextBoxUnChecked(TextGenPos)
        End If
    End Sub

    ''' <summary>
    ''' The shift-attended field pairs with TextSAttPos, which is saved as SHIFTATTENDEDPos.
    ''' </summary>
    Private Sub CheckShift_CheckedChanged(sender As Object, e As EventArgs) Handles CheckShift.CheckedChanged
        If CheckShift.Checked = True Then
            setPosTextBoxChecked(TextSAttPos)

        Else
            setPosTextBoxUnChecked(TextSAttPos)
        End If
    End Sub

    Private Sub CheckShiftStart_CheckedChanged(sender As Object, e As EventArgs) Handles CheckShiftStart.CheckedChanged
        If CheckShiftStart.Checked = True Then
            setPosTextBoxChecked(TextShiftStartPos)

        Else
            setPosTextBoxUnChecked(TextShiftStartPos)
        End If
    End Sub

    Private Sub CheckShiftEnd_CheckedChanged(sender As Object, e As EventArgs) Handles CheckShiftEnd.CheckedChanged
        If CheckShiftEnd.Checked = True Then
            setPosTextBoxChecked(TextShiftEndPos)

        Else
            setPosTextBoxUnChecked(TextShiftEndPos)
        End If
    End Sub

    Private Sub CheckIN1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckIN1.CheckedChanged
        If CheckIN1.Checked = True Then
            setPosTextBoxChecked(TextIn1Pos)

        Else
            setPosTextBoxUnChecked(TextIn1Pos)
        End If
    End Sub

    Private Sub CheckOut1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckOut1.CheckedChanged
        If CheckOut1.Checked = True Then
            setPosTextBoxChecked(TextOut1Pos)

        Else
            setPosTextBoxUnChecked(TextOut1Pos)
        End If
    End Sub

    Private Sub CheckIN2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckIN2.CheckedChanged
        If CheckIN2.Checked = True Then
            setPosTextBoxChecked(TextIn2Pos)

        Else
            setPosTextBoxUnChecked(TextIn2Pos)
        End If
    End Sub

    Private Sub CheckOut2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckOut2.CheckedChanged
        If CheckOut2.Checked = True Then
            setPosTextBoxChecked(TextOut2Pos)

        Else
            setPosTextBoxUnChecked(TextOut2Pos)
        End If
    End Sub

    Private Sub CheckStatus_CheckedChanged(sender As Object, e As EventArgs) Handles CheckStatus.CheckedChanged
        If CheckStatus.Checked = True Then
            setPosTextBoxChecked(TextStatusPos)

        Else
            setPosTextBoxUnChecked(TextStatusPos)
        End If
    End Sub

    Private Sub CheckHourWorked_CheckedChanged(sender As Object, e As EventArgs) Handles CheckHourWorked.CheckedChanged
        If CheckHourWorked.Checked = True Then
            setPosTextBoxChecked(TextHourWorkedPos)

        Else
            setPosTextBoxUnChecked(TextHourWorkedPos)
        End If
    End Sub

    Private Sub CheckLate_CheckedChanged(sender As Object, e As EventArgs) Handles CheckLate.CheckedChanged
        If CheckLate.Checked = True Then
            setPosTextBoxChecked(TextLatePos)

        Else
            setPosTextBoxUnChecked(TextLatePos)
        End If
    End Sub

    Private Sub CheckEarlyDeparture_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEarlyDeparture.CheckedChanged
        If CheckEarlyDeparture.Checked = True Then
            setPosTextBoxChecked(TextEarlyDPos)

        Else
            setPosTextBoxUnChecked(TextEarlyDPos)
        End If
    End Sub

    Private Sub CheckOT_CheckedChanged(sender As Object, e As EventArgs) Handles CheckOT.CheckedChanged
        If CheckOT.Checked = True Then
            setPosTextBoxChecked(TextOTPos)

        Else
            setPosTextBoxUnChecked(TextOTPos)
        End If
    End Sub

    Private Sub CheckOS_CheckedChanged(sender As Object, e As EventArgs) Handles CheckOS.CheckedChanged
        If CheckOS.Checked = True Then
            setPosTextBoxChecked(TextOSPos)

        Else
            setPosTextBoxUnChecked(TextOSPos)
        End If
    End Sub

    ''' <summary>
    ''' TextDatePos is in the helpers' list, so the date column shares one numbering sequence with
    ''' the employee and shift fields.
    ''' </summary>
    Private Sub CheckDate_CheckedChanged(sender As Object, e As EventArgs) Handles CheckDate.CheckedChanged
        If CheckDate.Checked = True Then
            setPosTextBoxChecked(TextDatePos)

        Else
            setPosTextBoxUnChecked(TextDatePos)
        End If
    End Sub

    Private Sub CheckExcessLunch_CheckedChanged(sender As Object, e As EventArgs) Handles CheckExcessLunch.CheckedChanged
        If CheckExcessLunch.Checked = True Then
            setPosTextBoxChecked(TextExcessLunchPos)

        Else
            setPosTextBoxUnChecked(TextExcessLunchPos)
        End If
    End Sub

    ''' <summary>
    ''' The UID position shares the same sequence and is saved to TELEPHONE2Pos.
    ''' </summary>
    Private Sub CheckEditUID_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditUID.CheckedChanged
        If CheckEditUID.Checked = True Then
            setPosTextBoxChecked(TextUidPos)

        Else
            setPosTextBoxUnChecked(TextUidPos)
        End If
    End Sub

    Private Sub CheckTempR_CheckedChanged(sender As Object, e As EventArgs) Handles CheckTempR.CheckedChanged

    End Sub
End Class
