' Builds an employee-wise meal consumption report for the dates in DateEdit1 and DateEdit2, in
' three forms: a paged fixed-width text file, an Excel workbook driven through Office interop, and
' a DataTable shown in the XtraReportGrid dialog. Each method runs the same join of canteen
' punches to employee, category, division, company and department. It reads from OleDb when
' servername is "Access" and from SQL Server otherwise. Rows come back ordered by PayCode and then
' punch time, so each employee's punches sit next to each other. Each method then folds every run
' of rows that share a PayCode into one line of breakfast (B), lunch (L) and dinner (D) counts.
' All three share the class fields g_RepMealtype, mstrFile_Name, mintLine, mintPageNo and
' mblnCheckReport.
Imports System.Data
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO
Imports DevExpress.LookAndFeel


Partial Public Class XtraCanteenReport
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Writes the report to a .SRP text file and opens it. strsortorder matters only when it is
    ''' "Department": if g_SkipAfterDept is True, a change of DepartmentCode from the previous
    ''' employee starts a new page. Rows are ordered by PayCode, so such a break happens wherever
    ''' departments alternate.
    ''' </summary>
    Public Sub Monthly_Consumption(ByVal strsortorder As String)

        Dim prevcat As String
        Dim sno As Int32


        ' g_CompanyNames appears in the page header, so it is filled by GetCompanies when blank.
        If Len(Trim(g_CompanyNames)) = 0 Then
            GetCompanies()
        End If
        mblnCheckReport = False
        Dim mchrCheck As Char

        Dim mcatagory As String
        Dim mempname As String
        Dim mcardno As String
        Dim deptcode As String
        Dim ctr As Integer
        Dim paycode As String
        Dim mLunch, mDinner, mTiffin, mTotalSum, grandTotal As Double
        Dim f_pagecontrol As Boolean = True
        Dim breaks As Integer
        mintPageNo = 1
        mintLine = 1
        ' "A" means all meal types and adds no filter. Any other code becomes an extra condition
        ' with single quotes doubled, so "L" becomes AND PURPOSE= 'L'. The field is overwritten in
        ' place, so after this point it holds the SQL fragment, not the code.
        If g_RepMealtype = "A" Then
            g_RepMealtype = ""
        Else
            g_RepMealtype = "AND PURPOSE= '" & Replace(g_RepMealtype, "'", "''") & "'"
        End If

        Dim date1 As Double
        Dim like_late As Double
        Dim like_early As Double
        Dim g_like_pcard As String = ""
        Dim da As SqlDataAdapter
        Dim da1 As OleDbDataAdapter
        Dim ds As New DataSet
        If Len(Trim(g_CompanyNames)) = 0 Then
            GetCompanies()
        End If
        ' Access needs # date delimiters and SQL Server takes quoted strings. Both cover the start
        ' date from 00:00:00 to the end date at 23:59:59. A non-blank g_WhereClause is joined with
        ' AND. The PayCode ordering is what the grouping loop below depends on.
        If (servername = "Access") Then

            SQLstring = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, tblEmployee.Companycode, tblEmployee.Cat,  " & _
            " tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.* " & _
            " from tblCatagory,tblDivision,  tblcanteen,tblEmployee,tblCompany,tblDepartment Where tblCatagory.Cat = tblEmployee.Cat And tblDivision.DivisionCode = tblEmployee.DivisionCode And tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO " & _
                " And tblcanteen.officepunch Between #" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "# AND #" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "# " & _
                 " And tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype & " " & _
                     " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            da1 = New OleDbDataAdapter(SQLstring, con1)
            da1.Fill(ds)

        Else
            SQLstring = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, tblEmployee.Companycode, tblEmployee.Cat,  " & _
            " tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.* " & _
            " from tblCatagory,tblDivision,  tblcanteen,tblEmployee,tblCompany,tblDepartment Where tblCatagory.Cat = tblEmployee.Cat And tblDivision.DivisionCode = tblEmployee.DivisionCode And tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO " & _
                " And tblcanteen.officepunch Between '" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' AND '" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "' " & _
             " And tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype & " " & _
                     " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "


            da = New SqlDataAdapter(SQLstring, con)
            da.Fill(ds)

        End If


        ' With no rows the user is told so and the method returns before any file is created.
        If ds.Tables(0).Rows.Count < 1 Then
            XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.<size>", "<size=9>dralaVia</size>")
            Exit Sub
        Else
            ctr = FreeFile()
            mFileNumber = FreeFile()
            ' The file name carries a timestamp to the second. The StreamWriter opens in append
            ' mode, so two runs in the same second write into one file.
            mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\" & "dralaVia_" & Now.ToString("yyyyMMddHHmmss") & ".SRP"
            Dim mstrLocal1 As New IO.StreamWriter(mstrFile_Name, True)

            Dim prev As Boolean
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

                ' A header is printed for the first row (f_pagecontrol), once mintLine passes
                ' g_LinesPerPage, or on a department break. prevcat is still unset on the first
                ' row, but f_pagecontrol already forces the header there.
                If f_pagecontrol Or mintLine > g_LinesPerPage Or _
                   (strsortorder.Trim = "Department" And prevcat <> ds.Tables(0).Rows(i).Item("DepartmentCode").ToString.Trim And g_SkipAfterDept = True) Then
                    breaks = 1
                    If f_pagecontrol = False Then
                        ' The form feed goes before every header except the first, so each page
                        ' after the first starts on a new sheet when printed.
                        mstrLocal1.WriteLine(Space(2) & Chr(12)) 'Chr(12) is the formfed character
                    Else
                        f_pagecontrol = False
                    End If
                    mstrLocal1.WriteLine(Space(2) & Space(40) & g_CompanyNames)
                    mstrLocal1.WriteLine()
                    mstrLocal1.WriteLine("Page No." & mintPageNo)
                    mstrLocal1.WriteLine(Space(47) & "Run Date & Time : " & _
                            Now.ToString("dd/MM/yyyy HH:mm"))
                    mstrLocal1.WriteLine(Space(18) & "Meals Consumption  Employee Wise from " & DateEdit1.DateTime.ToString("dd/MM/yyyy") & " To " & DateEdit2.DateTime.ToString("dd/MM/yyyy"))
                    mstrLocal1.WriteLine("-------------------------------------------------------------------------------------------------")
                    mstrLocal1.WriteLine("Sl.  Payroll      Card       Employee Name             Breakfast   Lunch  Dinner   Total        ")
                    mstrLocal1.WriteLine("No.               No.                                                                                 ")
                    mstrLocal1.WriteLine("--------------------------------------------------------------------------------------------------")
                    ' The header uses nine lines, so line counting restarts at 9. The page number
                    ' is bumped after printing, so it always holds the number of the next page.
                    mintLine = 9
                    mintPageNo = mintPageNo + 1
                End If

                paycode = ds.Tables(0).Rows(i).Item("paycode").ToString.Trim
                mempname = ds.Tables(0).Rows(i).Item("empname").ToString.Trim
                mcardno = ds.Tables(0).Rows(i).Item("presentcardno").ToString.Trim
                ' Stored so that the department test at the top of the next pass compares against
                ' this employee's department.
                prevcat = ds.Tables(0).Rows(i).Item("DepartmentCode").ToString.Trim
                mLunch = 0
                mDinner = 0
                mTiffin = 0
                mTotalSum = 0
                grandTotal = 0
                date1 = 0


                ' Consumes every consecutive row with the same paycode by advancing the For
                ' variable i directly. Purposes other than L, D and B are skipped but still
                ' consumed. Example: rows P1 L, P1 B, P1 L, P2 D give lunch 2, breakfast 1 and
                ' stop with i at the P2 row.
                While paycode = ds.Tables(0).Rows(i).Item("paycode").ToString.Trim

                    If ds.Tables(0).Rows(i).Item("purpose").ToString.Trim = "L" Then
                        mLunch = mLunch + 1
                    ElseIf ds.Tables(0).Rows(i).Item("purpose").ToString.Trim = "D" Then
                        mDinner = mDinner + 1
                    ElseIf ds.Tables(0).Rows(i).Item("purpose").ToString.Trim = "B" Then
                        mTiffin = mTiffin + 1
                    End If

                    i = i + 1
                    ' Past the last row the jump skips the step back, and Next then pushes i
                    ' beyond the end, which ends the outer loop.
                    If i > ds.Tables(0).Rows.Count - 1 Then
                        GoTo loop1
                    End If
                End While
                ' Steps back one row so that Next lands on the first row of the next employee
                ' instead of skipping it.
                i = i - 1
loop1:
                sno = sno + 1
                ' Fixed-width line: 3-digit serial, paycode and card padded to 12, name padded to
                ' 25, 3-digit counts, 4-digit total. Breakfast prints mTiffin. For example, 2
                ' breakfasts, 5 lunches and 1 dinner print 002, 005, 001 and 0008. PadRight does
                ' not cut longer values, so a long name pushes the later columns right.
                mstrLocal1.WriteLine(sno.ToString("000") & "  " & paycode.Trim.PadRight(12) & Space(1) & mcardno.Trim.PadRight(12) & Space(1) & mempname.Trim.PadRight(25) & Space(1) & mTiffin.ToString("000") & Space(9) & mLunch.ToString("000") & Space(4) & mDinner.ToString("000") & Space(6) & (mLunch + mDinner + mTiffin).ToString("0000") & Space(5))


                mintLine = mintLine + 1
                ' Set once at least one employee line has been written.
                mblnCheckReport = True
            Next
            mstrLocal1.Close()
            ' Opens the file with whatever application is associated with .SRP. If that fails, it
            ' falls back to opening it in notepad.exe through OpenExported.
            Try
                System.Diagnostics.Process.Start(Me.mstrFile_Name)
            Catch ex As Exception
                OpenExported(Me.mstrFile_Name, "notepad.exe")
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Same query and grouping as Monthly_Consumption, but the lines are written into cells of a
    ''' new Excel workbook created by late binding. The workbook is saved to mstrFile_Name at the
    ''' end.
    ''' </summary>
    Public Sub Xl_MonthlyConsumption(ByVal strsortorder As String)
        Dim xlapp As Microsoft.Office.Interop.Excel.Application = CreateObject("Excel.Application")    'Excel Application
        Dim xlbook As Microsoft.Office.Interop.Excel.Workbook = xlapp.Workbooks.Add()       'Excel Workbook
        Dim xlsheet As Microsoft.Office.Interop.Excel.Sheets          'Excel Sheet
        Dim m_sheet As String
        Dim ro As Int32
        Dim da As SqlDataAdapter
        Dim da1 As OleDbDataAdapter
        Dim ds As New DataSet
        ' Same timestamped naming as the text report, with an .xls extension.
        mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\" & "dralaVia_" & Now.ToString("yyyyMMddHHmmss") & ".xls"
        If Len(Trim(g_CompanyNames)) = 0 Then
            GetCompanies()
        End If

        mstrDepartmentCode = " "
        mintPageNo = 1
        mintLine = 1
        mblnCheckReport = False
        ' Same in-place rewrite of g_RepMealtype into a PURPOSE filter as in the text report.
        If g_RepMealtype = "A" Then
            g_RepMealtype = ""
        Else
            g_RepMealtype = "AND PURPOSE= '" & Replace(g_RepMealtype, "'", "''") & "'"
        End If

        Dim mcatagory As String
        Dim mempname As String
        Dim mcardno As String

        Dim mLunch, mDinner, mTiffin, mTotalSum, grandTotal As Double
        Dim cnt As Integer = 0
        If (servername = "Access") Then

            SQLstring = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, tblEmployee.Companycode, tblEmployee.Cat,  " & _
                      " tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.* " & _
                      " from tblCatagory,tblDivision,  tblcanteen,tblEmployee,tblCompany,tblDepartment Where tblCatagory.Cat = tblEmployee.Cat And tblDivision.DivisionCode = tblEmployee.DivisionCode And tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO " & _
                          " And tblcanteen.officepunch Between #" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "# AND #" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "# " & _
                           " And tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype & " " & _
                               " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            da1 = New OleDbDataAdapter(SQLstring, con1)
            da1.Fill(ds)
        Else
            SQLstring = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, tblEmployee.Companycode, tblEmployee.Cat,  " & _
                     " tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.* " & _
                     " from tblCatagory,tblDivision,  tblcanteen,tblEmployee,tblCompany,tblDepartment Where tblCatagory.Cat = tblEmployee.Cat And tblDivision.DivisionCode = tblEmployee.DivisionCode And tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO " & _
                         " And tblcanteen.officepunch Between '" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' AND '" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "' " & _
                      " And tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype & " " & _
                              " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            da = New SqlDataAdapter(SQLstring, con)
            da.Fill(ds)
        End If

        ' On an empty result the method returns here, after Excel and the workbook have already
        ' been created above.
        If ds.Tables(0).Rows.Count < 1 Then
            XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.<size>", "<size=9>dralaVia</size>")
            Exit Sub
        End If
        cnt = 0
        ro = 1
        ' Excel is made visible before filling, so the user watches the rows appear. The rows
        ' advance as ro goes 1, 2, 4, 5, 7: company at row 1, run time at row 2, title at row 4,
        ' column headings at row 5 and data from row 7. Column 5 is left empty between the name
        ' and the counts.
        xlapp.Visible = True
        ' Width and font size are set on the cells of the application's active sheet, which is the
        ' newly added workbook's sheet.
        xlapp.Columns.ColumnWidth = 10
        xlapp.Cells(ro, 5) = "Company Name:" & g_CompanyNames
        ro = ro + 1
        xlapp.Cells(ro, 5) = "Run Date & Time :" & Format(Now, "dd/MM/yyyy HH:mm")

        ro = ro + 2
        xlapp.Cells.Font.Size = 10
        xlapp.Cells(ro, 4) = "Meals Consumption  Employee Wise from : " & DateEdit1.DateTime.ToString("dd/MM/yyyy") & " To " & DateEdit2.DateTime.ToString("dd/MM/yyyy")
        ro = ro + 1

        xlapp.Cells(ro, 1) = "Sr.No"
        xlapp.Cells(ro, 2) = "PayRoll"
        xlapp.Cells(ro, 3) = "Card No"
        xlapp.Cells(ro, 4) = "Employee Name"
        xlapp.Cells(ro, 6) = "BreakFast  "
        xlapp.Cells(ro, 7) = "Lunch "
        xlapp.Cells(ro, 8) = "Dinner "
        xlapp.Cells(ro, 9) = "Total "
        ro = ro + 2

        Dim paycode As String
        Dim ctr As Integer
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            cnt = cnt + 1
            paycode = ds.Tables(0).Rows(i).Item("paycode").ToString.Trim
            mempname = ds.Tables(0).Rows(i).Item("empname").ToString.Trim
            mcardno = ds.Tables(0).Rows(i).Item("presentcardno").ToString.Trim
            mLunch = 0
            mDinner = 0
            mTiffin = 0
            mTotalSum = 0
            grandTotal = 0

            ' Same grouping as the text report: i moves through every row of the current paycode,
            ' the jump handles the end of the data, and i - 1 realigns with Next.
            While paycode = ds.Tables(0).Rows(i).Item("paycode").ToString.Trim
                If ds.Tables(0).Rows(i).Item("purpose").ToString.Trim = "L" Then
                    mLunch = mLunch + 1
                ElseIf ds.Tables(0).Rows(i).Item("purpose").ToString.Trim = "D" Then
                    mDinner = mDinner + 1
                ElseIf ds.Tables(0).Rows(i).Item("purpose").ToString.Trim = "B" Then
                    mTiffin = mTiffin + 1
                End If
                i = i + 1
                If i > ds.Tables(0).Rows.Count - 1 Then
                    GoTo LoopCat
                End If
            End While
            i = i - 1
LoopCat:
            xlapp.Cells(ro, 1) = cnt.ToString("000")
            ' The leading apostrophe makes Excel keep paycode and card number as text, so leading
            ' zeros are not dropped.
            xlapp.Cells(ro, 2) = "'" & paycode
            xlapp.Cells(ro, 3) = "'" & mcardno
            xlapp.Cells(ro, 4) = mempname
            ' Format$ returns zero-padded text, so 7 is written as "007" and a total of 12 as
            ' "0012".
            xlapp.Cells(ro, 6) = Format$(mTiffin, "000")
            xlapp.Cells(ro, 7) = Format$(mLunch, "000")
            xlapp.Cells(ro, 8) = Format$(mDinner, "000")
            xlapp.Cells(ro, 9) = Format$(mLunch + mDinner + mTiffin, "0000")
            ro = ro + 1
            mblnCheckReport = False
        Next
        ' Saves to the .xls path built at the start; Excel stays open and visible afterwards.
        xlbook.SaveAs(mstrFile_Name)

    End Sub
    ''' <summary>
    ''' Builds the same per-employee counts into the shared tbl DataTable and shows them in the
    ''' XtraReportGrid dialog. A non-empty XtraShortOrder.g_SortOrder replaces the strsortorder
    ''' argument.
    ''' </summary>
    Public Sub Xl_MonthlyConsumptionGrid(ByVal strsortorder As String)
        If XtraShortOrder.g_SortOrder <> "" Then
            strsortorder = XtraShortOrder.g_SortOrder
        End If
        If Len(Trim(g_CompanyNames)) = 0 Then
            GetCompanies()
        End If
        mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\" & "dralaVia_" & Now.ToString("yyyyMMddHHmmss") & ".xls"
        mstrDepartmentCode = " "
        mintPageNo = 1
        mintLine = 1
        mblnCheckReport = False
        ' Same in-place rewrite of g_RepMealtype as in the other two reports.
        If g_RepMealtype = "A" Then
            g_RepMealtype = ""
        Else
            g_RepMealtype = "AND PURPOSE= '" & Replace(g_RepMealtype, "'", "''") & "'"
        End If

        Dim mcatagory As String
        Dim mempname As String
        Dim mcardno As String

        Dim mLunch, mDinner, mTiffin, mTotalSum, grandTotal As Double
        Dim ctr As Integer = 0
        Dim ro As Int32
        Dim datefromdb As String = ""
        Dim da As SqlDataAdapter
        Dim da1 As OleDbDataAdapter
        Dim ds As New DataSet
        If (servername = "Access") Then

            SQLstring = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, tblEmployee.Companycode, tblEmployee.Cat,  " & _
                     " tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.* " & _
                     " from tblCatagory,tblDivision,  tblcanteen,tblEmployee,tblCompany,tblDepartment Where tblCatagory.Cat = tblEmployee.Cat And tblDivision.DivisionCode = tblEmployee.DivisionCode And tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO " & _
                         " And tblcanteen.officepunch Between #" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "# AND #" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "# " & _
                      " And tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype & " " & _
                              " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            da1 = New OleDbDataAdapter(SQLstring, con1)
            da1.Fill(ds)
        Else
            SQLstring = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, tblEmployee.Companycode, tblEmployee.Cat,  " & _
                 " tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.* " & _
                 " from tblCatagory,tblDivision,  tblcanteen,tblEmployee,tblCompany,tblDepartment Where tblCatagory.Cat = tblEmployee.Cat And tblDivision.DivisionCode = tblEmployee.DivisionCode And tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO " & _
                     " And tblcanteen.officepunch Between '" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' AND '" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "' " & _
                      " And tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype & " " & _
                              " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            da = New SqlDataAdapter(SQLstring, con)
            da.Fill(ds)
        End If

        If ds.Tables(0).Rows.Count < 1 Then
            XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.<size>", "<size=9>dralaVia</size>")
            Exit Sub
        End If
        ctr = 0
        ro = 1
        ' The wait cursor covers building the table and is restored before the modal dialog opens.
        Me.Cursor = Cursors.WaitCursor
        ' A fresh table replaces any earlier contents of tbl on each run. Every column is a
        ' string, so the counts keep their zero padding in the grid.
        tbl = New DataTable

        tbl.Columns.Add("Srl", GetType(String))
        tbl.Columns.Add("PayRoll", GetType(String))
        tbl.Columns.Add("Card No.", GetType(String))
        tbl.Columns.Add("Employee Name", GetType(String))
        ' An unnamed blank column mirrors the empty fifth column of the Excel layout.
        tbl.Columns.Add(" ", GetType(String))
        tbl.Columns.Add("BreakFast", GetType(String))
        tbl.Columns.Add("Lunch", GetType(String))
        tbl.Columns.Add("Dinner", GetType(String))
        tbl.Columns.Add("Total", GetType(String))

        ' The report title goes into the shared frodatetodatetoReportGrid field rather than into
        ' the table.
        frodatetodatetoReportGrid = "Meals Consumption  Employee Wise from : " & DateEdit1.DateTime.ToString("dd/MM/yyyy") & " To " & DateEdit2.DateTime.ToString("dd/MM/yyyy")
        ro = ro + 1

        Dim paycode As String
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ctr = ctr + 1
            paycode = ds.Tables(0).Rows(i).Item("paycode").ToString.Trim
            mempname = ds.Tables(0).Rows(i).Item("empname").ToString.Trim
            mcardno = ds.Tables(0).Rows(i).Item("presentcardno").ToString.Trim
            mLunch = 0
            mDinner = 0
            mTiffin = 0
            mTotalSum = 0
            grandTotal = 0

            ' Same row-run grouping by paycode as the other two methods.
            While paycode = ds.Tables(0).Rows(i).Item("paycode").ToString.Trim
                If ds.Tables(0).Rows(i).Item("purpose").ToString.Trim = "L" Then
                    mLunch = mLunch + 1
                ElseIf ds.Tables(0).Rows(i).Item("purpose").ToString.Trim = "D" Then
                    mDinner = mDinner + 1
                ElseIf ds.Tables(0).Rows(i).Item("purpose").ToString.Trim = "B" Then
                    mTiffin = mTiffin + 1
                End If
                i = i + 1
                If i > ds.Tables(0).Rows.Count - 1 Then
                    GoTo LoopCat
                End If
            End While
            i = i - 1
LoopCat:
            ' The empty string fills the blank fifth column. The total is the sum of the three
            ' counted purposes, formatted to four digits.
            tbl.Rows.Add(ctr.ToString("000"), paycode, mcardno, mempname, "", mTiffin.ToString("000"), mLunch.ToString("000"), mDinner.ToString("000"), (mLunch + mDinner + mTiffin).ToString("0000"))

            ro = ro + 1
            mblnCheckReport = False
        Next
        Me.Cursor = Cursors.Default
        ' Shown modally, so this method returns only after the grid dialog is closed.
        XtraReportGrid.ShowDialog()

    End Sub

End Class
