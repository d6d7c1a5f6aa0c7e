' Builds three canteen reports that count breakfast, lunch and dinner punches per employee per day
' over the date range chosen in DateEdit1 and DateEdit2. Each method runs the same joined query
' against either an Access or a SQL Server connection, ordered by pay code and punch time. It then
' walks the rows in groups: employee first, then calendar day. One routine writes a paged
' fixed-width text file and opens it. The other two fill the shared table tbl, set the title
' frodatetodatetoReportGrid and show XtraReportGrid as a dialog.
Imports DevExpress.XtraEditors

Partial Public Class XtraCanteenReport
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Lists every day on which an employee punched for a meal, one grid row per employee per date,
    ''' with breakfast, lunch, dinner and total counts.
    ''' </summary>
    Public Sub XL_Monthly_Consumption_DateGrid(ByVal strsortorder As String)
        ' A non-empty sort order chosen in XtraShortOrder replaces the value passed by the caller.
        If XtraShortOrder.g_SortOrder <> "" Then
            strsortorder = XtraShortOrder.g_SortOrder
        End If
        ' Company names are loaded only when the shared g_CompanyNames is still blank, so later
        ' runs reuse the loaded value.
        If Len(Trim(g_CompanyNames)) = 0 Then
            GetCompanies()
        End If
        Dim strsql As String
        Dim dblBreakFast, dblLunch, dblDinner, dblMicLunch, dblMicDinner, dblExtraBreakFast, dblExtraLaunch As Double
        Dim intRecCount, intCol As Integer
        Dim strDate As String
        Dim intRow As Integer
        Dim strEmpName, strPayCode, strCardNo As String
        Dim CmdtodateX As OleDb.OleDbDataAdapter
        Dim CmdFromDateX As SqlClient.SqlDataAdapter
        Dim DtFromDateX As New DataSet
        Dim strmeal_type As String = ""
        ' The timestamp is in yyyyMMddHHmmss form, so runs in different seconds get different
        ' names under the Reports folder beside the executable.
        mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\dralaVia_" & Now.ToString("yyyyMMddHHmmss") & ".xls"
        mstrDepartmentCode = " "
        mintPageNo = 1
        mintLine = 1
        mblnCheckReport = False

        ' Rewrites the shared g_RepMealtype in place. "A" becomes an empty filter; any other code
        ' becomes an AND PURPOSE clause with embedded single quotes doubled. The original meal
        ' code is therefore no longer held in that variable after this line.
        If g_RepMealtype = "A" Then g_RepMealtype = "" Else g_RepMealtype = "AND PURPOSE= '" & Replace(g_RepMealtype, "'", "''") & "'"
        ' Access needs date literals wrapped in # marks, while the SQL Server branch quotes them.
        ' Both cover from midnight of the first date to 23:59:59 of the second.
        If servername = "Access" Then
            ' Joins are written as WHERE conditions. A canteen punch is returned only if its card
            ' matches an employee's present card and that employee has a matching category,
            ' division, company and department. The optional g_WhereClause is ANDed in only when
            ' it is non-blank.
            strsql = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, " _
                    & "tblEmployee.Companycode, tblEmployee.Cat,  " _
                    & " tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.*  " _
                    & "from tblCatagory,tblDivision, " _
                    & " tblcanteen,tblEmployee,tblCompany,tblDepartment Where tblCatagory.Cat = tblEmployee.Cat And tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO" _
                    & " And tblcanteen.officepunch Between #" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "# AND #" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "# And tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DivisionCode = tblDivision.DivisionCode" _
                    & " And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " _
                    & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype
            ' The grouping loops below depend on this ordering. All rows of one pay code must be
            ' adjacent, and within them the punches must run in time order so each day's rows are
            ' contiguous.
            strsql = strsql & " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            CmdtodateX = New OleDb.OleDbDataAdapter(strsql, con1)
            CmdtodateX.Fill(DtFromDateX)
        Else
            ' Same query as the Access branch, with the dates quoted as strings for SQL Server and
            ' run on con instead of con1.
            strsql = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, " _
                    & "tblEmployee.Companycode, tblEmployee.Cat,  " _
                    & " tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.*  " _
                    & "from tblCatagory,tblDivision, " _
                    & " tblcanteen,tblEmployee,tblCompany,tblDepartment Where tblCatagory.Cat = tblEmployee.Cat And tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO" _
                    & " And tblcanteen.officepunch Between '" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' AND '" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "' And tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DivisionCode = tblDivision.DivisionCode" _
                    & " And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " _
                    & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype
            strsql = strsql & " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            CmdFromDateX = New SqlClient.SqlDataAdapter(strsql, con)
            CmdFromDateX.Fill(DtFromDateX)

        End If
        ' With no matching rows the user is told so and nothing is built or shown.
        If DtFromDateX.Tables(0).Rows.Count < 1 Then
            XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.</size>", "<size=9>dralaVia</size>")

            Exit Sub
        End If
        Dim intsrl As Integer
        Dim intIndex As Integer
        intsrl = 1
        intIndex = 1
        ' The heading for the grid is kept in a shared member rather than passed to the dialog.
        frodatetodatetoReportGrid = "Meals Consumption  Employee Wise from : " & DateEdit1.DateTime.ToString("dd/MM/yyyy") & _
                " To " & DateEdit2.DateTime.ToString("dd/MM/yyyy")
        intIndex += 1
        Me.Cursor = Cursors.WaitCursor
        ' A new table replaces whatever tbl held from an earlier report, so columns from another
        ' layout never carry over.
        tbl = New System.Data.DataTable

        tbl.Columns.Add("Srl", GetType(String))
        tbl.Columns.Add("Date", GetType(String))
        tbl.Columns.Add("Paycode", GetType(String))
        tbl.Columns.Add("Card No", GetType(String))
        tbl.Columns.Add("Employee Name", GetType(String))
        ' The column headed by a single space is always filled with an empty string, giving a
        ' blank spacer column.
        tbl.Columns.Add(" ", GetType(String))
        tbl.Columns.Add("BreakFast", GetType(String))
        tbl.Columns.Add("Lunch", GetType(String))
        tbl.Columns.Add("Dinner", GetType(String))
        tbl.Columns.Add("Total", GetType(String))
        intIndex += 2
        ' The loop body advances intRecCount itself while consuming a whole employee group. The
        ' For statement only supplies the starting row of each group.
        For intRecCount = 0 To DtFromDateX.Tables(0).Rows.Count - 1
            strPayCode = DtFromDateX.Tables(0).Rows(intRecCount)("paycode").ToString.Trim
            strEmpName = DtFromDateX.Tables(0).Rows(intRecCount)("empname").ToString.Trim
            strCardNo = DtFromDateX.Tables(0).Rows(intRecCount)("presentcardno").ToString.Trim
            dblLunch = 0
            dblDinner = 0
            dblBreakFast = 0
            dblExtraBreakFast = 0
            dblExtraLaunch = 0
            dblMicLunch = 0
            dblMicDinner = 0
            ' Outer group: all consecutive rows sharing the pay code read at the top of this For
            ' pass.
            Do While Trim(DtFromDateX.Tables(0).Rows(intRecCount)("paycode").ToString.Trim) = strPayCode

                dblLunch = 0
                dblDinner = 0
                dblBreakFast = 0
                dblExtraBreakFast = 0
                dblExtraLaunch = 0
                dblMicLunch = 0
                dblMicDinner = 0
                ' Days are compared as dd/MM/yyyy text, so punches at different times on the same
                ' date fall into one bucket.
                strDate = Convert.ToDateTime(DtFromDateX.Tables(0).Rows(intRecCount)("officepunch").ToString.Trim).ToString("dd/MM/yyyy")
                ' Inner group: consumes every row of this employee for this date, counting by the
                ' purpose code.
                Do While strDate = Convert.ToDateTime(DtFromDateX.Tables(0).Rows(intRecCount)("officepunch").ToString.Trim).ToString("dd/MM/yyyy")
                    ' Only L, D and B are counted; a row with any other purpose is still consumed
                    ' but adds to no column.
                    If Trim(DtFromDateX.Tables(0).Rows(intRecCount)("purpose").ToString.Trim) = "L" Then
                        dblLunch += 1

                    ElseIf Trim(DtFromDateX.Tables(0).Rows(intRecCount)("purpose").ToString.Trim) = "D" Then
                        dblDinner += 1
                    ElseIf Trim(DtFromDateX.Tables(0).Rows(intRecCount)("purpose").ToString.Trim) = "B" Then

                        dblBreakFast += 1
                    End If
                    ' After each row the index moves on. The day loop stops at the end of the data
                    ' or when the pay code changes; otherwise the date test in the loop header
                    ' decides.
                    intRecCount += 1
                    If intRecCount > DtFromDateX.Tables(0).Rows.Count - 1 Then
                        Exit Do
                    End If
                    If Trim(strPayCode) <> Trim(DtFromDateX.Tables(0).Rows(intRecCount)("paycode").ToString.Trim) Then
                        Exit Do
                    End If
                Loop

                ' For example, rows B, L and L for one card on one date give breakfast "001",
                ' lunch "002", dinner "000" and total "0003". The serial 7 prints as "007".
                tbl.Rows.Add(intsrl.ToString("000"), strDate, _
                     strPayCode, _
                     strCardNo, strEmpName, _
                                            "", _
                                           (dblBreakFast).ToString("000"), _
                     (dblLunch).ToString("000"), _
                       (dblDinner).ToString("000"), _
                     (dblLunch + dblDinner + dblBreakFast).ToString("0000"))

                intsrl += 1
                intIndex += 1
                mblnCheckReport = False
                ' Stops before the outer condition would read a row past the last one.
                If intRecCount > DtFromDateX.Tables(0).Rows.Count - 1 Then
                    Exit Do
                End If
            Loop
            ' The inner loops leave intRecCount on the first row of the next employee. Stepping
            ' back one lets Next land exactly on that row instead of skipping it.
            intRecCount -= 1
        Next intRecCount
        Me.Cursor = Cursors.Default

        ' Shown modally, so this method returns only after the grid window is closed.
        XtraReportGrid.ShowDialog()
    End Sub
    ''' <summary>
    ''' Writes a paged text report of the employee-days with more than one counted meal. It then
    ''' opens the file with the default program, or with Notepad if that fails.
    ''' </summary>
    Sub Monthly_Consumption_Two(ByVal strsortorder As String)
        If Len(Trim(g_CompanyNames)) = 0 Then
            GetCompanies()
        End If
        Dim strPrev_Department As String
        Dim intPageNo As Integer
        Dim strsql As String
        Dim dblBreakFast, dblLunch, dblDinner, dblMicLunch, dblMicDinner, dblExtraBreakFast, dblExtraLaunch As Double
        Dim intRecCount, intCol As Integer
        Dim strDate As String
        Dim intRow, intExtraCount As Integer
        Dim strEmpName, strPayCode, strCardNo As String
        Dim blnFirstrecord As Boolean = True
        mblnCheckReport = False
        mintPageNo = 1
        mintLine = 1
        Dim CmdtodateX As OleDb.OleDbDataAdapter
        Dim CmdFromDateX As SqlClient.SqlDataAdapter
        Dim DtFromDateX As New DataSet
        Dim strRepMealtype As String
        Dim dblTotalMeal As Double
        Dim strpaycode_Prev As String
        Dim strmeal_type As String = ""
        ' As in the grid reports, the shared meal filter is turned into SQL text here, replacing
        ' the meal code it held.
        If g_RepMealtype = "A" Then g_RepMealtype = "" Else g_RepMealtype = "AND PURPOSE= '" & Replace(g_RepMealtype, "'", "''") & "'"
        Dim intSrl As Integer
        mFileNumber = FreeFile()
        ' Output goes to a new .SRP file whose name is the run time in yyyyMMddHHmmss form, inside
        ' the Reports folder.
        mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\dralaVia_" & Now.ToString("yyyyMMddHHmmss") & ".SRP"
        Dim oWrite As System.IO.StreamWriter

        If servername = "Access" Then
            strsql = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, " _
                    & "tblEmployee.Companycode, tblEmployee.Cat,  " _
                    & " tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.*  " _
                    & "from tblCatagory,tblDivision, " _
                    & " tblcanteen,tblEmployee,tblCompany,tblDepartment Where tblCatagory.Cat = tblEmployee.Cat And tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO" _
                    & " And tblcanteen.officepunch Between #" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "# AND #" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "# And tblEmployee.DivisionCode = tblDivision.DivisionCode " _
                    & " And tblEmployee.CompanyCode = tblCompany.CompanyCode" _
                    & " And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " _
                    & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype

            strsql = strsql & " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            CmdtodateX = New OleDb.OleDbDataAdapter(strsql, con1)
            CmdtodateX.Fill(DtFromDateX)
        Else
            strsql = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, " _
                    & "tblEmployee.Companycode, tblEmployee.Cat,  " _
                    & " tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.*  " _
                    & "from tblCatagory,tblDivision, " _
                    & " tblcanteen,tblEmployee,tblCompany,tblDepartment Where tblCatagory.Cat = tblEmployee.Cat And tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO" _
                    & " And tblcanteen.officepunch Between '" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' AND '" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "' And tblEmployee.DivisionCode = tblDivision.DivisionCode " _
                    & " And tblEmployee.CompanyCode = tblCompany.CompanyCode" _
                    & " And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " _
                    & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype

            strsql = strsql & " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            CmdFromDateX = New SqlClient.SqlDataAdapter(strsql, con)
            CmdFromDateX.Fill(DtFromDateX)

        End If
        Dim intColCount As Integer

        ' The writer is only opened after this check, so an empty result leaves no file behind.
        If DtFromDateX.Tables(0).Rows.Count < 1 Then

            XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.<size>", "<size=9>dralaVia</size>")
            Exit Sub
        End If
        ' Opened in append mode, so a name that already exists is added to rather than
        ' overwritten.
        oWrite = New System.IO.StreamWriter(mstrFile_Name, True)
        Dim fileNo As Integer

        fileNo = FreeFile()

        For intRecCount = 0 To DtFromDateX.Tables(0).Rows.Count - 1

            ' And binds tighter than Or here. A page starts on the very first row, once the line
            ' count passes g_LinesPerPage, or when sorting by Department with g_SkipAfterDept set
            ' and the department code differs from the last page's. The test runs only as each
            ' employee group begins, so one employee's rows are never split by a new page.
            If blnFirstrecord = True Or mintLine > g_LinesPerPage Or strsortorder.Trim = "Department" And strPrev_Department <> DtFromDateX.Tables(0).Rows(intRecCount)("DepartmentCode").ToString.Trim And g_SkipAfterDept = True Then
                intColCount = 1
                If blnFirstrecord = False Then
                    ' Chr(12) is a form feed, ending the previous page before the next header. The
                    ' first page gets no feed.
                    oWrite.WriteLine(Space(2) & Chr(12))
                Else
                    blnFirstrecord = False
                End If

                oWrite.WriteLine(Space(2) & Space(40) & g_CompanyNames)
                oWrite.WriteLine("")
                oWrite.WriteLine("Page No." & mintPageNo)
                oWrite.WriteLine("                                               Run Date & Time : " & Now.ToString("dd/MM/yyyy HH:mm"))
                oWrite.WriteLine("             More than one Meal Consumption  Employee Wise From Date : " & DateEdit1.DateTime.ToString("dd/MM/yyyy") & "    To Date: " & DateEdit2.DateTime.ToString("dd/MM/yyyy"))
                oWrite.WriteLine("---------------------------------------------------------------------------------------------------------------------")
                oWrite.WriteLine("Sl.  Payroll      Card         Employee Name             Date       Breakfast   Lunch  Dinner   Total     Amount   ")
                oWrite.WriteLine("No.               No.                                                                                   (in Rupees) ")
                oWrite.WriteLine("--------------------------------------------------------------------------------------------------------------------------")
                ' The header just written takes nine lines (company, blank, page, run time, title,
                ' two rules and two caption rows), so counting resumes at 9.
                mintLine = 9
                mintPageNo += 1
                ' Remembers the department that opened this page for the Department page-break
                ' test.
                strPrev_Department = DtFromDateX.Tables(0).Rows(intRecCount)("DepartmentCode").ToString.Trim
            End If


            strPayCode = DtFromDateX.Tables(0).Rows(intRecCount)("paycode").ToString.Trim
            strEmpName = DtFromDateX.Tables(0).Rows(intRecCount)("empname").ToString.Trim
            strCardNo = DtFromDateX.Tables(0).Rows(intRecCount)("presentcardno").ToString.Trim

            ' Same employee-then-day grouping as the grid reports, relying on the pay code and
            ' punch time ordering of the query.
            Do While Trim(DtFromDateX.Tables(0).Rows(intRecCount)("paycode").ToString.Trim) = strPayCode

                strDate = Convert.ToDateTime(DtFromDateX.Tables(0).Rows(intRecCount)("officepunch").ToString.Trim).ToString("dd/MM/yyyy")
                dblLunch = 0
                dblDinner = 0
                dblBreakFast = 0
                dblExtraBreakFast = 0
                dblExtraLaunch = 0
                dblMicLunch = 0
                dblMicDinner = 0
                intExtraCount = 0

                Do While strDate = Convert.ToDateTime(DtFromDateX.Tables(0).Rows(intRecCount)("officepunch").ToString.Trim).ToString("dd/MM/yyyy")
                    If Trim(DtFromDateX.Tables(0).Rows(intRecCount)("purpose").ToString.Trim) = "L" Then
                        dblLunch += 1
                    ElseIf Trim(DtFromDateX.Tables(0).Rows(intRecCount)("purpose").ToString.Trim) = "D" Then
                        dblDinner += 1
                    ElseIf Trim(DtFromDateX.Tables(0).Rows(intRecCount)("purpose").ToString.Trim) = "B" Then
                        dblBreakFast += 1
                    End If
                    intRecCount += 1
                    If intRecCount > DtFromDateX.Tables(0).Rows.Count - 1 Then
                        Exit Do
                    End If
                    If Trim(strPayCode) <> Trim(DtFromDateX.Tables(0).Rows(intRecCount)("paycode").ToString.Trim) Then
                        Exit Do
                    End If
                Loop

                ' A day is printed only when its counted meals add up to more than one. For
                ' example, one breakfast and one lunch gives 2 and prints, while a lone dinner
                ' does not.
                If dblLunch + dblDinner + dblBreakFast > 1 Then
                    ' intSrl starts at 0 and is raised before writing, so the first printed line
                    ' is numbered 001. Skipped days leave no gaps in the numbering.
                    intSrl += 1
                    ' Pay code and card are padded to 12 and the name to 25 characters, with fixed
                    ' gaps, so the columns line up under the header captions. Longer values are
                    ' not cut and push the rest of the line right.
                    oWrite.WriteLine(intSrl.ToString("000") & "  " & strPayCode.ToString.PadRight(12) & Space(1) & strCardNo.ToString.PadRight(12) & Space(1) & strEmpName.Trim.PadRight(25) & Space(1) & strDate & " " & dblBreakFast.ToString("000") & Space(9) & dblLunch.ToString("000") & Space(4) & dblDinner.ToString("000") & Space(6) & (dblLunch + dblDinner + dblBreakFast).ToString("0000"))
                    mintLine += 1
                End If


                If intRecCount > DtFromDateX.Tables(0).Rows.Count - 1 Then
                    Exit Do
                End If
            Loop
            ' Steps back one row so the For increment lands on the first row of the next employee.
            intRecCount -= 1

        Next intRecCount
        ' The file is closed before it is opened so the viewer sees all buffered lines.
        mblnCheckReport = True
        oWrite.Close()

        Try
            ' Process.Start opens the file with whatever the system associates with .SRP. If that
            ' throws, OpenExported is called with notepad.exe instead.
            Process.Start(mstrFile_Name)
        Catch ex As Exception
            OpenExported(mstrFile_Name, "notepad.exe")
        End Try

    End Sub
    ''' <summary>
    ''' Grid version of the more-than-one-meal report. Only employee-days with a meal total above
    ''' one become rows, and the pay code and name columns come before the date.
    ''' </summary>
    Public Sub XL_Monthly_Consumption_TwoGrid(ByVal strsortorder As String)
        If XtraShortOrder.g_SortOrder <> "" Then
            strsortorder = XtraShortOrder.g_SortOrder
        End If
        If Len(Trim(g_CompanyNames)) = 0 Then
            GetCompanies()
        End If
        Dim strsql As String
        Dim dblBreakFast, dblLunch, dblDinner, dblMicLunch, dblMicDinner, dblExtraBreakFast, dblExtraLaunch As Double
        Dim intRecCount, intCol As Integer
        Dim strDate As String
        Dim intRow As Integer
        Dim strEmpName, strPayCode, strCardNo As String
        Dim CmdtodateX As OleDb.OleDbDataAdapter
        Dim CmdFromDateX As SqlClient.SqlDataAdapter
        Dim DtFromDateX As New DataSet
        Dim strmeal_type As String = ""
        mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\dralaVia_" & Now.ToString("yyyyMMddHHmmss") & ".xls"
        mstrDepartmentCode = " "
        mintPageNo = 1
        mintLine = 1
        mblnCheckReport = False

        ' Turns the shared meal code into an optional PURPOSE condition, with "A" meaning no meal
        ' filter.
        If g_RepMealtype = "A" Then g_RepMealtype = "" Else g_RepMealtype = "AND PURPOSE= '" & Replace(g_RepMealtype, "'", "''") & "'"
        If servername = "Access" Then
            strsql = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, " _
                    & "tblEmployee.Companycode, tblEmployee.Cat,  " _
                    & " tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.*  " _
                    & "from tblCatagory,tblDivision, " _
                    & " tblcanteen,tblEmployee,tblCompany,tblDepartment Where tblCatagory.Cat = tblEmployee.Cat And tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO" _
                    & " And tblcanteen.officepunch Between #" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "# AND #" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "#  And tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DivisionCode = tblDivision.DivisionCode" _
                    & " And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " _
                    & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype
            strsql = strsql & " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            CmdtodateX = New OleDb.OleDbDataAdapter(strsql, con1)
            CmdtodateX.Fill(DtFromDateX)
        Else
            strsql = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tblEmployee.Divisioncode, tblEmployee.Gradecode, " _
                    & "tblEmployee.Companycode, tblEmployee.Cat,  " _
                    & " tblemployee.PayCode,tblEmployee.EmpName,tblDepartment.DepartmentName,tblEmployee.DepartmentCode,tblEmployee.PresentCardNo,tblcanteen.*  " _
                    & "from tblCatagory,tblDivision, " _
                    & " tblcanteen,tblEmployee,tblCompany,tblDepartment Where tblCatagory.Cat = tblEmployee.Cat And tblcanteen.CARDNO = tblEmployee.PRESENTCARDNO" _
                    & " And tblcanteen.officepunch Between '" & DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' AND '" & DateEdit2.DateTime.ToString("yyyy-MM-dd 23:59:59") & "'  And tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DivisionCode = tblDivision.DivisionCode" _
                    & " And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode   " _
                    & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " & g_WhereClause) & " " & g_RepMealtype
            strsql = strsql & " order by tblEmployee.PayCode, tblcanteen.OFFICEPUNCH "
            CmdFromDateX = New SqlClient.SqlDataAdapter(strsql, con)
            CmdFromDateX.Fill(DtFromDateX)

        End If
        ' An empty result shows a message and returns before tbl or the title are touched, so they
        ' keep their previous contents.
        If DtFromDateX.Tables(0).Rows.Count < 1 Then
            XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.<size>", "<size=9>dralaVia</size>")
            Exit Sub
        End If
        Dim intsrl As Integer
        Dim intIndex As Integer
        intsrl = 1
        intIndex = 1
        frodatetodatetoReportGrid = "Meals Consumption  Employee Wise from : " & DateEdit1.DateTime.ToString("dd/MM/yyyy") & _
                " To " & DateEdit2.DateTime.ToString("dd/MM/yyyy")
        intIndex += 1
        Me.Cursor = Cursors.WaitCursor
        tbl = New System.Data.DataTable

        ' Column order differs from XL_Monthly_Consumption_DateGrid: identity columns first, then
        ' the spacer, then Date. The values in tbl.Rows.Add below must follow this same order.
        tbl.Columns.Add("Srl", GetType(String))
        tbl.Columns.Add("PayCode", GetType(String))
        tbl.Columns.Add("Card No.", GetType(String))
        tbl.Columns.Add("Employee Name", GetType(String))
        tbl.Columns.Add(" ", GetType(String))
        tbl.Columns.Add("Date", GetType(String))
        tbl.Columns.Add("BreakFast", GetType(String))
        tbl.Columns.Add("Lunch", GetType(String))
        tbl.Columns.Add("Dinner", GetType(String))
        tbl.Columns.Add("Total", GetType(String))
        intIndex += 2
        For intRecCount = 0 To DtFromDateX.Tables(0).Rows.Count - 1
            strPayCode = DtFromDateX.Tables(0).Rows(intRecCount)("paycode").ToString.Trim
            strEmpName = DtFromDateX.Tables(0).Rows(intRecCount)("empname").ToString.Trim
            strCardNo = DtFromDateX.Tables(0).Rows(intRecCount)("presentcardno").ToString.Trim
            dblLunch = 0
            dblDinner = 0
            dblBreakFast = 0
            dblExtraBreakFast = 0
            dblExtraLaunch = 0
            dblMicLunch = 0
            dblMicDinner = 0
            ' Consumes one employee's rows day by day, exactly as in the date grid.
            Do While Trim(DtFromDateX.Tables(0).Rows(intRecCount)("paycode").ToString.Trim) = strPayCode

                dblLunch = 0
                dblDinner = 0
                dblBreakFast = 0
                dblExtraBreakFast = 0
                dblExtraLaunch = 0
                dblMicLunch = 0
                dblMicDinner = 0
                Dim intKounter As Integer = 0
                strDate = Convert.ToDateTime(DtFromDateX.Tables(0).Rows(intRecCount)("officepunch").ToString.Trim).ToString("dd/MM/yyyy")
                ' All punches for this employee on this calendar date are tallied before the row
                ' decision below.
                Do While strDate = Convert.ToDateTime(DtFromDateX.Tables(0).Rows(intRecCount)("officepunch").ToString.Trim).ToString("dd/MM/yyyy")
                    If Trim(DtFromDateX.Tables(0).Rows(intRecCount)("purpose").ToString.Trim) = "L" Then
                        dblLunch += 1

                    ElseIf Trim(DtFromDateX.Tables(0).Rows(intRecCount)("purpose").ToString.Trim) = "D" Then
                        dblDinner += 1
                    ElseIf Trim(DtFromDateX.Tables(0).Rows(intRecCount)("purpose").ToString.Trim) = "B" Then

                        dblBreakFast += 1
                    End If
                    intRecCount += 1
                    If intRecCount > DtFromDateX.Tables(0).Rows.Count - 1 Then
                        Exit Do
                    End If
                    If Trim(strPayCode) <> Trim(DtFromDateX.Tables(0).Rows(intRecCount)("paycode").ToString.Trim) Then
                        Exit Do
                    End If
                Loop
                ' Days with zero or one counted meal are dropped. Their rows have still been
                ' consumed, so the loop keeps moving forward.
                If dblLunch + dblDinner + dblBreakFast > 1 Then
                    tbl.Rows.Add(intsrl.ToString("000"), strPayCode, _
                                   strCardNo, strEmpName, _
                                                  "", strDate, _
                                                 (dblBreakFast).ToString("000"), _
                                   (dblLunch).ToString("000"), _
                                     (dblDinner).ToString("000"), _
                                   (dblLunch + dblDinner + dblBreakFast).ToString("0000"))
                    ' The serial is raised only when a row is added, so the grid numbers run 001,
                    ' 002 and so on without gaps.
                    intsrl += 1
                End If

                intIndex += 1
                mblnCheckReport = False
                ' Leaves the group once every row has been read, so the outer condition never
                ' indexes past the last row.
                If intRecCount > DtFromDateX.Tables(0).Rows.Count - 1 Then
                    Exit Do
                End If
            Loop
            ' Compensates for the For increment, because intRecCount already points at the next
            ' employee's first row.
            intRecCount -= 1
        Next intRecCount
        Me.Cursor = Cursors.Default

        ' The filled tbl and the heading are left in shared members, and the grid window is opened
        ' modally.
        XtraReportGrid.ShowDialog()
    End Sub
End Class
