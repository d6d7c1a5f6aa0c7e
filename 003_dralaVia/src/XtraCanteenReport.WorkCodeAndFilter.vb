' Builds a day-by-day count of canteen punches per employee and work code, and the SQL filter that
' narrows it, plus small helpers for popup editors, number formatting and a scratch table.
' Set_Filter_Crystal turns the selections in the company, department, category, grade, employee,
' shift and branch grids and the two active checkboxes into g_WhereClause.
' XL_Monthly_WorkCodeWiseGrid appends g_WhereClause to its query, so the filter must be built
' before the report runs. The report fills the shared tbl and the title string
' frodatetodatetoReportGrid, then opens XtraReportGrid. Every database step branches on
' servername: "Access" uses con1 with OLE DB, and anything else uses con with SqlClient.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Drawing
Partial Public Class XtraCanteenReport
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Runs one query per day from DateEdit1 to DateEdit2 inclusive and lays the results out in
    ''' tbl. Each day gets a date row, then one row per employee with a count under each work code
    ''' column, then a blank separator row.
    ''' </summary>
    Public Sub XL_Monthly_WorkCodeWiseGrid(ByVal strsortorder As String)
        Dim tb As String
        Dim paycode As String
        Dim z As Integer
        Dim z1 As Integer
        Dim cntrecord As Integer
        Dim ds2 As New DataSet
        Dim x1 As String

        ' A sort order set in XtraShortOrder replaces the argument whenever it is non-empty.
        If XtraShortOrder.g_SortOrder <> "" Then
            strsortorder = XtraShortOrder.g_SortOrder
        End If

        ' GetCompanies is called only while g_CompanyNames is blank or whitespace.
        If Len(Trim(g_CompanyNames)) = 0 Then GetCompanies()
        Dim i As Integer
        Dim company_str As String = ""

        Dim sSql As String
        Dim adap As SqlDataAdapter
        Dim adapA As OleDbDataAdapter
        Dim ds1 As New DataSet

        ' The file name is timestamped to the second and sits under Reports beside the executable.
        ' Page, line and department state is reset for a fresh report.
        mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\dralaVia_" & Now.ToString("yyyyMMddHHmmss") & ".xls"
        mstrDepartmentCode = " "
        mintPageNo = 1
        mintLine = 1
        mblnCheckReport = False

        ' After this step, mealFilter holds an SQL fragment built from the meal code. "A" means
        ' no PURPOSE filter.
        Dim mealFilter As String
        If g_RepMealtype = "A" Then
            mealFilter = ""
        Else
            ' Any other value is quoted as the PURPOSE value. For example, L gives AND PURPOSE=
            ' 'L', which each daily query appends after the where clause.
            mealFilter = " AND PURPOSE= '" & g_RepMealtype & "'"
        End If

        ' All work codes are loaded once. Their order fixes the column order, and each employee
        ' row is zeroed over this same list.
        sSql = "select * from TblCanteenWorkCode"
        If servername = "Access" Then
            adapA = New OleDbDataAdapter(sSql, con1)
            adapA.Fill(ds2)
        Else
            adap = New SqlDataAdapter(sSql, con)
            adap.Fill(ds2)
        End If

        ' With no work codes there would be no count columns, so the report stops before touching
        ' tbl or the cursor.
        If ds2.Tables(0).Rows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>No WorkCode Available.<size>", "<size=9>dralaVia</size>")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' tbl is replaced rather than cleared, so earlier report data is dropped. Every column is
        ' String, so counts are stored as text.
        tbl = New DataTable

        tbl.Columns.Add("PayCode", GetType(String))
        tbl.Columns.Add("Employee Name", GetType(String))

        For z = 0 To ds2.Tables(0).Rows.Count - 1
            ' Column names are the trimmed work code names, so two codes with the same trimmed
            ' name make Columns.Add throw.
            tbl.Columns.Add(ds2.Tables(0).Rows(z)("WorkCodeName").ToString.Trim, GetType(String))
        Next

        z = 1
        z1 = 1
        ' Report title, with both dates formatted as dd/MM/yyyy.
        frodatetodatetoReportGrid = "WorkCode Wise from : " & DateEdit1.DateTime.ToString("dd/MM/yyyy") & " To " & DateEdit2.DateTime.ToString("dd/MM/yyyy")

        z1 = z1 + 1

        Dim frmdate As DateTime
        Dim todate As DateTime

        frmdate = DateEdit1.DateTime
        todate = DateEdit2.DateTime

        ' cntrecord equals tbl.Rows.Count before each Add, so tbl.DefaultView(cntrecord) addresses
        ' the row just added. This relies on the new table's default view being unsorted and
        ' unfiltered, so view index matches row order.
        cntrecord = 0
        ' The day loop is inclusive. If DateEdit1 is after DateEdit2, no rows are added and the
        ' dialog still opens with only the columns.
        While Not frmdate > todate
            ' In the date row, the dd/MM/yyyy string lands in the first column, PayCode, and the
            ' rest stay null.
            tbl.Rows.Add(frmdate.ToString("dd/MM/yyyy"))
            cntrecord = cntrecord + 1
            ds1 = New DataSet
            If servername = "Access" Then
                ' Access form, with dates in # delimiters covering 00:00:00 to 23:59:59 of
                ' frmdate. The inner joins keep only punches whose card matches an employee and
                ' whose work code, department, category and company all match. The order by
                ' PayCode is what the grouping loop below depends on.
                sSql = "SELECT tblCatagory.CatagoryName, tblEmployee.Gradecode, tblEmployee.Companycode, tblEmployee.Cat, " & _
                      "  tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo, tblcanteen.*, TblCanteenWorkCode.WorkCodeName " & _
                       " from TBLCANTEEN, TblCanteenWorkCode, TblEmployee, tblCatagory, tblDepartment, tblCompany Where " & _
                      "TblEmployee.PRESENTCARDNO=TBLCANTEEN.CARDNO and TBLCANTEEN.WorkCode=TblCanteenWorkCode.WorkCode " & _
                      "and tblEmployee.CompanyCode = tblCompany.CompanyCode " & _
                      "And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode and TblEmployee.CAT=tblCatagory.CAT " & _
                      "And tblcanteen.officepunch Between #" & frmdate.ToString("yyyy-MM-dd 00:00:00") & "# AND #" & frmdate.ToString("yyyy-MM-dd 23:59:59") & "#  " & _
                        IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & _
                        mealFilter & _
                       "  order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "

                adapA = New OleDbDataAdapter(sSql, con1)
                adapA.Fill(ds1)
            Else
                ' SQL Server form, identical except that the dates are quoted strings instead of #
                ' delimited values.
                sSql = "SELECT tblCatagory.CatagoryName, tblEmployee.Gradecode, tblEmployee.Companycode, tblEmployee.Cat, " & _
                         "  tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo, tblcanteen.*, TblCanteenWorkCode.WorkCodeName " & _
                          " from TBLCANTEEN, TblCanteenWorkCode, TblEmployee, tblCatagory, tblDepartment, tblCompany where " & _
                         "TblEmployee.PRESENTCARDNO=TBLCANTEEN.CARDNO and TBLCANTEEN.WorkCode=TblCanteenWorkCode.WorkCode " & _
                         "and tblEmployee.CompanyCode = tblCompany.CompanyCode " & _
                        "And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode and TblEmployee.CAT=tblCatagory.CAT " & _
                        "And tblcanteen.officepunch Between '" & frmdate.ToString("yyyy-MM-dd 00:00:00") & "' AND '" & frmdate.ToString("yyyy-MM-dd 23:59:59") & "'  " & _
                          IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & _
                          mealFilter & _
                         "  order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "

                adap = New SqlDataAdapter(sSql, con)
                adap.Fill(ds1)
            End If
            ' Rows arrive sorted by PayCode, so each employee's punches are contiguous. The inner
            ' While consumes one run and leaves k on its last row, so Next moves to the next
            ' employee. VB lets the body change k, and the upper bound was fixed when the For
            ' began.
            For k As Integer = 0 To ds1.Tables(0).Rows.Count - 1
                paycode = ds1.Tables(0).Rows(k)("paycode").ToString.Trim
                tbl.Rows.Add()
                tbl.DefaultView(cntrecord)("PayCode") = ds1.Tables(0).Rows(k)("paycode").ToString.Trim
                tbl.DefaultView(cntrecord)("Employee Name") = ds1.Tables(0).Rows(k)("empname").ToString.Trim
                For Z2 As Integer = 0 To ds2.Tables(0).Rows.Count - 1
                    tbl.DefaultView(cntrecord)(ds2.Tables(0).Rows(Z2)("WorkCodeName").ToString.Trim) = "0"
                Next
                While paycode = ds1.Tables(0).Rows(k)("paycode").ToString.Trim
                    ' Adds one to the column of this punch's work code. Example: punches for 101
                    ' coded A, A, B end with A = 2, B = 1 and every other code 0. The double is
                    ' stored back into the String column as text.
                    tbl.DefaultView(cntrecord)(ds1.Tables(0).Rows(k)("WorkCodeName").ToString.Trim) = Convert.ToDouble(tbl.DefaultView(cntrecord)(ds1.Tables(0).Rows(k)("WorkCodeName").ToString.Trim)) + 1
                    k = k + 1
                    ' After the day's last row, k is past the end. Next then pushes it beyond the
                    ' bound and the For ends.
                    If k >= ds1.Tables(0).Rows.Count Then
                        Exit While
                    End If
                    If paycode <> ds1.Tables(0).Rows(k)("paycode").ToString.Trim Then
                        ' Steps back so the For's own increment lands on the first row of the new
                        ' paycode.
                        k = k - 1
                        Exit While
                    End If
                End While
                ' Keeps cntrecord equal to the row count after the employee row.
                cntrecord = cntrecord + 1
            Next

            frmdate = frmdate.AddDays(1)
            ' Blank separator row after each day, counted so the view indexing stays aligned.
            tbl.Rows.Add("")
            cntrecord = cntrecord + 1
        End While

        Me.Cursor = Cursors.Default

        ' Runs only after tbl and the title are complete. ShowDialog blocks until the grid window
        ' closes.
        XtraReportGrid.ShowDialog()

    End Sub

    ''' <summary>
    ''' Rebuilds g_WhereClause from the current selections. Each grid's selected codes become an OR
    ''' list of equality tests, each non-empty list is wrapped in parentheses, and the lists are
    ''' joined with AND. An empty selection everywhere yields an empty clause.
    ''' </summary>
    Private Sub Set_Filter_Crystal()
        Dim comp_str As String = "" 'For Companies
        Dim dept_str As String = "" 'For Department
        Dim cAT_str As String = "" 'Catagory
        Dim EmpName_str As String = ""
        Dim shift_str As String = ""
        Dim Active_InActive As String = ""
        Dim EmpLocation_str As String = ""

        comp_str = "" : dept_str = "" : cAT_str = "" : EmpName_str = "" : EmpLocation_str = ""

        shift_str = "" : Active_InActive = ""

        Dim i As Integer
        Dim company_str As String = ""
        Dim Code_Row As Object()
        Dim selectedRowHandles As Integer()
        Dim selectedRowHandle As Integer

        ' GetSelectedRows can include group rows. Those are skipped, and their Code_Row slot is
        ' left empty.
        selectedRowHandles = GridViewComp.GetSelectedRows
        ''-----------for company
        ReDim Code_Row(selectedRowHandles.Length - 1)
        For i = 0 To selectedRowHandles.Length - 1
            selectedRowHandle = selectedRowHandles(i)
            If GridViewComp.IsGroupRow(selectedRowHandle) = False Then
                Code_Row(i) = GridViewComp.GetRowCellValue(selectedRowHandle, "COMPANYCODE")
                If comp_str <> "" Then
                    comp_str += " OR "
                End If
                comp_str += "tblEmployee" & ".CompanyCode = "
                ' Each code is quoted. For example, codes 01 and 02 give tblEmployee.CompanyCode =
                ' '01' OR tblEmployee.CompanyCode = '02'.
                comp_str = comp_str + "'" + Code_Row(i) + "'"
                company_str = company_str & GridViewComp.GetRowCellValue(selectedRowHandle, "COMPANYNAME") & ", "
            End If
        Next
        '-----------for department
        Code_Row = Nothing
        ' Departments, categories, grades, employees, shifts and branches below repeat the company
        ' pattern, each with its own column.
        selectedRowHandles = GridViewDept.GetSelectedRows
        ReDim Code_Row(selectedRowHandles.Length - 1)

        For i = 0 To selectedRowHandles.Length - 1
            selectedRowHandle = selectedRowHandles(i)
            If GridViewDept.IsGroupRow(selectedRowHandle) = False Then
                Code_Row(i) = GridViewDept.GetRowCellValue(selectedRowHandle, "DEPARTMENTCODE")

                If dept_str <> "" Then
                    dept_str += " OR "

                End If
                dept_str += "tblEmployee" & ".DepartmentCode = "
                dept_str = dept_str + "'" + Code_Row(i) + "'"
            End If
        Next

        '-----------for Catagory
        Code_Row = Nothing
        selectedRowHandles = GridViewCat.GetSelectedRows
        ReDim Code_Row(selectedRowHandles.Length - 1)
        For i = 0 To selectedRowHandles.Length - 1
            selectedRowHandle = selectedRowHandles(i)
            If GridViewCat.IsGroupRow(selectedRowHandle) = False Then

                Code_Row(i) = GridViewCat.GetRowCellValue(selectedRowHandle, "CAT")
                If cAT_str <> "" Then
                    cAT_str += " OR "
                End If
                cAT_str += "tblEmployee" & ".CAT = "
                cAT_str = cAT_str + "'" + Code_Row(i) + "'"
            End If
        Next
        '-----------for Grade
        Dim GradeString As String = ""
        Dim Code_Grade_Row As Object()
        Code_Grade_Row = Nothing
        selectedRowHandles = GridViewGrade.GetSelectedRows
        ReDim Code_Grade_Row(selectedRowHandles.Length - 1)

        For i = 0 To selectedRowHandles.Length - 1
            selectedRowHandle = selectedRowHandles(i)
            If GridViewGrade.IsGroupRow(selectedRowHandle) = False Then

                Code_Grade_Row(i) = GridViewGrade.GetRowCellValue(selectedRowHandle, "GradeCode")
                If GradeString <> "" Then
                    GradeString += " OR "
                End If
                GradeString += "tblEmployee" & ".GradeCode = "
                GradeString = GradeString + "'" + Code_Grade_Row(i) + "'"
            End If
        Next
        '-----------for employee
        Code_Row = Nothing
        selectedRowHandles = GridViewEmp.GetSelectedRows
        ReDim Code_Row(selectedRowHandles.Length - 1)
        Dim Str As String
        For i = 0 To selectedRowHandles.Length - 1
            selectedRowHandle = selectedRowHandles(i)
            If GridViewEmp.IsGroupRow(selectedRowHandle) = False Then
                Code_Row(i) = GridViewEmp.GetRowCellValue(selectedRowHandle, "PAYCODE")
                Str = Code_Row(i)

                If EmpName_str <> "" Then
                    EmpName_str += " OR "
                End If
                EmpName_str += "tblEmployee" & ".Paycode  = "
                EmpName_str += "'" & Str & "'"
            End If
        Next
        ''---for shift..

        Code_Row = Nothing
        selectedRowHandles = GridViewShift.GetSelectedRows
        ReDim Code_Row(selectedRowHandles.Length - 1)

        For i = 0 To selectedRowHandles.Length - 1
            selectedRowHandle = selectedRowHandles(i)
            If GridViewShift.IsGroupRow(selectedRowHandle) = False Then

                Code_Row(i) = GridViewShift.GetRowCellValue(selectedRowHandle, "SHIFT")

                If shift_str <> "" Then
                    shift_str += " OR "
                End If
                If WhichReport = 1 Then
                    shift_str += "tblTimeRegister.ShiftAttended = "
                Else
                    shift_str += "tblTimeRegister.ShiftAttended = "
                End If
                shift_str = shift_str + "'" + Code_Row(i) + "'"
            End If
        Next
        ''=====================Branch
        Code_Row = Nothing
        selectedRowHandles = GridViewBranch.GetSelectedRows
        ReDim Code_Row(selectedRowHandles.Length - 1)

        For i = 0 To selectedRowHandles.Length - 1
            selectedRowHandle = selectedRowHandles(i)
            If GridViewBranch.IsGroupRow(selectedRowHandle) = False Then
                Code_Row(i) = GridViewBranch.GetRowCellValue(selectedRowHandle, "BRANCHCODE")

                If EmpLocation_str <> "" Then
                    EmpLocation_str += " OR "
                End If
                If WhichReport = 1 Then
                    EmpLocation_str += "tblEmployee.BRANCHCODE = "
                Else
                    EmpLocation_str += "tblEmployee.BRANCHCODE = "
                End If
                EmpLocation_str = EmpLocation_str + "'" + Code_Row(i) + "'"
            End If
        Next

        ' With both boxes checked there is no Active filter. Only the first checked gives Active =
        ' 'Y', only the second gives 'N', and with neither checked the filter also stays empty.
        If CheckEdit1.Checked And CheckEdit2.Checked Then
            Active_InActive = ""
        Else

            If CheckEdit1.Checked Then
                Active_InActive = "tblEmployee" & ".Active = 'Y'"
            End If
            If CheckEdit2.Checked Then
                Active_InActive = "tblEmployee" & ".Active = 'N'"
            End If

        End If

        ' Starts with ( and, for each non-empty list, adds the list followed by ) AND ( so the
        ' next list opens its own group. The order is employee, category, department, company,
        ' shift, grade, branch, active. Example with employee 1 and category A:
        ' (tblEmployee.Paycode  = '1') AND ( tblEmployee.CAT = 'A') AND (
        Dim strWhereClause As String = IIf(Len(Trim(EmpName_str)) = 0, "(", "(" & Trim(EmpName_str) & ") AND (") & _
           IIf(Len(Trim(cAT_str)) = 0, "", " " & Trim(cAT_str) & ") AND (") & _
            IIf(Len(Trim(dept_str)) = 0, "", " " & Trim(dept_str) & ") AND (") & _
            IIf(Len(Trim(comp_str)) = 0, "", " " & Trim(comp_str) & ") AND (") & _
             IIf(Len(Trim(shift_str)) = 0, "", " " & Trim(shift_str) & ") AND (") & _
             IIf(Len(Trim(GradeString)) = 0, "", " " & Trim(GradeString) & ") AND (") & _
             IIf(Len(Trim(EmpLocation_str)) = 0, "", " " & Trim(EmpLocation_str) & ") AND (") & _
             IIf(Len(Trim(Active_InActive)) = 0, "", " " & Trim(Active_InActive) & ") AND (")
        ' A lone ( means nothing was selected. Clearing it makes the report skip its AND entirely.
        If strWhereClause = "(" Then
            strWhereClause = ""
        End If
        If Len(Trim(strWhereClause)) Then
            ' Len is used as a Boolean, so any non-zero length is True. The string starts and ends
            ' with (, so its trimmed length equals its full length. Remove then drops the last
            ' five characters, AND (, and keeps the space before them, so the example ends in CAT
            ' = 'A') followed by a space.
            strWhereClause = strWhereClause.Remove(strWhereClause.Trim.Length - 5)
        End If
        g_WhereClause = strWhereClause
    End Sub
    ''' <summary>
    ''' Display text for the employee popup editor: the selected paycodes joined by a comma and
    ''' space, for example 101, 102. It is empty when nothing is selected.
    ''' </summary>
    Private Sub PopupContainerEditEmp_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditEmp.QueryResultValue
        Dim selectedRowHandles As Integer() = GridViewEmp.GetSelectedRows()
        Dim values As New System.Text.StringBuilder
        For Each selectedRowHandle As Integer In selectedRowHandles
            Dim row As DataRowView = CType(GridViewEmp.GetRow(selectedRowHandle), DataRowView)
            If values.ToString().Length > 0 Then
                values.Append(", ")
            End If
            values.Append(row("PAYCODE"))
        Next selectedRowHandle
        e.Value = values.ToString()
    End Sub
    ''' <summary>
    ''' Same as the employee editor, using company codes.
    ''' </summary>
    Private Sub PopupContainerEditComp_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditComp.QueryResultValue
        Dim selectedRowHandles As Integer() = GridViewComp.GetSelectedRows()
        Dim values As New System.Text.StringBuilder
        For Each selectedRowHandle As Integer In selectedRowHandles
            Dim row As DataRowView = CType(GridViewComp.GetRow(selectedRowHandle), DataRowView)
            If values.ToString().Length > 0 Then
                values.Append(", ")
            End If
            values.Append(row("COMPANYCODE"))
        Next selectedRowHandle
        e.Value = values.ToString()
    End Sub
    ''' <summary>
    ''' Same as the employee editor, using department codes.
    ''' </summary>
    Private Sub PopupContainerEditDept_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditDept.QueryResultValue
        Dim selectedRowHandles As Integer() = GridViewDept.GetSelectedRows()
        Dim values As New System.Text.StringBuilder
        For Each selectedRowHandle As Integer In selectedRowHandles
            Dim row As DataRowView = CType(GridViewDept.GetRow(selectedRowHandle), DataRowView)
            If values.ToString().Length > 0 Then
                values.Append(", ")
            End If
            values.Append(row("DEPARTMENTCODE"))
        Next selectedRowHandle
        e.Value = values.ToString()
    End Sub
    ''' <summary>
    ''' Same as the employee editor, using shift codes.
    ''' </summary>
    Private Sub PopupContainerEditShift_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditShift.QueryResultValue
        Dim selectedRowHandles As Integer() = GridViewShift.GetSelectedRows()
        Dim values As New System.Text.StringBuilder
        For Each selectedRowHandle As Integer In selectedRowHandles
            Dim row As DataRowView = CType(GridViewShift.GetRow(selectedRowHandle), DataRowView)
            If values.ToString().Length > 0 Then
                values.Append(", ")
            End If
            values.Append(row("SHIFT"))
        Next selectedRowHandle
        e.Value = values.ToString()
    End Sub
    ''' <summary>
    ''' Same as the employee editor, using category codes.
    ''' </summary>
    Private Sub PopupContainerEditCat_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditCat.QueryResultValue
        Dim selectedRowHandles As Integer() = GridViewCat.GetSelectedRows()
        Dim values As New System.Text.StringBuilder
        For Each selectedRowHandle As Integer In selectedRowHandles
            Dim row As DataRowView = CType(GridViewCat.GetRow(selectedRowHandle), DataRowView)
            If values.ToString().Length > 0 Then
                values.Append(", ")
            End If
            values.Append(row("CAT"))
        Next selectedRowHandle
        e.Value = values.ToString()
    End Sub
    ''' <summary>
    ''' Same as the employee editor, using grade codes.
    ''' </summary>
    Private Sub PopupContainerEditGrade_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditGrade.QueryResultValue
        Dim selectedRowHandles As Integer() = GridViewGrade.GetSelectedRows()
        Dim values As New System.Text.StringBuilder
        For Each selectedRowHandle As Integer In selectedRowHandles
            Dim row As DataRowView = CType(GridViewGrade.GetRow(selectedRowHandle), DataRowView)
            If values.ToString().Length > 0 Then
                values.Append(", ")
            End If
            values.Append(row("GradeCode"))
        Next selectedRowHandle
        e.Value = values.ToString()
    End Sub
    ''' <summary>
    ''' Same as the employee editor, using branch codes from GridViewBranch.
    ''' </summary>
    Private Sub PopupContainerEditLocation_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditLocation.QueryResultValue
        Dim selectedRowHandles As Integer() = GridViewBranch.GetSelectedRows()
        Dim values As New System.Text.StringBuilder
        For Each selectedRowHandle As Integer In selectedRowHandles
            Dim row As DataRowView = CType(GridViewBranch.GetRow(selectedRowHandle), DataRowView)
            If values.ToString().Length > 0 Then
                values.Append(", ")
            End If
            values.Append(row("BRANCHCODE"))
        Next selectedRowHandle
        e.Value = values.ToString()
    End Sub
    ''' <summary>
    ''' Rounds to exactly two decimals with the current culture's separator. For example, 3.456
    ''' gives 3.46 and 7 gives 7.00.
    ''' </summary>
    Function Length7(ByVal dblA As Double) As String
        Dim s As String = Format(dblA, "0.00")
        Return s
    End Function
    ''' <summary>
    ''' Gives the same output as Length7 for every input.
    ''' </summary>
    Function Length5(ByVal dblA As Double) As String
        Dim s As String = Format(dblA, "0.00")
        Return s
    End Function

    ''' <summary>
    ''' Recreates the table named by g_MachineRawPunch, empty and with a fixed schema, dropping any
    ''' existing copy first. con and con1 must be closed on entry, because each step opens and
    ''' closes them itself and Open on an already open connection throws.
    ''' </summary>
    Sub CreateTableMachine()
        Dim sSql As String
        Dim ds As New DataSet
        Dim adap As SqlDataAdapter

        If servername = "Access" Then
            ' On Access the drop is simply tried, and any OleDbException, such as one for a
            ' missing table, is swallowed.
            sSql = "Drop table " & g_MachineRawPunch
            cmd1 = New OleDbCommand(sSql, con1)
            con1.Open()
            Try
                cmd1.ExecuteNonQuery()
            Catch ex As OleDbException
            Finally
                con1.Close()
            End Try
        Else
            ' On SQL Server the name is looked up in sysObjects first, and the drop runs only when
            ' a row comes back.
            sSql = "Select name from sysObjects where name = '" & g_MachineRawPunch & "'"
            adap = New SqlDataAdapter(sSql, con)
            adap.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                sSql = "Drop table " & g_MachineRawPunch
                cmd = New SqlCommand(sSql, con)
                con.Open()
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try
            End If
        End If

        ' The schema uses fixed-width Char columns for codes and punch times, and every column
        ' allows nulls. Char pads shorter values with spaces, so readers may need to trim.
        sSql = "Create Table " & g_MachineRawPunch & "(PAYCODE Char(10) Null, " & _
            "CARDNO Char(8) Null, " & _
            " EMPNAME Char(25) Null, " & _
            " PUNCH1 Char(5) Null, " & _
            " PUNCH2 Char(5) Null, " & _
            " PUNCH3 Char(5) Null, " & _
            " PUNCH4 Char(5) Null, " & _
            " DATEOFFICE DateTime Null, " & _
            " PUNCH1M Char(3) Null, " & _
            " PUNCH2M Char(3) Null, " & _
            " PUNCH3M Char(3) Null, " & _
            " PUNCH4M Char(3) Null, " & _
            " COMPANYCODE Char(3) Null, " & _
            " DEPARTMENTCODE Char(3) Null, " & _
            " CAT Char(3) Null," & _
            "INOUT Char(1) Null)"
        ' The create has no catch, so a failure propagates after Finally closes the connection.
        If servername = "Access" Then
            con1.Open()
            Try
                cmd1 = New OleDbCommand(sSql, con1)
                cmd1.ExecuteNonQuery()
            Finally
                con1.Close()
            End Try
        Else
            con.Open()
            Try
                cmd = New SqlCommand(sSql, con)
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
        End If

        Dim adapA As OleDbDataAdapter
    End Sub
    ''' <summary>
    ''' Drops the table without checking that it exists. A missing table makes ExecuteNonQuery
    ''' throw, and Finally still closes the connection before the exception leaves.
    ''' </summary>
    Sub DropTableMachine()
        Dim sSql As String
        sSql = "Drop Table " & g_MachineRawPunch
        If servername = "Access" Then
            con1.Open()
            Try
                cmd1 = New OleDbCommand(sSql, con1)
                cmd1.ExecuteNonQuery()
            Finally
                con1.Close()
            End Try
        Else
            con.Open()
            Try
                cmd = New SqlCommand(sSql, con)
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
        End If
    End Sub

End Class
