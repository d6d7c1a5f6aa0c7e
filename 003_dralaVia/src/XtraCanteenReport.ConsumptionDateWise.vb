' Both methods build a canteen meal-consumption report with one line per employee per calendar
' day, for the range picked in DateEdit1 and DateEdit2. Each runs the same joined query against
' either the Access connection (con1, via OleDb) or the SQL Server connection (con), filtered by
' g_WhereClause and the meal type in g_RepMealtype. Rows are ordered by paycode and then punch
' time, so the nested loops can fold consecutive rows into employee and day groups and count
' breakfasts, lunches and dinners. One method writes a paged fixed-width text file and opens it;
' the other fills an Excel sheet and saves it. Both rewrite g_RepMealtype in place into an SQL
' fragment, so the caller must set it to a meal code again before each call.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports System.Math
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class XtraCanteenReport
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Writes the report as a text file under the Reports folder; strsortorder matters only for
    ''' forcing a page break when the department changes.
    ''' </summary>
    Public Sub Monthly_Consumption_Date(ByVal strsortorder As String)
        ' Company names appear in every page header, so they are loaded first if not already set.
        If Len(Trim(g_CompanyNames)) = 0 Then
            GetCompanies()
        End If
        ' Set to True only once at least one employee block has been written.
        mblnCheckReport = False
        Dim lastDeptCode As String = Nothing
        Dim M_STRSQL As String, Mpaycode As String, mname As String, mcardno As String, TEST1 As Boolean
        Dim txtmpaycode As String, rusname As String, mcrd As String
        Dim txtmbrk As Double, txtmlnch As Double, txtmdinr As Double, txtmbldf As Double, txtmlnchd As Double
        Dim txtmdinrd As Double, txttot As Double, txtmbldfd As Double
        ' TEST1 marks the first page so that no form feed is written before it.
        TEST1 = True
        mintPageNo = 1
        mintLine = 1
        Dim txtm As Double, mdpsrno As Integer, txtidate As String
        Dim adap As SqlDataAdapter
        Dim adapA As OleDbDataAdapter
        Dim ds As New DataSet
        Dim Details As String = ""

        ' "A" means all meals and adds no filter; any other code becomes a PURPOSE condition with
        ' quotes doubled, e.g. "L" becomes AND PURPOSE= 'L'.
        If g_RepMealtype = "A" Then
            g_RepMealtype = ""
        Else
            g_RepMealtype = "AND PURPOSE= " & "'" & Replace(g_RepMealtype, "'", "''") & "'"
        End If
        ' Access needs # date delimiters while SQL Server takes quoted strings; in both cases the
        ' range runs from midnight of the first day to 23:59:59 of the last day.
        If servername = "Access" Then
            ' The ORDER BY on paycode then OFFICEPUNCH is required: the grouping loops below
            ' assume that all of an employee's rows, and each day's rows within them, are
            ' adjacent.
            M_STRSQL = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, tblEmployee.Companycode, tblEmployee.Cat, " &
                        "  tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.*  " &
                        "from tblCatagory,tblDivision,  tblcanteen,tblEmployee,tblCompany,tblDepartment Where " &
                        "tblCatagory.Cat = tblEmployee.Cat And tblDivision.DivisionCode = tblEmployee.DivisionCode And " &
                        "tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO And " &
                         "tblcanteen.officepunch Between #" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "# AND #" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "# And " &
                         "tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype & " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            adapA = New OleDbDataAdapter(M_STRSQL, con1)
            adapA.Fill(ds)
        Else
            M_STRSQL = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, tblEmployee.Companycode, tblEmployee.Cat, " &
                        "  tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.*  " &
                        "from tblCatagory,tblDivision,  tblcanteen,tblEmployee,tblCompany,tblDepartment Where " &
                        "tblCatagory.Cat = tblEmployee.Cat And tblDivision.DivisionCode = tblEmployee.DivisionCode And " &
                        "tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO And " &
                         "tblcanteen.officepunch Between '" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' AND '" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "' And " &
                         "tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype & " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            adap = New SqlDataAdapter(M_STRSQL, con)
            adap.Fill(ds)
        End If

        ' With no rows, the method shows a message and returns before any file is created.
        If ds.Tables(0).Rows.Count < 1 Then
            XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.<size>", "<size=9>dralaVia</size>")
            Exit Sub
        Else
            mFileNumber = FreeFile()
            ' The timestamp in the name is to the second, so two runs within the same second share
            ' a file, and the writer below appends to it.
            mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\" & "dralaVia_" & Format(Now, "yyyyMMddHHmmss") & ".SRP"

            Dim k As Integer

            Dim stwrite As New StreamWriter(mstrFile_Name, True)
            With ds.Tables(0)
                For j As Integer = 0 To .Rows.Count - 1
                    ' A header is printed for the first row, when the line count passes
                    ' g_LinesPerPage, or, for a department sort with g_SkipAfterDept set, when the
                    ' department code differs from the previous row's. This test runs only when a
                    ' new employee starts, so one employee's days are never split by it.
                    If TEST1 = True Or mintLine > g_LinesPerPage Or (strsortorder.Trim = "Department" And _
                         lastDeptCode <> .Rows(j).Item("DepartmentCode").ToString.Trim And g_SkipAfterDept = True) Then
                        k = 1
                        If TEST1 = False Then
                            ' Chr(12) is a form feed, which starts each page after the first on a
                            ' new sheet when printed.
                            stwrite.WriteLine(Space(2) & Chr(12))
                        Else : TEST1 = False
                        End If
                        stwrite.WriteLine(Space(2) & Space(40) & g_CompanyNames)
                        stwrite.WriteLine()
                        stwrite.WriteLine("Page No." & mintPageNo)
                        stwrite.WriteLine(Space(47) & "Run Date & Time : " & Format(Now, "dd/MM/yyyy HH:mm"))
                        stwrite.WriteLine(Space(18) & "Meals Consumption  Employee Wise from " & DateEdit1.DateTime.ToString("dd/MM/yyyy") & " To " & DateEdit2.DateTime.ToString("dd/MM/yyyy"))
                        stwrite.WriteLine("-----------------------------------------------------------------------------------------------------------")
                        stwrite.WriteLine("Sl.  Date         Paycode      Card         Employee Name             Breakfast   Lunch  Dinner   Total             ")
                        stwrite.WriteLine("No.                            No.                                                                             ")
                        stwrite.WriteLine("---------------------------------------------------------------------------------------------------------------")
                        ' The header above is nine lines, so the body count resumes at 9.
                        mintLine = 9
                        ' Incremented after printing, so mintPageNo always holds the number of the
                        ' next page.
                        mintPageNo = mintPageNo + 1
                    End If
                    lastDeptCode = .Rows(j).Item("DepartmentCode").ToString.Trim
                    Mpaycode = .Rows(j).Item("paycode").ToString.Trim
                    mname = .Rows(j).Item("empname").ToString.Trim
                    mcardno = .Rows(j).Item("presentcardno").ToString.Trim
                    ' This loop consumes every row of the current paycode and the inner loop
                    ' consumes one day, both moving the For variable j forward by hand.
                    While Mpaycode.Trim = .Rows(j).Item("paycode").ToString.Trim
                        ' Counters restart for each day so every printed line covers a single
                        ' date.
                        txtmbrk = 0 : txtmlnch = 0 : txtmdinr = 0 : txtmlnchd = 0 : txtmdinrd = 0 : txttot = 0 : txtmbldfd = 0
                        ' Punches are compared as dd/MM/yyyy strings, so different times on the
                        ' same day fall into one group.
                        txtidate = Convert.ToDateTime(.Rows(j).Item("officepunch").ToString.Trim).ToString("dd/MM/yyyy")
                        While txtidate = Convert.ToDateTime(.Rows(j).Item("officepunch").ToString.Trim).ToString("dd/MM/yyyy")
                            ' Only purposes L, D and B are counted; rows with any other purpose
                            ' are still consumed and still end up in the day's line.
                            If .Rows(j).Item("purpose").ToString.Trim = "L" Then
                                txtmlnch = txtmlnch + 1
                            ElseIf .Rows(j).Item("purpose").ToString.Trim = "D" Then
                                txtmdinr = txtmdinr + 1
                            ElseIf .Rows(j).Item("purpose").ToString.Trim = "B" Then
                                txtmbldfd = txtmbldfd + 1
                            End If
                            j = j + 1
                            ' Stops at the end of the table or at the first row of another
                            ' employee; in both cases j is left one past the last row counted.
                            If j > .Rows.Count - 1 Then
                                Exit While
                            End If
                            If Mpaycode.Trim <> .Rows(j).Item("paycode").ToString.Trim Then
                                Exit While
                            End If
                        End While
                        ' mdpsrno starts at 0, so the first line is numbered 001, and it runs
                        ' across the whole report without resetting per employee.
                        mdpsrno = mdpsrno + 1
                        ' Counts are zero-padded, e.g. 1 breakfast, 2 lunches and no dinner print
                        ' as 001, 002, 000 and a total of 0003, keeping the columns aligned under
                        ' the header.
                        stwrite.WriteLine(mdpsrno.ToString("000") & "  " & txtidate & "   " & Mpaycode.Trim.PadRight(12) & Space(1) & mcardno.Trim.PadRight(12) & Space(1) & mname.Trim.PadRight(25) & Space(1) & _
                                          txtmbldfd.ToString("000") & Space(9) & txtmlnch.ToString("000") & Space(4) & txtmdinr.ToString("000") & Space(6) & _
                                           (txtmlnch + txtmdinr + txtmbldfd).ToString("0000") & Space(5))
                        ' Each day line adds one to the line count used for the next page-break
                        ' test.
                        mintLine = mintLine + 1
                        ' At the end of the table the outer loop must stop before it reads
                        ' .Rows(j) out of range.
                        If j > .Rows.Count - 1 Then
                            Exit While
                        End If
                    End While
                    ' j now points at the first row of the next employee or one past the end;
                    ' stepping back by one lets Next move it back onto that row. For example, with
                    ' 5 rows j ends at 5, becomes 4, and Next ends the loop.
                    j = j - 1
                    mblnCheckReport = True
                Next j
            End With
            ' The writer is closed before the file is opened so that all buffered text is on disk.
            stwrite.Close()
            Try
                ' Opens the file with whatever program is associated with .SRP; if that fails, it
                ' is opened in Notepad instead.
                System.Diagnostics.Process.Start(mstrFile_Name)

            Catch ex As Exception
                OpenExported(mstrFile_Name, "notepad.exe")
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Builds the same report in an Excel workbook, using the same query and the same employee and
    ''' day grouping.
    ''' </summary>
    Public Sub XL_Monthly_Consumption_Date(ByVal strsortorder As String)
        Dim M_STRSQL As String, Mpaycode As String, mname As String, mcardno As String
        Dim txtmpaycode As String, txtmbrk As Double, txtmlnch As Double, txtmdinr As Double
        Dim TYP_BILL As String = ""
        Dim srno As Integer, rusname As String, mcrd As String, txtidate As String
        Dim adap As SqlDataAdapter
        Dim adapA As OleDbDataAdapter
        Dim ds As New DataSet
        ' Starts Excel through late binding, so Excel must be installed on the machine running the
        ' report.
        Dim oXl As Microsoft.Office.Interop.Excel.Application = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
        Dim oWb As Microsoft.Office.Interop.Excel.Workbook
        Dim DEPTCODE As String
        Dim DEPTNAME As String
        oWb = oXl.Workbooks.Add
        ' A sort order chosen on XtraShortOrder takes precedence over the one passed in.
        If Not XtraShortOrder.g_SortOrder = "" Then
            strsortorder = XtraShortOrder.g_SortOrder
        End If
        If Len(Trim(g_CompanyNames)) = 0 Then
            GetCompanies()
        End If

        Dim oSheet As Microsoft.Office.Interop.Excel.Sheets
        ' Uses the same timestamped naming as the text report, with an .xls extension.
        mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\" & "dralaVia_" & Format(Now, "yyyyMMddHHmmss") & ".xls"
        mstrDepartmentCode = " "
        Dim c, a, i As Integer
        Dim mRcount As Integer
        Dim mRec As Integer
        Dim dateS As String
        Dim istf As Integer
        Dim thatsdeptcode As String
        Dim iSheetCtr As Integer
        Dim Dname As Integer
        Dim shName As String
        Dim bflag As Boolean
        Dim copyrng As Integer
        Dim txtmbldfd, txtmlnchd, txtmdinrd, txttot, txtmrcrd, txtmrpcrd, txtadv, txtloan, txtmbldf As Double
        Dim txtm As Double, ttxtm As Double
        mintPageNo = 1
        mintLine = 1
        mblnCheckReport = False
        ' Same meal-type handling as the text report, and it also overwrites the global.
        If g_RepMealtype = "A" Then
            g_RepMealtype = ""
        Else
            g_RepMealtype = "AND PURPOSE= " & "'" & Replace(g_RepMealtype, "'", "''") & "'"
        End If
        ' The query is identical to the text report's, including the ordering that the grouping
        ' depends on.
        If servername = "Access" Then
            M_STRSQL = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, tblEmployee.Companycode, tblEmployee.Cat, " &
                        "  tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.*  " &
                        "from tblCatagory,tblDivision,  tblcanteen,tblEmployee,tblCompany,tblDepartment Where " &
                        "tblCatagory.Cat = tblEmployee.Cat And tblDivision.DivisionCode = tblEmployee.DivisionCode And " &
                        "tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO And " &
                         "tblcanteen.officepunch Between #" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "# AND #" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "# And " &
                         "tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype & " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            adapA = New OleDbDataAdapter(M_STRSQL, con1)
            adapA.Fill(ds)
        Else
            M_STRSQL = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, tblEmployee.Companycode, tblEmployee.Cat, " &
                        "  tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.*  " &
                        "from tblCatagory,tblDivision,  tblcanteen,tblEmployee,tblCompany,tblDepartment Where " &
                        "tblCatagory.Cat = tblEmployee.Cat And tblDivision.DivisionCode = tblEmployee.DivisionCode And " &
                        "tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO And " &
                         "tblcanteen.officepunch Between '" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' AND '" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "' And " &
                         "tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype & " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            adap = New SqlDataAdapter(M_STRSQL, con)
            adap.Fill(ds)
        End If
        ' On an empty result the method returns before any cell is written.
        If ds.Tables(0).Rows.Count < 1 Then
            XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.</size>", "<size=9>dralaVia</size>")
            Exit Sub
        End If

        a = 1
        i = 1
        ' Excel is shown at once, so the user sees the sheet fill as rows are written.
        oXl.Visible = True
        oXl.Columns.ColumnWidth = 10
        ' The header occupies rows 1, 2, 4 and 5 (company, run time, title, column captions); data
        ' starts at row 7 after the skip at the end.
        oXl.Cells(i, 5) = "Company Name:" & g_CompanyNames
        i = i + 1
        oXl.Cells(i, 5) = "Run Date & Time :" & Format(Now, "dd/MM/yyyy HH:mm")
        i = i + 2
        oXl.Cells.Font.Size = 10
        oXl.Cells(i, 4) = "Meals Consumption  Employee Wise from : " & Format(DateEdit1.DateTime, "dd/MM/yyyy") & " To " & Format(DateEdit2.DateTime, "dd/MM/yyyy")
        i = i + 1
        oXl.Cells(i, 1) = "Sr.No"
        oXl.Cells(i, 2) = "Date"
        oXl.Cells(i, 3) = "PayRoll"
        oXl.Cells(i, 4) = "Card No"
        oXl.Cells(i, 5) = "Employee Name"
        ' Column 6 is left empty because the employee name in column 5 needs the extra width.
        oXl.Cells(i, 7) = "BreakFast  "
        oXl.Cells(i, 8) = "Lunch "
        oXl.Cells(i, 9) = "Dinner "
        oXl.Cells(i, 10) = "Total "
        i = i + 2
        With ds.Tables(0)
            For j As Integer = 0 To .Rows.Count - 1
                Mpaycode = .Rows(j).Item("paycode").ToString.Trim
                mname = .Rows(j).Item("empname").ToString.Trim
                mcardno = .Rows(j).Item("presentcardno").ToString.Trim
                ' Counters are cleared again for each day inside the loop below, so this reset
                ' only matters if that loop does not run.
                txtm = 0 : txttot = 0 : txtmlnchd = 0 : txtmdinrd = 0 : txtmdinr = 0 : txtmlnch = 0 : txtmbldf = 0

                While Mpaycode = .Rows(j).Item("paycode").ToString.Trim
                    txtm = 0 : txttot = 0 : txtmlnchd = 0 : txtmdinrd = 0 : txtmdinr = 0 : txtmlnch = 0 : txtmbldf = 0
                    txtidate = Convert.ToDateTime(.Rows(j).Item("officepunch").ToString.Trim).ToString("dd/MM/yyyy")
                    ' Same day grouping as the text report: rows are counted until the date
                    ' string, the paycode or the table changes.
                    While txtidate = Convert.ToDateTime(.Rows(j).Item("officepunch").ToString.Trim).ToString("dd/MM/yyyy")
                        If .Rows(j).Item("purpose").ToString.Trim = "L" Then
                            txtmlnch = txtmlnch + 1
                        ElseIf .Rows(j).Item("purpose").ToString.Trim = "D" Then
                            txtmdinr = txtmdinr + 1
                        ElseIf .Rows(j).Item("purpose").ToString.Trim = "B" Then
                            txtmbldf = txtmbldf + 1
                        End If
                        j = j + 1
                        If j > .Rows.Count - 1 Then
                            Exit While
                        End If
                        If Mpaycode <> .Rows(j).Item("paycode").ToString.Trim Then
                            Exit While
                        End If
                    End While
                    ' Counts go into the cells as zero-padded text, e.g. lunch 2 is written as
                    ' "002" and a total of 3 as "0003".
                    oXl.Cells(i, 1) = a.ToString("000")
                    oXl.Cells(i, 2) = txtidate
                    oXl.Cells(i, 3) = Mpaycode
                    oXl.Cells(i, 4) = mcardno
                    oXl.Cells(i, 5) = mname
                    oXl.Cells(i, 7) = txtmbldf.ToString("000")
                    oXl.Cells(i, 8) = txtmlnch.ToString("000")
                    oXl.Cells(i, 9) = txtmdinr.ToString("000")
                    oXl.Cells(i, 10) = (txtmlnch + txtmdinr + txtmbldf).ToString("0000")
                    ' a is the row serial and i the next sheet row; both advance once per
                    ' employee-day.
                    a = a + 1
                    i = i + 1
                    mblnCheckReport = False

                    ' Leaving here at the end of the table keeps the outer condition from reading
                    ' past the last row.
                    If j > .Rows.Count - 1 Then
                        Exit While
                    End If
                End While
                ' Steps j back onto the first row of the next employee, which Next will advance
                ' to, as in the text report.
                j = j - 1
            Next
        End With
        ' Saves to the timestamped path but leaves the workbook and Excel open for the user.
        oWb.SaveAs(mstrFile_Name)
    End Sub
End Class
