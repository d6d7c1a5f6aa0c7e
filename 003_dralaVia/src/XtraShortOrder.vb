''' <summary>
''' Turns the user's choice of sort option into an SQL ORDER BY clause over employee columns, some
''' grouped first by department, division or category code. The OK handler stores the clause in the
''' public shared g_SortOrder, where it stays readable after the form closes. The other button
''' closes without changing it.
''' </summary>
Public Class XtraShortOrder
    Public Shared g_SortOrder As String

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' Only the first checked box in this chain is used, so the order of the tests sets which
        ' option wins if several are checked.
        If Me.CheckPayCode.Checked = True Then
            g_SortOrder = "tblEmployee.Paycode"

        ElseIf CheckCardNum.Checked = True Then
            g_SortOrder = "tblEmployee.PresentCardNo"
        ElseIf CheckEmpName.Checked = True Then
            g_SortOrder = "tblEmployee.EmpName,tblEmployee.Paycode"

        ElseIf CheckDeptPayCode.Checked = True Then
            g_SortOrder = "tblDepartment.DepartmentCode,tblEmployee.Paycode"
        ElseIf CheckDeptCardNum.Checked = True Then
            g_SortOrder = "tblDepartment.DepartmentCode,tblEmployee.PresentCardNo"
        ElseIf CheckDeptName.Checked = True Then
            g_SortOrder = "tblDepartment.DepartmentCode,tblEmployee.EmpName"
        ElseIf CheckSectionPay.Checked = True Then
            g_SortOrder = "tblDivision.DivisionCode,tblEmployee.Paycode"
        ElseIf CheckSectionCard.Checked = True Then
            g_SortOrder = "tblDivision.DivisionCode,tblEmployee.PresentCardNo"
        ElseIf CheckSectionName.Checked = True Then
            g_SortOrder = "tblDivision.DivisionCode,tblEmployee.EmpName"

        ElseIf Me.CheckCatagoryPaycode.Checked = True Then
            g_SortOrder = "tblCatagory.Cat,tblEmployee.Paycode"
        ElseIf Me.CheckCatagoryCard.Checked = True Then
            g_SortOrder = "tblCatagory.Cat,tblEmployee.PresentCardNo"
        ElseIf Me.CheckCatName.Checked = True Then
            g_SortOrder = "tblCatagory.Cat,tblEmployee.EmpName"
        End If

        ' The prefix is added after the choice, so the field holds a complete clause ready to
        ' append to a query.
        g_SortOrder = " Order by " & g_SortOrder
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancelling leaves g_SortOrder at whatever value it last held.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
