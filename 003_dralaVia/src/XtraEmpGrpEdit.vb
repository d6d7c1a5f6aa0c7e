Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Adds an employee group when XtraEmployeeGroup.GpId is empty, and otherwise edits that group: the shift, week offs
''' and attendance rules (EmployeeGroup) that the processing reads. An edit is copied to the group's employees'
''' tblEmployeeShiftMaster rows, which hold the same rules per employee.
''' </summary>
Public Class XtraEmpGrpEdit
    Private ulf As UserLookAndFeel
    Dim GroupId As String

    Private Function Fields() As Dictionary(Of String, Control)
        Return New Dictionary(Of String, Control) From {
            {"SHIFT", LookUpEditShift}, {"SHIFTTYPE", ComboBoxEditType}, {"SHIFTPATTERN", TextEditPattern}, {"CDAYS", TextEditCDays},
            {"AUTH_SHIFTS", TextEditAuthShifts}, {"FIRSTOFFDAY", ComboBoxEditFirstOff}, {"SECONDOFFDAY", ComboBoxEditSecondOff},
            {"SECONDOFFTYPE", ComboBoxEditSecondType}, {"HALFDAYSHIFT", LookUpEditHalfShift}, {"ALTERNATE_OFF_DAYS", TextEditAltOff},
            {"OTRATE", TextEditOTRate}, {"PERMISLATEARRIVAL", TextEditLate}, {"PERMISEARLYDEPRT", TextEditEarly}, {"MAXDAYMIN", TextEditMaxDay},
            {"[TIME]", TextEditTime}, {"HALF", TextEditHalf}, {"[SHORT]", TextEditShort}, {"ISROUNDTHECLOCKWORK", CheckEditRTC},
            {"ISOT", CheckEditOT}, {"ISOS", CheckEditOS}, {"INONLY", CheckEditInOnly}, {"TWO", CheckEditTwo}, {"ISHALFDAY", CheckEditHalfDay},
            {"ISSHORT", CheckEditShort}, {"ISPUNCHALL", CheckEditPunchAll}, {"ISAUTOSHIFT", CheckEditAutoShift}, {"ISOUTWORK", CheckEditOutWork},
            {"ISTIMELOSSALLOWED", CheckEditTimeLoss}}
    End Function

    Private Sub XtraEmpGrpEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        GroupId = If(XtraEmployeeGroup.GpId, "")
        BindCodeList(LookUpEditShift, "select SHIFT from tblShiftMaster order by SHIFT")
        BindCodeList(LookUpEditHalfShift, "select SHIFT from tblShiftMaster order by SHIFT")
        Dim dt As DataTable = FillTable("select * from EmployeeGroup where GroupId = @p0", GroupId)
        If dt.Rows.Count = 0 Then GroupId = ""
        TextEditGroupId.Enabled = GroupId = ""
        TextEditGroupId.Text = GroupId
        Me.ActiveControl = If(GroupId = "", TextEditGroupId, TextEditGroupName)
        TextEditGroupName.Text = ""
        For Each kv In Fields()
            Dim v As String = If(dt.Rows.Count = 0, "", dt.Rows(0)(kv.Key.Trim("["c, "]"c)).ToString.Trim)
            If TypeOf kv.Value Is CheckEdit Then
                CType(kv.Value, CheckEdit).Checked = v = "Y"
            ElseIf TypeOf kv.Value Is TextEdit Then
                kv.Value.Text = v
            Else
                CObj(kv.Value).EditValue = If(v = "", Nothing, v)
            End If
        Next
        If dt.Rows.Count = 0 Then
            ComboBoxEditType.EditValue = "F" : ComboBoxEditFirstOff.EditValue = "SUN" : ComboBoxEditSecondOff.EditValue = "NON" : ComboBoxEditSecondType.EditValue = "F"
        Else
            TextEditGroupName.Text = dt.Rows(0)("GroupName").ToString.Trim
        End If
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Dim id As String = TextEditGroupId.Text.Trim
        If id = "" Or TextEditGroupName.Text.Trim = "" Or Convert.ToString(LookUpEditShift.EditValue).Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Group Id, Group Name, Shift " & res_man.GetString("cannot_be_empty", cul) & "</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        If GroupId = "" AndAlso FillTable("select GroupId from EmployeeGroup where GroupId = @p0", id).Rows.Count > 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Duplicate Group Id</size>", "<size=9>Error</size>")
            TextEditGroupId.Select()
            Exit Sub
        End If
        Dim cols As New List(Of String), vals As New List(Of Object)
        For Each kv In Fields()
            Dim v As Object
            If TypeOf kv.Value Is CheckEdit Then
                v = If(CType(kv.Value, CheckEdit).Checked, "Y", "N")
            ElseIf TypeOf kv.Value Is TextEdit Then
                v = If(kv.Value.Text.Trim = "", Nothing, kv.Value.Text.Trim)
            Else
                v = CObj(kv.Value).EditValue
            End If
            cols.Add(kv.Key) : vals.Add(v)
        Next
        Dim n As Integer = cols.Count
        Dim sets As String = String.Join(", ", cols.Select(Function(c, i) c & " = @p" & i))
        vals.AddRange(New Object() {TextEditGroupName.Text.Trim, USER_R, Now, id})
        If GroupId = "" Then
            ExecSql("insert into EmployeeGroup (" & String.Join(", ", cols) & ", GroupName, LastModifiedBy, LastModifiedDate, GroupId) values (" &
                String.Join(", ", Enumerable.Range(0, n + 4).Select(Function(i) "@p" & i)) & ")", vals.ToArray)
            LogPost("Employee Group Add; Group Id=" & id)
        Else
            ExecSql("update EmployeeGroup set " & sets & ", GroupName = @p" & n & ", LastModifiedBy = @p" & n + 1 & ", LastModifiedDate = @p" & n + 2 & " where GroupId = @p" & n + 3, vals.ToArray)
            ExecSql("update tblEmployeeShiftMaster set " & sets & " where PAYCODE IN (select PAYCODE from TblEmployee where EmployeeGroupId = @p" & n + 3 & ")", vals.ToArray)
            LogPost("Employee Group Update; Group Id=" & id)
        End If
        SetEmpGrpId()
        LoadGroupStruct()
        Me.Close()
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
