Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Adds an employee group when XtraEmployeeGroup.GpId is empty, and otherwise edits that group.
''' </summary>
Public Class XtraEmpGrpEdit
    Private ulf As UserLookAndFeel

    Private Sub XtraEmpGrpEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetDefaultValue()
    End Sub

    Private Sub SetDefaultValue()
        Dim dt As DataTable = FillTable("select * from EmployeeGroup where GroupId = @p0", If(XtraEmployeeGroup.GpId, ""))
        TextEditGroupId.Enabled = dt.Rows.Count = 0
        ComboBoxEditType.SelectedIndex = 0
        If dt.Rows.Count = 0 Then Exit Sub
        TextEditGroupId.Text = dt.Rows(0)("GroupId").ToString.Trim : TextEditGroupName.Text = dt.Rows(0)("GroupName").ToString.Trim
        TextEditShift.Text = dt.Rows(0)("SHIFT").ToString.Trim : ComboBoxEditType.EditValue = dt.Rows(0)("SHIFTTYPE").ToString.Trim
        CheckEditRTC.Checked = dt.Rows(0)("ISROUNDTHECLOCKWORK").ToString.Trim = "Y"
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        If TextEditGroupId.Text.Trim = "" Or TextEditGroupName.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Group Id, Group Name " & res_man.GetString("cannot_be_empty", cul) & "</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim vals() As Object = {TextEditGroupId.Text.Trim, TextEditGroupName.Text.Trim, TextEditShift.Text.Trim, Convert.ToString(ComboBoxEditType.EditValue), If(CheckEditRTC.Checked, "Y", "N"), USER_R, Now}
        If TextEditGroupId.Enabled Then
            ExecSql("insert into EmployeeGroup (GroupId, GroupName, SHIFT, SHIFTTYPE, ISROUNDTHECLOCKWORK, LastModifiedBy, LastModifiedDate) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", vals)
        Else
            ExecSql("update EmployeeGroup set GroupName = @p1, SHIFT = @p2, SHIFTTYPE = @p3, ISROUNDTHECLOCKWORK = @p4, LastModifiedBy = @p5, LastModifiedDate = @p6 where GroupId = @p0", vals)
        End If
        SetEmpGrpId()
        LoadGroupStruct()
        LogPost("Employee Group Save; Group Id=" & TextEditGroupId.Text.Trim)
        Me.Close()
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
