Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Quick update of the employees chosen in XtraEmployee (XtraEmployee.EmpQuickList): each field that is set here is
''' written to all of them; an empty field leaves theirs as it is. A new group is copied to their shift master rows.
''' </summary>
Public Class XtraEmployeeQuickEdit
    Private ulf As UserLookAndFeel

    Private Function Fields() As Dictionary(Of String, Control)
        Return New Dictionary(Of String, Control) From {{"COMPANYCODE", LookUpEditComp}, {"BRANCHCODE", LookUpEditLoc}, {"DEPARTMENTCODE", LookUpEditDept},
            {"CAT", LookUpEditCat}, {"GradeCode", LookUpEditGrade}, {"EmployeeGroupId", LookUpEditGroup}, {"ACTIVE", ComboBoxEditActive},
            {"ValidityStartDate", DateEditValidFrom}, {"ValidityEndDate", DateEditValidTo}}
    End Function

    Private Sub XtraEmployeeQuickEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        Dim lists() As String = {"COMPANYCODE, COMPANYNAME from tblCompany", "BRANCHCODE, BRANCHNAME from tblbranch", "DEPARTMENTCODE, DEPARTMENTNAME from tblDepartment",
            "CAT, CATAGORYNAME from tblCatagory", "GradeCode, GradeName from tblGrade", "GroupId, GroupName from EmployeeGroup"}
        Dim edits() As LookUpEdit = {LookUpEditComp, LookUpEditLoc, LookUpEditDept, LookUpEditCat, LookUpEditGrade, LookUpEditGroup}
        For i As Integer = 0 To edits.Length - 1
            BindCodeList(edits(i), "select " & lists(i))
        Next
        For Each c As Control In Fields().Values
            CObj(c).EditValue = Nothing
        Next
        TextEditCount.Text = XtraEmployee.EmpQuickList.Count.ToString
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Dim cols As New List(Of String), vals As New List(Of Object)
        For Each kv In Fields()
            Dim v As Object = CObj(kv.Value).EditValue
            If v IsNot Nothing AndAlso Convert.ToString(v).Trim <> "" Then cols.Add(kv.Key & " = @p" & cols.Count) : vals.Add(v)
        Next
        If cols.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Nothing to update</size>", "<size=9>dralaVia</size>")
            Exit Sub
        End If
        vals.AddRange(New Object() {USER_R, Now, Nothing})
        Dim n As Integer = cols.Count
        For Each pay As String In XtraEmployee.EmpQuickList
            vals(n + 2) = pay
            ExecSql("update TblEmployee set " & String.Join(", ", cols) & ", LastModifiedBy = @p" & n & ", LastModifiedDate = @p" & n + 1 & " where PAYCODE = @p" & n + 2, vals.ToArray)
            If LookUpEditGroup.EditValue IsNot Nothing Then
                Dim card As DataTable = FillTable("select PRESENTCARDNO from TblEmployee where PAYCODE = @p0", pay)
                If card.Rows.Count > 0 Then XtraEmployeeEdit.SetShiftMaster(pay, card.Rows(0)(0).ToString.Trim, LookUpEditGroup.EditValue.ToString.Trim)
            End If
        Next
        LogPost("Employee Quick Update; " & String.Join(",", XtraEmployee.EmpQuickList))
        Me.Close()
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
