''' <summary>
''' A report filter form that loads company, department, category, shift and grade lists into
''' multi-select grids, plus an employee grid. The Load handler fills those grids. The button
''' handler turns the grid selections and the Active check boxes into one SQL WHERE fragment, stored
''' in g_WhereClause. It then passes that fragment and the two dates to
''' CommonReport.Monthly_Performance_ow. Set_Filter_Crystal must run before the report call, because
''' the call reads g_WhereClause, which only Set_Filter_Crystal writes.
''' </summary>
Public Class XtraReportNew
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim cmd As New SqlClient.SqlCommand
    Dim cmd1 As New OleDb.OleDbCommand
    ''' <summary>
    ''' Set to 1 by the button when CheckPerformance is ticked; nothing here sets it back to another
    ''' value.
    ''' </summary>
    Dim WhichReport As Integer
    ''' <summary>
    ''' Filled by Set_Filter_Crystal and read by SimpleButton1_Click; empty means no filter.
    ''' </summary>
    Dim g_WhereClause As String
    Private Sub XtraReportNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '****Skin
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        '****End
        Me.Width = My.Computer.Screen.WorkingArea.Width
        SplitContainerControl1.Width = My.Computer.Screen.WorkingArea.Width
        ' The left panel gets 90% of the screen's working width, e.g. 1920 * 90 / 100 = 1728
        ' pixels.
        SplitContainerControl1.SplitterPosition = My.Computer.Screen.WorkingArea.Width * 90 / 100
        ' The default range runs from midnight on the first of the current month up to the current
        ' moment.
        DateEdit1.DateTime = New Date(Date.Now.Year, Date.Now.Month, 1)
        DateEdit2.EditValue = Now
        ' An empty servername selects the tblXxx1 adapters with whatever connection they already
        ' hold. Otherwise each tblXxx adapter gets the global ConnectionString before its Fill.
        If servername = "" Then
            Me.TblCompany1TableAdapter1.Fill(Me.CYNOTRADataSet.tblCompany1)
            Me.GridControlComp.DataSource = Me.CYNOTRADataSet.tblCompany1
            Me.TblDepartment1TableAdapter1.Fill(Me.CYNOTRADataSet.tblDepartment1)
            Me.GridControlDept.DataSource = Me.CYNOTRADataSet.tblDepartment1
            Me.TblCatagory1TableAdapter1.Fill(Me.CYNOTRADataSet.tblCatagory1)
            Me.GridControlCat.DataSource = Me.CYNOTRADataSet.tblCatagory1
            Me.TblShiftMaster1TableAdapter1.Fill(Me.CYNOTRADataSet.tblShiftMaster1)
            Me.GridControlShift.DataSource = Me.CYNOTRADataSet.tblShiftMaster1
            Me.TblGrade1TableAdapter1.Fill(Me.CYNOTRADataSet.tblGrade1)
            Me.GridControlGrade.DataSource = Me.CYNOTRADataSet.tblGrade1
        Else
            Me.TblCompanyTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblCompanyTableAdapter.Fill(Me.CYNOTRADataSet.tblCompany)
            Me.GridControlComp.DataSource = Me.CYNOTRADataSet.tblCompany
            Me.TblDepartmentTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblDepartmentTableAdapter.Fill(Me.CYNOTRADataSet.tblDepartment)
            Me.GridControlDept.DataSource = Me.CYNOTRADataSet.tblDepartment
            Me.TblCatagoryTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblCatagoryTableAdapter.Fill(Me.CYNOTRADataSet.tblCatagory)
            Me.GridControlCat.DataSource = Me.CYNOTRADataSet.tblCatagory
            Me.TblShiftMasterTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblShiftMasterTableAdapter.Fill(Me.CYNOTRADataSet.tblShiftMaster)
            Me.GridControlShift.DataSource = Me.CYNOTRADataSet.tblShiftMaster
            Me.TblGradeTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblGradeTableAdapter.Fill(Me.CYNOTRADataSet.tblGrade)
            Me.GridControlGrade.DataSource = Me.CYNOTRADataSet.tblGrade
        End If
        ' The employee grid is bound to EmpNonAdmin in both branches, so it does not depend on
        ' servername.
        Me.GridControlEmp.DataSource = EmpNonAdmin
        DateEdit1.DateTime = New Date(Date.Now.Year, Date.Now.Month, 1)
        DateEdit2.EditValue = Now
        SetGridFont(GridViewComp, New Font("Tahoma", 10))
        SetGridFont(GridViewEmp, New Font("Tahoma", 10))
    End Sub

    Private Sub PopupContainerEdit1_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditEmp.QueryResultValue
        ' Joins the PAYCODE of every selected employee row with ", " to form the text shown in the
        ' popup edit, e.g. "E01, E07". With no selection the text is empty.
        Dim selectedrowhandles As Integer() = GridViewEmp.GetSelectedRows
        Dim values As New System.Text.StringBuilder
        For Each selectedrowhandle As Integer In selectedrowhandles
            Dim row As DataRowView = CType(GridViewEmp.GetRow(selectedrowhandle), DataRowView)

            ' The separator goes in before every value except the first, so the text never starts
            ' or ends with a comma.
            If values.ToString.Length > 0 Then values.Append(", ")
            values.Append(row("PAYCODE"))
        Next
        e.Value = values.ToString()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim obj As New CommonReport
        If CheckPerformance.Checked = True Then
            WhichReport = 1
        End If
        Set_Filter_Crystal()
        ' Both dates are sent as "yyyy-MM-dd HH:mm:ss" text, so the report gets the exact time of
        ' each DateEdit, not just the day.
        obj.Monthly_Performance_ow("", DateEdit1.DateTime.ToString("yyyy-MM-dd HH:mm:ss"), DateEdit2.DateTime.ToString("yyyy-MM-dd HH:mm:ss"), g_WhereClause)
    End Sub
    ''' <summary>
    ''' Each selected grid adds one group of OR-ed equality tests, and the groups are joined with
    ''' AND. A grid with no selection adds no test, so it does not narrow the report.
    ''' </summary>
    Private Sub Set_Filter_Crystal()
        Dim tmp As String = ""
        Dim tmpDept As String = ""
        Dim tmpCat As String = ""
        Dim tmpEmp As String = ""
        Dim tmpShift As String = ""
        Dim tmpGrade As String = ""
        Dim tmpStatus As String = ""
        Dim S As String = ""

        Dim selectedRowHandles_Comp As Integer() = GridViewComp.GetSelectedRows()

        ' With no selection the bound is -1, which gives an empty array, and the loop below does
        ' not run.
        Dim values_Comp(selectedRowHandles_Comp.Length - 1) As Object
        Dim tmpSelect As String = ""
        For i As Integer = 0 To selectedRowHandles_Comp.Length - 1
            Dim rowHandle As Integer = selectedRowHandles_Comp(i)
            ' Group rows are skipped, so their slots in values_Comp stay Nothing and they add no
            ' test.
            If Not GridViewComp.IsGroupRow(rowHandle) Then
                values_Comp(i) = GridViewComp.GetRowCellValue(rowHandle, "COMPANYCODE")

                If tmp <> "" Then tmp &= " OR "
                tmp &= "tblEmployee.CompanyCode = "
                ' Single quotes are doubled before the value is wrapped in quotes, e.g. O'Neil
                ' becomes 'O''Neil'.
                tmp = tmp & "'" & Replace(Convert.ToString(values_Comp(i)), "'", "''") & "'"
                ' tmpSelect collects the selected company names, but nothing in this method reads
                ' it afterwards.
                tmpSelect = tmpSelect & GridViewComp.GetRowCellValue(rowHandle, "COMPANYNAME") & ", "
            End If
        Next

        Dim selectedRowHandles_Dept As Integer() = GridViewDept.GetSelectedRows()
        Dim values_Dep(selectedRowHandles_Dept.Length - 1) As Object
        For i As Integer = 0 To selectedRowHandles_Dept.Length - 1
            Dim rowHandle As Integer = selectedRowHandles_Dept(i)
            If Not GridViewDept.IsGroupRow(rowHandle) Then
                values_Dep(i) = GridViewDept.GetRowCellValue(rowHandle, "DEPARTMENTCODE")
                If tmpDept <> "" Then tmpDept &= " OR "
                tmpDept &= "tblEmployee.DepartmentCode = "
                tmpDept = tmpDept & "'" & Replace(Convert.ToString(values_Dep(i)), "'", "''") & "'"
            End If
        Next

        Dim selectedRowHandles_Cat As Integer() = GridViewCat.GetSelectedRows()
        Dim values_Cat(selectedRowHandles_Cat.Length - 1) As Object
        For i As Integer = 0 To selectedRowHandles_Cat.Length - 1
            Dim rowHandle As Integer = selectedRowHandles_Cat(i)
            If Not GridViewCat.IsGroupRow(rowHandle) Then
                values_Cat(i) = GridViewCat.GetRowCellValue(rowHandle, "CAT")
                If tmpCat <> "" Then tmpCat &= " OR "
                tmpCat &= "tblEmployee.CAT = "
                tmpCat = tmpCat & "'" & Replace(Convert.ToString(values_Cat(i)), "'", "''") & "'"
            End If
        Next

        Dim selectedRowHandles_Gr As Integer() = GridViewGrade.GetSelectedRows()
        Dim values_Gr(selectedRowHandles_Gr.Length - 1) As Object
        For i As Integer = 0 To selectedRowHandles_Gr.Length - 1
            Dim rowHandle As Integer = selectedRowHandles_Gr(i)
            If Not GridViewGrade.IsGroupRow(rowHandle) Then
                values_Gr(i) = GridViewGrade.GetRowCellValue(rowHandle, "GradeCode")
                If tmpGrade <> "" Then tmpGrade &= " OR "
                tmpGrade &= "tblEmployee.GradeCode = "
                tmpGrade = tmpGrade & "'" & Replace(Convert.ToString(values_Gr(i)), "'", "''") & "'"
            End If
        Next

        Dim selectedRowHandles_Emp As Integer() = GridViewEmp.GetSelectedRows()
        Dim values_Emp(selectedRowHandles_Emp.Length - 1) As Object

        For i As Integer = 0 To selectedRowHandles_Emp.Length - 1
            Dim rowHandle As Integer = selectedRowHandles_Emp(i)
            Dim tmpPCode As String
            If Not GridViewEmp.IsGroupRow(rowHandle) Then
                values_Emp(i) = GridViewEmp.GetRowCellValue(rowHandle, "PAYCODE")
                tmpPCode = values_Emp(i)

                If tmpEmp <> "" Then tmpEmp &= " OR "
                tmpEmp &= "tblEmployee.Paycode  = "
                tmpEmp &= "'" & Replace(tmpPCode, "'", "''") & "'"

            End If
        Next

        Dim selectedRowHandles_Shift As Integer() = GridViewShift.GetSelectedRows()

        Dim values_Shift(selectedRowHandles_Shift.Length - 1) As Object
        For i As Integer = 0 To selectedRowHandles_Shift.Length - 1
            Dim rowHandle As Integer = selectedRowHandles_Shift(i)
            If Not GridViewShift.IsGroupRow(rowHandle) Then
                values_Shift(i) = GridViewShift.GetRowCellValue(rowHandle, "SHIFT")
                If tmpShift <> "" Then tmpShift &= " OR "
                ' Both branches add the same column, so WhichReport does not change the shift
                ' test.
                If WhichReport = 1 Then
                    tmpShift &= "tblTimeRegister.ShiftAttended = "
                Else
                    tmpShift &= "tblTimeRegister.ShiftAttended = "
                End If

                tmpShift = tmpShift & "'" & Replace(Convert.ToString(values_Shift(i)), "'", "''") & "'"
            End If
        Next

        ' Ticking both status boxes, or neither, leaves tmpStatus empty, so employees of either
        ' status are included.
        If CheckEdit1.Checked = True And CheckEdit2.Checked = True Then
            tmpStatus = ""
        ElseIf CheckEdit1.Checked = True Then
            tmpStatus = "tblEmployee.Active = 'Y'"
        ElseIf CheckEdit2.Checked = True Then
            tmpStatus = "tblEmployee.Active = 'N'"
        End If

        ' Every non-empty group is added as "group) AND (", with a leading "(" only once at the
        ' start. For example, employee E1 plus Active 'Y' gives "(tblEmployee.Paycode  = 'E1') AND
        ' ( tblEmployee.Active = 'Y') AND (".
        g_WhereClause = IIf(Len(Trim(tmpEmp)) = 0, "(", "(" & Trim(tmpEmp) & ") AND (") & IIf(Len(Trim(tmpCat)) = 0, "", " " & Trim(tmpCat) & ") AND (") & IIf(Len(Trim(tmpDept)) = 0, "", " " & Trim(tmpDept) & ") AND (") & IIf(Len(Trim(tmp)) = 0, "", " " & Trim(tmp) & ") AND (") & IIf(Len(Trim(tmpShift)) = 0, "", " " & Trim(tmpShift) & ") AND (") & IIf(Len(Trim(tmpGrade)) = 0, "", " " & Trim(tmpGrade) & ") AND (") & IIf(Len(Trim(tmpStatus)) = 0, "", " " & Trim(tmpStatus) & ") AND (")

        ' If nothing was selected, only the opening "(" is left, and it is cleared so that no
        ' filter is applied.
        If g_WhereClause = "(" Then
            g_WhereClause = ""
        End If

        If Len(Trim(g_WhereClause)) <> 0 Then
            ' Removing the last five characters drops "AND (" and keeps the closing parenthesis.
            ' The example above then ends in "'Y') ", with a trailing space.
            g_WhereClause = g_WhereClause.Remove(g_WhereClause.Trim().Length - 5)
        End If
    End Sub
End Class
