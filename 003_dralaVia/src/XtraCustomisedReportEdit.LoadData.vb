' Loads the saved customised-report layout from the CustomisedReport table into this control's
' editors, and decides which prefix fields can be edited. For each report column there is a check
' editor plus a caption box and a position box, and one group of date, format and prefix settings.
' The database path depends on Common.servername: Access uses OleDb on Common.con1, anything else
' uses SqlClient on Common.con. If the table is empty, every editor is reset to "N", blank text or
' the first format. loadData and the two CheckedChanged handlers apply the same enable rule, so a
' change to that rule must be made in all three places.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class XtraCustomisedReportEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Reads only the first row of the query result and copies it field by field into the editors,
    ''' or resets them all when no row exists. It then syncs the prefix text boxes' Enabled state
    ''' with their check editors.
    ''' </summary>
    Private Sub loadData()
        Dim adap As SqlDataAdapter
        Dim adapA As OleDbDataAdapter
        Dim sSql As String
        ' Only Tables(0) and Rows(0) are used below, so any rows after the first are ignored.
        Dim ds As New DataSet
        ' Every column is read later by name, so the table must contain each one, or the DataRow
        ' indexer throws when loading.
        sSql = "select * from CustomisedReport"

        ' This is an exact string comparison against "Access", so any other value, including a
        ' differently cased one, takes the SQL Server branch. Fill opens and closes a closed
        ' connection by itself, so neither branch opens one explicitly.
        If Common.servername = "Access" Then
            adapA = New OleDbDataAdapter(sSql, Common.con1)
            adapA.Fill(ds)
        Else
            adap = New SqlDataAdapter(sSql, Common.con)
            adap.Fill(ds)
        End If
        ' An empty table means no layout has been saved yet, so every column is switched off and
        ' all captions and positions are cleared.
        If ds.Tables(0).Rows.Count = 0 Then
            CheckEmpPay.EditValue = "N"
            CheckEmpName.EditValue = "N"
            CheckUserNo.EditValue = "N"
            CheckCompany.EditValue = "N"
            CheckLocation.EditValue = "N"
            CheckDept.EditValue = "N"
            CheckGrade.EditValue = "N"
            CheckCat.EditValue = "N"
            CheckEmpGrp.EditValue = "N"
            CheckShift.EditValue = "N"
            CheckShiftStart.EditValue = "N"
            CheckShiftEnd.EditValue = "N"
            CheckIN1.EditValue = "N"
            CheckOut1.EditValue = "N"
            CheckIN2.EditValue = "N"
            CheckOut2.EditValue = "N"
            CheckStatus.EditValue = "N"
            CheckHourWorked.EditValue = "N"
            CheckLate.EditValue = "N"
            CheckEarlyDeparture.EditValue = "N"
            CheckOT.EditValue = "N"
            CheckOS.EditValue = "N"
            CheckGName.EditValue = "N"
            CheckDes.EditValue = "N"
            CheckDoj.EditValue = "N"
            CheckGender.EditValue = "N"

            ' The first item of the format list becomes the default, because there is no stored
            ' "Format" value to select.
            ComboBKType.SelectedIndex = 0
            CheckPrefixPreCard.EditValue = "N"
            CheckPrefixPrePaycode.EditValue = "N"
            CheckEditUID.EditValue = "N"

            ' Caption boxes, one for each report column, blanked in the same order as the check
            ' editors above.
            TextPayCap.Text = ""
            TextNameCap.Text = ""
            TextUserNoCap.Text = ""
            TextComCap.Text = ""
            TextLocCap.Text = ""
            TextDeptCap.Text = ""
            TextGradeCap.Text = ""
            TextCatCap.Text = ""
            TextEmpGrpCap.Text = ""
            TextSAttCap.Text = ""
            TextShiftStartCap.Text = ""
            TextShiftEndCap.Text = ""
            TextIn1Cap.Text = ""
            TextOut1Cap.Text = ""
            TextIn2Cap.Text = ""
            TextOut2Cap.Text = ""
            TextStatusCap.Text = ""
            TextHourWorkedCap.Text = ""
            TextLateCap.Text = ""
            TextEarlyDCap.Text = ""
            TextOTCap.Text = ""
            TextOSCap.Text = ""
            TextGNameCap.Text = ""
            TextDesCap.Text = ""
            TextDojCap.Text = ""
            TextGenCap.Text = ""

            ' Position boxes are cleared to empty text rather than a number. Any parsing of
            ' positions must therefore cope with blanks.
            TextPayPos.Text = ""
            TextNamePos.Text = ""
            TextUserNoPos.Text = ""
            TextComPos.Text = ""
            TextLocPos.Text = ""
            TextDeptPos.Text = ""
            TextGradPos.Text = ""
            TextCatPos.Text = ""
            TextEmpGrpPos.Text = ""
            TextSAttPos.Text = ""
            TextShiftStartPos.Text = ""
            TextShiftEndPos.Text = ""
            TextIn1Pos.Text = ""
            TextOut1Pos.Text = ""
            TextIn2Pos.Text = ""
            TextOut2Pos.Text = ""
            TextStatusPos.Text = ""
            TextHourWorkedPos.Text = ""
            TextLatePos.Text = ""
            TextEarlyDPos.Text = ""
            TextOTPos.Text = ""
            TextOSPos.Text = ""
            TextGNamePos.Text = ""
            TextDesPos.Text = ""
            TextDojPos.Text = ""
            TextGenPos.Text = ""

            TextDateFormat.Text = ""

            ' Both prefix length and text pairs are cleared. They are also disabled below because
            ' both prefix flags are now "N".
            TextPriFixLenghtPre.Text = ""
            TextPriTextPre.Text = ""

            TextPriFixLenghtPay.Text = ""
            TextPriTextPay.Text = ""

            ' The date column, excess lunch, UID and temperature groups each have their own flag,
            ' caption and position, and are reset separately from the main block.
            CheckDate.EditValue = "N"
            TextDateCap.Text = ""
            TextDatePos.Text = ""

            CheckExcessLunch.EditValue = "N"
            TextExcessLunchCap.Text = ""
            TextExcessLunchPos.Text = ""

            TextUidCap.Text = ""
            TextUidPos.Text = ""

            ' Unlike the other check editors here, this one is cleared through Checked rather than
            ' by assigning "N" to EditValue. Its EditValue therefore becomes whatever its
            ' unchecked value is.
            CheckTempR.Checked = False
            TextTempRCap.Text = ""
            TextTempRPos.Text = ""

        Else
            ' ToString turns a DBNull column into an empty string, so null fields load as blanks
            ' instead of throwing. Trim strips padding. The stored string goes straight into
            ' EditValue, so it shows as checked or unchecked only if it matches that editor's
            ' checked or unchecked value.
            CheckEmpPay.EditValue = ds.Tables(0).Rows(0)("Paycode").ToString.Trim
            CheckEmpName.EditValue = ds.Tables(0).Rows(0)("Name").ToString.Trim
            CheckUserNo.EditValue = ds.Tables(0).Rows(0)("CardNumber").ToString.Trim
            CheckCompany.EditValue = ds.Tables(0).Rows(0)("Company").ToString.Trim
            CheckLocation.EditValue = ds.Tables(0).Rows(0)("Location").ToString.Trim
            CheckDept.EditValue = ds.Tables(0).Rows(0)("Department").ToString.Trim
            CheckGrade.EditValue = ds.Tables(0).Rows(0)("Grade").ToString.Trim
            CheckCat.EditValue = ds.Tables(0).Rows(0)("Catagory").ToString.Trim
            CheckEmpGrp.EditValue = ds.Tables(0).Rows(0)("EmpGrp").ToString.Trim
            CheckShift.EditValue = ds.Tables(0).Rows(0)("SHIFTATTENDED").ToString.Trim
            CheckShiftStart.EditValue = ds.Tables(0).Rows(0)("SHIFTSTARTTIME").ToString.Trim
            CheckShiftEnd.EditValue = ds.Tables(0).Rows(0)("SHIFTENDTIME").ToString.Trim
            CheckIN1.EditValue = ds.Tables(0).Rows(0)("IN1").ToString.Trim
            CheckOut1.EditValue = ds.Tables(0).Rows(0)("OUT1").ToString.Trim
            CheckIN2.EditValue = ds.Tables(0).Rows(0)("IN2").ToString.Trim
            CheckOut2.EditValue = ds.Tables(0).Rows(0)("OUT2").ToString.Trim
            CheckStatus.EditValue = ds.Tables(0).Rows(0)("STATUS").ToString.Trim
            CheckHourWorked.EditValue = ds.Tables(0).Rows(0)("HOURSWORKED").ToString.Trim
            CheckLate.EditValue = ds.Tables(0).Rows(0)("LATEARRIVAL").ToString.Trim
            CheckEarlyDeparture.EditValue = ds.Tables(0).Rows(0)("EARLYDEPARTURE").ToString.Trim
            CheckOT.EditValue = ds.Tables(0).Rows(0)("OTDURATION").ToString.Trim
            CheckOS.EditValue = ds.Tables(0).Rows(0)("OSDURATION").ToString.Trim
            CheckGName.EditValue = ds.Tables(0).Rows(0)("GuardianName").ToString.Trim
            CheckDes.EditValue = ds.Tables(0).Rows(0)("Designation").ToString.Trim
            CheckDoj.EditValue = ds.Tables(0).Rows(0)("DateOfJoining").ToString.Trim
            CheckGender.EditValue = ds.Tables(0).Rows(0)("Gender").ToString.Trim


            ' Captions come from the matching "<Column>Cap" field of the same row. For example,
            ' "PaycodeCap" fills TextPayCap.
            TextPayCap.Text = ds.Tables(0).Rows(0)("PaycodeCap").ToString.Trim
            TextNameCap.Text = ds.Tables(0).Rows(0)("NameCap").ToString.Trim
            TextUserNoCap.Text = ds.Tables(0).Rows(0)("CardNumberCap").ToString.Trim
            TextComCap.Text = ds.Tables(0).Rows(0)("CompanyCap").ToString.Trim
            TextLocCap.Text = ds.Tables(0).Rows(0)("LocationCap").ToString.Trim
            TextDeptCap.Text = ds.Tables(0).Rows(0)("DepartmentCap").ToString.Trim
            TextGradeCap.Text = ds.Tables(0).Rows(0)("GradeCap").ToString.Trim
            TextCatCap.Text = ds.Tables(0).Rows(0)("CatagoryCap").ToString.Trim
            TextEmpGrpCap.Text = ds.Tables(0).Rows(0)("EmpGrpCap").ToString.Trim
            TextSAttCap.Text = ds.Tables(0).Rows(0)("SHIFTATTENDEDCap").ToString.Trim
            TextShiftStartCap.Text = ds.Tables(0).Rows(0)("SHIFTSTARTTIMECap").ToString.Trim
            TextShiftEndCap.Text = ds.Tables(0).Rows(0)("SHIFTENDTIMECap").ToString.Trim
            TextIn1Cap.Text = ds.Tables(0).Rows(0)("IN1Cap").ToString.Trim
            TextOut1Cap.Text = ds.Tables(0).Rows(0)("OUT1Cap").ToString.Trim
            TextIn2Cap.Text = ds.Tables(0).Rows(0)("IN2Cap").ToString.Trim
            TextOut2Cap.Text = ds.Tables(0).Rows(0)("OUT2Cap").ToString.Trim
            TextStatusCap.Text = ds.Tables(0).Rows(0)("STATUSCap").ToString.Trim
            TextHourWorkedCap.Text = ds.Tables(0).Rows(0)("HOURSWORKEDCap").ToString.Trim
            TextLateCap.Text = ds.Tables(0).Rows(0)("LATEARRIVALCap").ToString.Trim
            TextEarlyDCap.Text = ds.Tables(0).Rows(0)("EARLYDEPARTURECap").ToString.Trim
            TextOTCap.Text = ds.Tables(0).Rows(0)("OTDURATIONCap").ToString.Trim
            TextOSCap.Text = ds.Tables(0).Rows(0)("OSDURATIONCap").ToString.Trim
            TextGNameCap.Text = ds.Tables(0).Rows(0)("GuardianNameCap").ToString.Trim
            TextDesCap.Text = ds.Tables(0).Rows(0)("DesignationCap").ToString.Trim
            TextDojCap.Text = ds.Tables(0).Rows(0)("DateOfJoiningCap").ToString.Trim
            TextGenCap.Text = ds.Tables(0).Rows(0)("GenderCap").ToString.Trim

            ' Positions come from "<Column>Pos" fields and are loaded as plain text, with no
            ' numeric check at this point.
            TextPayPos.Text = ds.Tables(0).Rows(0)("PaycodePos").ToString.Trim
            TextNamePos.Text = ds.Tables(0).Rows(0)("NamePos").ToString.Trim
            TextUserNoPos.Text = ds.Tables(0).Rows(0)("CardNumberPos").ToString.Trim
            TextComPos.Text = ds.Tables(0).Rows(0)("CompanyPos").ToString.Trim
            TextLocPos.Text = ds.Tables(0).Rows(0)("LocationPos").ToString.Trim
            TextDeptPos.Text = ds.Tables(0).Rows(0)("DepartmentPos").ToString.Trim
            TextGradPos.Text = ds.Tables(0).Rows(0)("GradePos").ToString.Trim
            TextCatPos.Text = ds.Tables(0).Rows(0)("CatagoryPos").ToString.Trim
            TextEmpGrpPos.Text = ds.Tables(0).Rows(0)("EmpGrpPos").ToString.Trim
            TextSAttPos.Text = ds.Tables(0).Rows(0)("SHIFTATTENDEDPos").ToString.Trim
            TextShiftStartPos.Text = ds.Tables(0).Rows(0)("SHIFTSTARTTIMEPos").ToString.Trim
            TextShiftEndPos.Text = ds.Tables(0).Rows(0)("SHIFTENDTIMEPos").ToString.Trim
            TextIn1Pos.Text = ds.Tables(0).Rows(0)("IN1Pos").ToString.Trim
            TextOut1Pos.Text = ds.Tables(0).Rows(0)("OUT1Pos").ToString.Trim
            TextIn2Pos.Text = ds.Tables(0).Rows(0)("IN2Pos").ToString.Trim
            TextOut2Pos.Text = ds.Tables(0).Rows(0)("OUT2Pos").ToString.Trim
            TextStatusPos.Text = ds.Tables(0).Rows(0)("STATUSPos").ToString.Trim
            TextHourWorkedPos.Text = ds.Tables(0).Rows(0)("HOURSWORKEDPos").ToString.Trim
            TextLatePos.Text = ds.Tables(0).Rows(0)("LATEARRIVALPos").ToString.Trim
            TextEarlyDPos.Text = ds.Tables(0).Rows(0)("EARLYDEPARTUREPos").ToString.Trim
            TextOTPos.Text = ds.Tables(0).Rows(0)("OTDURATIONPos").ToString.Trim
            TextOSPos.Text = ds.Tables(0).Rows(0)("OSDURATIONPos").ToString.Trim
            TextGNamePos.Text = ds.Tables(0).Rows(0)("GuardianNamePos").ToString.Trim
            TextDesPos.Text = ds.Tables(0).Rows(0)("DesignationPos").ToString.Trim
            TextDojPos.Text = ds.Tables(0).Rows(0)("DateOfJoiningPos").ToString.Trim
            TextGenPos.Text = ds.Tables(0).Rows(0)("GenderPos").ToString.Trim

            ' The format is set by value here but by index in the empty branch. A stored value
            ' that is not in the list will not map to the first item.
            ComboBKType.EditValue = ds.Tables(0).Rows(0)("Format").ToString.Trim
            TextDateFormat.Text = ds.Tables(0).Rows(0)("DateFormat").ToString.Trim

            ' Card-number prefix settings are a flag ("PreIsPrifix"), a length and a text. The
            ' paycode group below follows the same layout with its "Pay" columns.
            CheckPrefixPreCard.EditValue = ds.Tables(0).Rows(0)("PreIsPrifix").ToString.Trim
            TextPriFixLenghtPre.Text = ds.Tables(0).Rows(0)("PreLength").ToString.Trim
            TextPriTextPre.Text = ds.Tables(0).Rows(0)("PreText").ToString.Trim

            CheckPrefixPrePaycode.EditValue = ds.Tables(0).Rows(0)("PayIsPrefix").ToString.Trim
            TextPriFixLenghtPay.Text = ds.Tables(0).Rows(0)("PayLength").ToString.Trim
            TextPriTextPay.Text = ds.Tables(0).Rows(0)("PayText").ToString.Trim

            ' The date column uses its own field names ("DateCol", "DateColCap", "DateColPos")
            ' rather than the "<Column>Cap/Pos" pattern.
            CheckDate.EditValue = ds.Tables(0).Rows(0)("DateCol").ToString.Trim
            TextDateCap.Text = ds.Tables(0).Rows(0)("DateColCap").ToString.Trim
            TextDatePos.Text = ds.Tables(0).Rows(0)("DateColPos").ToString.Trim

            CheckExcessLunch.EditValue = ds.Tables(0).Rows(0)("EXCLUNCHHOURS").ToString.Trim
            TextExcessLunchCap.Text = ds.Tables(0).Rows(0)("EXCLUNCHHOURSCap").ToString.Trim
            TextExcessLunchPos.Text = ds.Tables(0).Rows(0)("EXCLUNCHHOURSPos").ToString.Trim

            ' The UID editors are loaded from the TELEPHONE2 columns, not from columns named after
            ' UID.
            CheckEditUID.EditValue = ds.Tables(0).Rows(0)("TELEPHONE2").ToString.Trim
            TextUidCap.Text = ds.Tables(0).Rows(0)("TELEPHONE2Cap").ToString.Trim
            TextUidPos.Text = ds.Tables(0).Rows(0)("TELEPHONE2Pos").ToString.Trim

            ' The temperature flag is loaded through EditValue, the same way as the other flags in
            ' this branch.
            CheckTempR.EditValue = ds.Tables(0).Rows(0)("Temperature").ToString.Trim
            TextTempRCap.Text = ds.Tables(0).Rows(0)("TemperatureCap").ToString.Trim
            TextTempRPos.Text = ds.Tables(0).Rows(0)("TemperaturePos").ToString.Trim
        End If

        ' The enable rule is applied explicitly after loading. If a loaded value leaves the check
        ' state unchanged, CheckedChanged does not fire, and the text boxes could otherwise keep a
        ' stale Enabled state. For example, if the flag is already unchecked and loads as
        ' unchecked, only this block disables the boxes.
        If CheckPrefixPreCard.Checked = True Then
            TextPriFixLenghtPre.Enabled = True
            TextPriTextPre.Enabled = True
        Else
            TextPriFixLenghtPre.Enabled = False
            TextPriTextPre.Enabled = False
        End If
        ' The same rule applies to the paycode prefix pair, which is controlled by its own flag
        ' and is independent of the card-number pair.
        If CheckPrefixPrePaycode.Checked = True Then
            TextPriFixLenghtPay.Enabled = True
            TextPriTextPay.Enabled = True
        Else
            TextPriFixLenghtPay.Enabled = False
            TextPriTextPay.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Keeps the card-number prefix length and text editable only while the prefix flag is checked.
    ''' The rule matches the one at the end of loadData.
    ''' </summary>
    Private Sub CheckPrefixPreCard_CheckedChanged(sender As Object, e As EventArgs) Handles CheckPrefixPreCard.CheckedChanged
        If CheckPrefixPreCard.Checked = True Then
            TextPriFixLenghtPre.Enabled = True
            TextPriTextPre.Enabled = True
        Else
            TextPriFixLenghtPre.Enabled = False
            TextPriTextPre.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the paycode prefix length and text editable only while the paycode prefix flag is
    ''' checked. The rule matches the one at the end of loadData.
    ''' </summary>
    Private Sub CheckPrefixPrePaycode_CheckedChanged(sender As Object, e As EventArgs) Handles CheckPrefixPrePaycode.CheckedChanged
        If CheckPrefixPrePaycode.Checked = True Then
            TextPriFixLenghtPay.Enabled = True
            TextPriTextPay.Enabled = True
        Else
            TextPriFixLenghtPay.Enabled = False
            TextPriTextPay.Enabled = False
        End If
    End Sub
End Class
