Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Adds an employee when XtraEmployee.EmpId is empty, and otherwise edits that employee (TblEmployee, with the columns
''' the upload and the exports use). A new employee gets the group's rules in tblEmployeeShiftMaster and a duty roster
''' from the first of the month (or the joining date); a changed group is copied to the shift master again.
''' UserNoForTemplate/NameForTemplate hand the employee to XtraEmployeeTemplateCopy (finger template to devices).
''' </summary>
Public Class XtraEmployeeEdit
    Public Shared UserNoForTemplate As String = "", NameForTemplate As String = ""
    Private ulf As UserLookAndFeel
    Dim EmpCode As String, OldGroup As String

    ' The group's columns that tblEmployeeShiftMaster holds per employee, as XtraEmployeeUpload writes them.
    Const ShiftCols As String = "SHIFT, SHIFTTYPE, SHIFTPATTERN, SHIFTREMAINDAYS, LASTSHIFTPERFORMED, INONLY, ISPUNCHALL, ISTIMELOSSALLOWED, ALTERNATE_OFF_DAYS, CDAYS, " &
        "ISROUNDTHECLOCKWORK, ISOT, OTRATE, FIRSTOFFDAY, SECONDOFFTYPE, HALFDAYSHIFT, SECONDOFFDAY, PERMISLATEARRIVAL, PERMISEARLYDEPRT, ISAUTOSHIFT, ISOUTWORK, " &
        "MAXDAYMIN, ISOS, AUTH_SHIFTS, [TIME], [SHORT], HALF, ISHALFDAY, ISSHORT, TWO"

    Private Function Fields() As Dictionary(Of String, Control)
        Return New Dictionary(Of String, Control) From {
            {"PRESENTCARDNO", TextEditCard}, {"EMPNAME", TextEditName}, {"GUARDIANNAME", TextEditGuardian}, {"COMPANYCODE", LookUpEditComp},
            {"BRANCHCODE", LookUpEditLoc}, {"DEPARTMENTCODE", LookUpEditDept}, {"CAT", LookUpEditCat}, {"GradeCode", LookUpEditGrade},
            {"EmployeeGroupId", LookUpEditGroup}, {"DESIGNATION", TextEditDesig}, {"DateOFJOIN", DateEditJoin}, {"DateOFBIRTH", DateEditBirth},
            {"SEX", ComboBoxEditSex}, {"MachineCard", TextEditMachineCard}, {"ACTIVE", CheckEditActive}, {"ISMARRIED", CheckEditMarried},
            {"BLOODGROUP", TextEditBlood}, {"QUALIFICATION", TextEditQualification}, {"EXPERIENCE", TextEditExperience}, {"ADDRESS1", TextEditAddress1},
            {"PINCODE1", TextEditPin}, {"TELEPHONE1", TextEditMobile}, {"E_MAIL1", TextEditEmail}, {"ADDRESS2", TextEditAddress2},
            {"TELEPHONE2", TextEditUID}, {"PINCODE2", TextEditPAN}, {"bankCODE", LookUpEditBank}, {"BankAcc", TextEditBankAcc}, {"PFNO", TextEditPFNo},
            {"ESINO", TextEditESINo}, {"DESPANSARYCODE", LookUpEditDisp}, {"ValidityStartDate", DateEditValidFrom}, {"ValidityEndDate", DateEditValidTo},
            {"Leavingdate", DateEditLeaving}, {"LeavingReason", TextEditLeavingReason}}
    End Function

    Private Sub XtraEmployeeEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        BindCodeList(LookUpEditComp, "select COMPANYCODE, COMPANYNAME from tblCompany order by COMPANYCODE")
        BindCodeList(LookUpEditLoc, "select BRANCHCODE, BRANCHNAME from tblbranch order by BRANCHCODE")
        BindCodeList(LookUpEditDept, "select DEPARTMENTCODE, DEPARTMENTNAME from tblDepartment order by DEPARTMENTCODE")
        BindCodeList(LookUpEditCat, "select CAT, CATAGORYNAME from tblCatagory order by CAT")
        BindCodeList(LookUpEditGrade, "select GradeCode, GradeName from tblGrade order by GradeCode")
        BindCodeList(LookUpEditGroup, "select GroupId, GroupName from EmployeeGroup order by GroupId")
        BindCodeList(LookUpEditBank, "select BANKCODE, BANKNAME from tblBank order by BANKCODE")
        BindCodeList(LookUpEditDisp, "select DESPANSARYCODE, DESPANSARYNAME from tblDESPANSARY order by DESPANSARYCODE")
        EmpCode = If(XtraEmployee.EmpId, "")
        Dim dt As DataTable = FillTable("select * from TblEmployee where PAYCODE = @p0", EmpCode)
        If dt.Rows.Count = 0 Then EmpCode = ""
        TextEditPaycode.Enabled = EmpCode = ""
        TextEditPaycode.Text = EmpCode
        Me.ActiveControl = If(EmpCode = "", TextEditPaycode, TextEditCard)
        SimpleButtonFinger.Enabled = EmpCode <> ""
        For Each kv In Fields()
            Dim v As Object = If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(kv.Key))
            If TypeOf v Is String Then v = v.Trim
            If TypeOf kv.Value Is CheckEdit Then
                CType(kv.Value, CheckEdit).Checked = Convert.ToString(v) = "Y"
            ElseIf TypeOf kv.Value Is TextEdit Then
                kv.Value.Text = Convert.ToString(v)
            ElseIf TypeOf kv.Value Is DateEdit Then
                CType(kv.Value, DateEdit).EditValue = If(IsDate(v) AndAlso CDate(v).Year > 1900, v, Nothing)
            Else
                CObj(kv.Value).EditValue = If(IsDBNull(v), Nothing, v)
            End If
        Next
        OldGroup = Convert.ToString(LookUpEditGroup.EditValue)
        If EmpCode = "" Then
            CheckEditActive.Checked = True
            DateEditJoin.DateTime = Now.Date
            ComboBoxEditSex.EditValue = "M"
            DateEditValidFrom.DateTime = Now.Date
            DateEditValidTo.DateTime = New Date(2099, 12, 31)
            For Each l As LookUpEdit In {LookUpEditComp, LookUpEditLoc, LookUpEditDept, LookUpEditCat, LookUpEditGrade, LookUpEditGroup}
                Dim src As DataTable = l.Properties.DataSource
                If src.Rows.Count > 0 Then l.EditValue = src.Rows(0)(0)
            Next
        End If
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Dim pay As String = TextEditPaycode.Text.Trim, card As String = TextEditCard.Text.Trim
        If IsNumeric(card) Then card = Convert.ToInt64(card).ToString("000000000000") : TextEditCard.Text = card
        For Each l As Control In {TextEditPaycode, TextEditCard, TextEditName, LookUpEditComp, LookUpEditLoc, LookUpEditDept, LookUpEditCat, LookUpEditGrade, LookUpEditGroup, DateEditJoin}
            If Convert.ToString(If(TypeOf l Is TextEdit, l.Text, CObj(l).EditValue)).Trim = "" Then
                XtraMessageBox.Show(ulf, "<size=10>" & Controls("Label" & l.Name).Text.TrimEnd(" "c, "*"c, ":"c) & " " & res_man.GetString("cannot_be_empty", cul) & "</size>", "<size=9>Error</size>")
                l.Select()
                Exit Sub
            End If
        Next
        If EmpCode = "" AndAlso FillTable("select PAYCODE from TblEmployee where PAYCODE = @p0", pay).Rows.Count > 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Duplicate Paycode</size>", "<size=9>Error</size>")
            TextEditPaycode.Select()
            Exit Sub
        End If
        If FillTable("select PAYCODE from TblEmployee where PRESENTCARDNO = @p0 and PAYCODE <> @p1", card, pay).Rows.Count > 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Duplicate User Number</size>", "<size=9>Error</size>")
            TextEditCard.Select()
            Exit Sub
        End If
        Dim cols As New List(Of String), vals As New List(Of Object)
        For Each kv In Fields()
            Dim v As Object
            If TypeOf kv.Value Is CheckEdit Then
                v = If(CType(kv.Value, CheckEdit).Checked, "Y", "N")
            ElseIf TypeOf kv.Value Is TextEdit Then
                v = kv.Value.Text.Trim
            Else
                v = CObj(kv.Value).EditValue
            End If
            cols.Add(kv.Key) : vals.Add(v)
        Next
        vals.AddRange(New Object() {USER_R, Now, pay})
        Dim n As Integer = cols.Count, grp As String = Convert.ToString(LookUpEditGroup.EditValue).Trim
        If EmpCode = "" Then
            ExecSql("insert into TblEmployee (" & String.Join(", ", cols) & ", LastModifiedBy, LastModifiedDate, PAYCODE) values (" &
                String.Join(", ", Enumerable.Range(0, n + 3).Select(Function(i) "@p" & i)) & ")", vals.ToArray)
            SetShiftMaster(pay, card, grp)
            Dim start As Date = New Date(Now.Year, Now.Month, 1)
            If DateEditJoin.DateTime.Date > start Then start = DateEditJoin.DateTime.Date
            Dim g As DataTable = FillTable("select Id from EmployeeGroup where GroupId = @p0", grp)
            Dim wo As String = ""
            If g.Rows.Count > 0 AndAlso GetInt(g.Rows(0)(0).ToString) < EmpGrpArr.Length Then wo = EmpGrpArr(GetInt(g.Rows(0)(0).ToString)).g_Wo_Include
            Call New Common().DutyRoster(pay, start.ToString("yyyy-MM-dd"), wo)
            LogPost("Employee Add; Paycode: " & pay)
        Else
            ExecSql("update TblEmployee set " & String.Join(", ", cols.Select(Function(c, i) c & " = @p" & i)) & ", LastModifiedBy = @p" & n & ", LastModifiedDate = @p" & n + 1 & " where PAYCODE = @p" & n + 2, vals.ToArray)
            If grp <> OldGroup Then
                SetShiftMaster(pay, card, grp)
            Else
                ExecSql("update tblEmployeeShiftMaster set CARDNO = @p0 where PAYCODE = @p1", card, pay)
            End If
            LogPost("Employee Update; Paycode: " & pay)
        End If
        UserNoForTemplate = card
        NameForTemplate = TextEditName.Text.Trim
        Me.Close()
    End Sub

    ' The employee's tblEmployeeShiftMaster row, taken from the group.
    Friend Shared Sub SetShiftMaster(ByVal pay As String, ByVal card As String, ByVal grp As String)
        ExecSql("delete from tblEmployeeShiftMaster where PAYCODE = @p0", pay)
        ExecSql("insert into tblEmployeeShiftMaster (PAYCODE, CARDNO, " & ShiftCols & ") select @p0, @p1, " & ShiftCols & " from EmployeeGroup where GroupId = @p2", pay, card, grp)
    End Sub

    Private Sub SimpleButtonFinger_Click(sender As Object, e As EventArgs) Handles SimpleButtonFinger.Click
        UserNoForTemplate = TextEditCard.Text.Trim
        NameForTemplate = TextEditName.Text.Trim
        XtraEmployeeTemplateCopy.ShowDialog()
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
