Imports System.Data.OleDb

''' <summary>
''' Builds the text performance register from attendance data and keeps the shared list of company
''' names the current user may see.
''' </summary>
Public Class CommonReport
    Dim mCondition As String
    Dim mChkActive As Boolean
    ''' <summary>
    ''' Comma-separated company names, rebuilt on each call to GetCompanies; it starts with a space
    ''' after the leading comma is trimmed.
    ''' </summary>
    Public Shared g_CompanyNames As String
    ''' <summary>
    ''' Reads one row per employee per day for the period, sorted by paycode and date, and writes
    ''' one block per employee to a new .SRP text file. Each block has a day-number heading, a
    ''' weekday heading, a summary line and eight rows of fixed-width day cells (in time, out time,
    ''' late, hours worked, out work, overtime, status, shift attended). A non-blank g_WhereClause
    ''' is appended after " AND ", so it must use the table names of the query.
    ''' </summary>
    Public Sub Monthly_Performance_ow(ByVal strsortorder As String, ByVal startdate As Date, ByVal enddate As Date, ByVal g_WhereClause As String)

        Dim records As New DataSet
        Dim srno As Integer = 1
        Dim p_assignno_mine As String
        Dim sql As String
        Dim n, f, m, o, s, x, y, as1, ao, ar, at, bh, by, cb As String
        Dim col As String
        Dim d As Date
        Dim thismonth As String
        Dim Present_t As Double
        Dim Absent_t As Double
        Dim leave_t As Double
        Dim holiday_t As Double
        Dim wo_t As Double
        Dim hours_t As Double
        Dim ot_t As Double
        Dim otamount_t As Double
        Dim p_assignno As Integer
        Dim fnewgroup As Boolean = False
        Dim sorted As Boolean
        Dim r As OleDb.OleDbDataAdapter
        Dim r1 As SqlClient.SqlDataAdapter
        Dim dsSort As DataSet
        Dim strSort As String
        Dim objRS As Object
        Dim objRS1 As Object
        Dim ValueField As String
        Dim dtp As Date
        Dim dtp_s As Date
        Dim sDate As String
        Dim BlnActive As Boolean
        Dim blnFileExport As Boolean
        Dim LineNo As Integer = 1
        Dim CurrentCol As Integer = 1
        Dim RowNo As New Integer
        Dim intPayCode As Long
        Dim PageNo As Integer = 1
        Dim flagfirst As Boolean = True
        Dim strTemp As String
        Dim intLine As Integer
        Dim shift As String
        Dim hournotworked As String

        Dim strExport As String = ""
        Dim dsFiltered As DataSet = New DataSet
        Dim blnSortFlg As Boolean
        Dim dsSorted As DataSet
        Dim i As Integer = 0
        Dim k As Integer = 0
        Dim oReBuild As Object
        Dim strFileName As String
        Dim MaxLine As Integer = 58
        Dim FileNumber As Integer
        Dim iRowCount, iColCount As Integer
        Dim Reg As Object
        Dim odt As OleDbDataAdapter
        Dim dr As OleDbDataReader
        Dim ColumnName As String
        Dim FieldName As String
        Dim strReportTitle As String
        Dim strRecords As Boolean = False
        Dim updPos As Long
        Dim FileName As String
        Dim sorting As String
        Dim recordset As OleDb.OleDbDataReader
        Dim firstrecord As Boolean = True
        Dim StrHeader, StrHeader1, StrHeader2, StrHeader3, StrHeader4, StrHeader5 As String
        Dim sum As Double = 0
        Dim hajiri As String
        Dim First As Date
        Dim dtAttdDate, dtAttdDay, dtAttdDateRcd As Date
        Dim ReportFont As Font
        Dim strPayCode As String
        Dim objFlexStr As String
        Dim dtSevarthaDate As Date
        Dim intCtr As Integer
        Dim strHeaderAttr1 As String
        Dim strHeaderAttr2 As String
        Dim intNoOfDays As Integer
        sorted = False
        fnewgroup = True
        p_assignno = 1
        p_assignno_mine = 1
        LineNo = 0
        CurrentCol = 0

        If (Left(strsortorder, 1) = "D") Or (Left(strsortorder, 1) = "C") Then
            sorted = True
        End If

        ' Data is fetched only when the sort order is blank; the rest of the method reads
        ' records.Tables(0).
        If UCase(strsortorder) = "" Then
            ' Access takes dates as #...# literals and SQL Server as quoted strings, both written
            ' month abbreviation, day and four-digit year, so the server must read that form.
            If Common.servername = "Access" Then

                ' The joins are written as WHERE conditions, so an employee without a matching
                ' category, division, grade, company or department row is left out, as are
                ' inactive employees (active other than 'Y').
                sql = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tbltimeregister.Shift, tblEmployee.Divisioncode,TBLgrade.GRADENAME, tblEmployee.Gradecode, tblEmployee.Companycode, tblEmployee.Cat, " & _
                      "  TblTimeRegister.DateOffice, tblTimeRegister.PayCode,tblEmployee.PresentCardNo,tblEmployee.EmpName,tblEmployee.DepartmentCode,tblDepartment.DepartmentName, tbltimeregister.OUTWORKDURATION,tblTimeRegister.In1,tblTimeRegister.Out1,TBLTIMEREGISTER.IN1MANNUAL,TBLTIMEREGISTER.IN2MANNUAL,TBLTIMEREGISTER.OUT1MANNUAL,TBLTIMEREGISTER.OUT2MANNUAL," & _
                      "tblTimeRegister.In2,tblTimeRegister.Out2,tblTimeRegister.HoursWorked,tblTimeRegister.Status,tblTimeRegister.LATEARRIVAL,tblTimeRegister.SHIFTATTENDED, tblTimeRegister.OtDuration,tblTimeRegister.OtAmount, tblTimeRegister.PresentValue,tblTimeRegister.AbsentValue,tblTimeRegister.LeaveValue,tblTimeRegister.Holiday_Value,tblTimeRegister.Wo_Value " & _
                      "from tblCatagory,tblDivision, tblgrade, tblTimeRegister,tblEmployee,tblCompany ,tblDepartment Where tblgrade.gradecode=tblemployee.gradecode and tblCatagory.Cat = tblEmployee.Cat " & _
                      "And tblDivision.DivisionCode = tblEmployee.DivisionCode And tblTimeRegister.DateOffice Between #" & startdate.ToString("MMM dd yyyy") & "# AND #" & enddate.ToString("MMM dd yyyy") & "#  " & _
                      " AND (tblTimeRegister.PayCode = tblEmployee.PayCode) And tblEmployee.CompanyCode = tblcompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode And  tblemployee.active='Y' " & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " + g_WhereClause)
            Else
                sql = "select tblCatagory.CatagoryName, tblDivision.DivisionName, tbltimeregister.Shift, tblEmployee.Divisioncode,TBLgrade.GRADENAME, tblEmployee.Gradecode, tblEmployee.Companycode, tblEmployee.Cat, " & _
                      "  TblTimeRegister.DateOffice, tblTimeRegister.PayCode,tblEmployee.PresentCardNo,tblEmployee.EmpName,tblEmployee.DepartmentCode,tblDepartment.DepartmentName, tbltimeregister.OUTWORKDURATION,tblTimeRegister.In1,tblTimeRegister.Out1,TBLTIMEREGISTER.IN1MANNUAL,TBLTIMEREGISTER.IN2MANNUAL,TBLTIMEREGISTER.OUT1MANNUAL,TBLTIMEREGISTER.OUT2MANNUAL," & _
                      "tblTimeRegister.In2,tblTimeRegister.Out2,tblTimeRegister.HoursWorked,tblTimeRegister.Status,tblTimeRegister.LATEARRIVAL,tblTimeRegister.SHIFTATTENDED, tblTimeRegister.OtDuration,tblTimeRegister.OtAmount, tblTimeRegister.PresentValue,tblTimeRegister.AbsentValue,tblTimeRegister.LeaveValue,tblTimeRegister.Holiday_Value,tblTimeRegister.Wo_Value " & _
                      "from tblCatagory,tblDivision, tblgrade, tblTimeRegister,tblEmployee,tblCompany ,tblDepartment Where tblgrade.gradecode=tblemployee.gradecode and tblCatagory.Cat = tblEmployee.Cat " & _
                      "And tblDivision.DivisionCode = tblEmployee.DivisionCode And tblTimeRegister.DateOffice Between '" & startdate.ToString("MMM dd yyyy") & "' AND '" & enddate.ToString("MMM dd yyyy") & "'" & _
                      " AND (tblTimeRegister.PayCode = tblEmployee.PayCode) And tblEmployee.CompanyCode = tblcompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode And  tblemployee.active='Y' " & IIf(Len(Trim(g_WhereClause)) = 0, "", " AND " + g_WhereClause)
            End If
            ' servername "Access" selects the OleDb connection con1; any other value selects the
            ' SqlClient connection con.
            If Common.servername = "Access" Then
                r = New OleDb.OleDbDataAdapter(sql, Common.con1)
                r.Fill(records)
            Else
                r1 = New SqlClient.SqlDataAdapter(sql, Common.con)
                r1.Fill(records)
            End If
            ' An empty result stops here with a message, before any report file is created.
            If records.Tables(0).Rows.Count < 1 Then
                MsgBox("No Data Available For this Report.", MsgBoxStyle.Critical, "dralaVia")
                Exit Sub
            End If
            ' The days of each employee together, in date order.
            records.Tables(0).DefaultView.Sort = "PayCode, DateOffice"
            ' ToTable copies the view's sorted rows into a new table, and removing the unsorted
            ' one leaves that copy at index 0. The per-employee grouping below depends on this
            ' order.
            records.Tables.Add(records.Tables(0).DefaultView.ToTable("Sorted")) : records.Tables.RemoveAt(0)


        Else
        End If
        FileNumber = FreeFile()


        ' The name carries the time to the second. Because the writer opens in append mode, a
        ' second run within the same second adds to the same file. The Reports folder under the
        ' application directory must already exist, because StreamWriter does not create folders.
        FileName = "dralaVia_" & Now.ToString("yyyyMMddHHmmss") & ".SRP"
        Dim objWriter As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\Reports\" & FileName, True)
        ' Round-tripping through "yyyy-MM-dd" drops any time of day, so the loop below counts
        ' whole days from midnight.
        d = startdate.ToString("yyyy-MM-dd")
        ' The 11 leading spaces match the width of the row labels such as "In  Time   ". Each day
        ' then takes 7 characters ("dd" plus 5 spaces), the same width as every day cell. For a
        ' three-day period, n becomes 11 spaces then "01     02     03     ".
        n = Space(11)
        ' The loop includes enddate, so col holds one 7-character weekday name (e.g. "Mon    ")
        ' per day of the period.
        Do While d <= enddate
            n = n & Format(d, "dd") & Space(5)
            col = col & Format(d, "ddd") & Space(4)
            d = d.AddDays(1)
        Loop
        Dim tmpprevrecord As Integer = -1
        Dim op As Boolean = True
        Dim once As Boolean = True
        Dim tmprecord As Integer = -1
        Dim PrevDeptCode As String
        Dim OT_Hrs As String

        ' Each row is one employee-day. Rows of one employee are consecutive thanks to the sort,
        ' and they share the strings and totals built up below.
        For cntr = 0 To records.Tables(0).Rows.Count - 1
            ' Counter variable
            Dim intColCntr = 0
            ' A further day of the employee goes on in the same block.
            If records.Tables(0).Rows(cntr).Item("paycode").ToString.Trim = strPayCode Then GoTo SameEmployee

            ' A header is written for the first block, when LineNo has passed 58, or, under a
            ' "Department..." sort order, when the department differs from the last printed block.
            ' For example, LineNo is 5 after a header and gains 13 per block (5, 18, 31, 44, 57,
            ' 70), so the check only triggers after the fifth block on a page.
            If (fnewgroup = True) Or (LineNo > 58) Or (Left(strsortorder, 10) = "Department" And PrevDeptCode <> records.Tables(0).Rows(cntr).Item("DepartmentCode") And op = True) Then
                ' Every header except the first is preceded by a form feed (Chr(12)), so a printer
                ' starts a new sheet.
                If fnewgroup = False Then
                    objWriter.WriteLine(Space(2) + Chr(12))
                Else
                    fnewgroup = False
                End If
                ' Writes a line of spaces as wide as the dashed rule.
                objWriter.WriteLine(Space(2) & Space(Len("-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------")))
                objWriter.WriteLine(Space(2) & "Run Date & Time :" & Now.ToString("dd/MM/yyyy HH:mm"))
                objWriter.WriteLine(Space(2) & "Page No." & PageNo)
                objWriter.WriteLine(Space(2) & "                                                                                                                                                                   Run Date & Time : " & Format(Now, "dd/MMM/yyyy HH:mm"))
                objWriter.WriteLine(Space(2) & "Performance Register from " + startdate.ToString("dd/MMM/yyyy") + " To " + Today.ToString("dd/MMM/yyyy"), Len("-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------") & "Performance Register from " + startdate.ToString("dd/MMM/yyyy") + " To " + enddate.ToString("dd/MMM/yyyy"))
                ' Five header lines have been written, so the line count restarts at 5.
                LineNo = 5 : PageNo = PageNo + 1
            End If
            '-------Department Less Line---------
            strPayCode = records.Tables(0).Rows(cntr).Item("paycode").ToString.Trim
            ' Name and card number are taken from the employee's first row only; later rows of the
            ' same employee jump past these lines.
            f = records.Tables(0).Rows(cntr).Item("EmpName").ToString.Trim

            m = records.Tables(0).Rows(cntr).Item("presentcardno").ToString.Trim
            ' Each new employee starts with empty row strings: o in times, y out times, cb late,
            ' ao hours worked, as1 out work, ar overtime, bh status, by shift attended.
            o = ""
            s = ""
            x = ""
            y = ""
            as1 = ""
            ao = ""
            ar = ""
            at = ""
            bh = ""
            by = ""
            cb = ""
            ' Running totals for the employee. Only the present, absent and holiday totals are
            ' printed in the summary line.
            Present_t = 0
            Absent_t = 0
            leave_t = 0
            holiday_t = 0
            wo_t = 0
            hours_t = 0
            ot_t = 0
            otamount_t = 0
            Dim holidayhrs As Double



            Dim dtOfficeDate As Date
            Dim TmpDate As Date
            ' TmpDate is the day whose cell comes next. It starts at the first day of the period
            ' for each employee and carries across that employee's rows through the SameEmployee
            ' jump.
            TmpDate = startdate
' Later rows of the same employee enter here from the paycode check above, skipping the header and
' the resets.
SameEmployee:
            ' DateOffice is parsed from its text form using the current culture.
            dtOfficeDate = Convert.ToDateTime(records.Tables(0).Rows(cntr).Item("DATEOFFICE").ToString.Trim)
            ' Each day with no row gets a blank 7-character cell in every row string (5+2, or 6+1
            ' for status and shift), so later cells stay under their dates. If the period starts
            ' on the 1st and the first row is the 3rd, two blanks are added, and the 3rd's cell
            ' starts at offset 14.
            Do While TmpDate < dtOfficeDate
                o = o & Space(5) & Space(2)
                s = s & Space(5) & Space(2)
                x = x & Space(5) & Space(2)
                y = y & Space(5) & Space(2)
                as1 = as1 & Space(5) & Space(2)
                ao = ao & Space(5) & Space(2)
                ar = ar & Space(5) & Space(2)
                at = at & Space(5) & Space(2)
                bh = bh & Space(6) & Space(1)
                by = by & Space(6) & Space(1)
                cb = cb & Space(5) & Space(2)

                TmpDate = DateAdd("d", 1, TmpDate)
            Loop

            ' Each column is read as text and converted to Double by late-bound addition, so every
            ' row must hold a number here. A NULL becomes "", which raises an
            ' InvalidCastException.
            Present_t = Present_t + records.Tables(0).Rows(cntr).Item("PRESENTVALUE").ToString.Trim
            Absent_t = Absent_t + records.Tables(0).Rows(cntr).Item("ABSENTVALUE").ToString.Trim
            leave_t = leave_t + records.Tables(0).Rows(cntr).Item("LEAVEVALUE").ToString.Trim
            holiday_t = holiday_t + records.Tables(0).Rows(cntr).Item("HOLIDAY_VALUE").ToString.Trim
            wo_t = wo_t + records.Tables(0).Rows(cntr).Item("WO_VALUE").ToString.Trim
            hours_t = hours_t + records.Tables(0).Rows(cntr).Item("HOURSWORKED").ToString.Trim
            ot_t = ot_t + records.Tables(0).Rows(cntr).Item("OtDuration").ToString.Trim
            otamount_t = otamount_t + records.Tables(0).Rows(cntr).Item("OTAmount").ToString.Trim
            Dim Intime As String
            Dim OutTime As String
            ' A day cell is the 5-character HH:mm time (or 5 spaces when there is no punch), a
            ' marker, and a space. The marker is "*" when the manual flag is anything other than
            ' blank or "N".
            If records.Tables(0).Rows(cntr).Item("In1").ToString.Trim = "" Then
                Intime = ""
                o = o & Space(5) & IIf(records.Tables(0).Rows(cntr).Item("IN1MANNUAL").ToString.Trim = "" Or records.Tables(0).Rows(cntr).Item("IN1MANNUAL").ToString.Trim = "N", " ", "*") & Space(1)
            Else
                o = o & Convert.ToDateTime(records.Tables(0).Rows(cntr).Item("In1").ToString).ToString("HH:mm") & IIf(records.Tables(0).Rows(cntr).Item("IN1MANNUAL").ToString.Trim = "" Or records.Tables(0).Rows(cntr).Item("IN1MANNUAL").ToString.Trim = "N", " ", "*") & Space(1)
            End If
            ' The out-time row shows Out2; Out1 and In2 are not printed.
            If records.Tables(0).Rows(cntr).Item("Out2").ToString.Trim = "" Then
                y = y & Space(5) & IIf(records.Tables(0).Rows(cntr).Item("OUT2MANNUAL").ToString.Trim = "" Or records.Tables(0).Rows(cntr).Item("OUT2MANNUAL").ToString.Trim = "N", " ", "*") & Space(1)
            Else
                y = y & Convert.ToDateTime(records.Tables(0).Rows(cntr).Item("Out2").ToString).ToString("HH:mm") & IIf(records.Tables(0).Rows(cntr).Item("OUT2MANNUAL").ToString.Trim = "" Or records.Tables(0).Rows(cntr).Item("OUT2MANNUAL").ToString.Trim = "N", " ", "*") & Space(1)
            End If
            ' The other rows use 7-character cells, so these stay aligned only while RepHm returns
            ' five characters.
            cb = cb & RepHm(records.Tables(0).Rows(cntr).Item("LATEARRIVAL")) & Space(2)
            ao = ao & RepHm(records.Tables(0).Rows(cntr).Item("HOURSWORKED")) & Space(2)
            ar = ar & RepHm(records.Tables(0).Rows(cntr).Item("OtDuration")) & Space(2)
            ' Status is padded or cut to exactly 6 characters and then gets a space. For example,
            ' "P" becomes "P" plus six spaces.
            bh = bh & Left(records.Tables(0).Rows(cntr).Item("Status").ToString.Trim & Space(6), 6) & Space(1)
            by = by & Left(records.Tables(0).Rows(cntr).Item("SHIFTATTENDED").ToString.Trim & Space(6), 6) & Space(1)
            Dim Obdur As Double
            ' Out work that is blank or exactly "0" gets an empty cell instead of RepHm's text.
            If records.Tables(0).Rows(cntr).Item("OUTWORKDURATION").ToString.Trim = "" Or records.Tables(0).Rows(cntr).Item("OUTWORKDURATION").ToString.Trim = "0" Then
                as1 = as1 & Space(5) & Space(2)
            Else
                as1 = as1 & RepHm(records.Tables(0).Rows(cntr).Item("OUTWORKDURATION")) & Space(2)
            End If
            ' Moves past the day just filled, so the gap loop for the employee's next row starts
            ' from the following day.
            TmpDate = DateAdd("d", 1, TmpDate)
            ' If the next row belongs to the same employee, printing waits. The next iteration
            ' then takes the paycode jump to SameEmployee. The table's last row always falls
            ' through and prints.
            If cntr < records.Tables(0).Rows.Count - 1 AndAlso records.Tables(0).Rows(cntr + 1).Item("paycode").ToString.Trim = strPayCode Then Continue For

            ' The employee's block: blank line, rule, day numbers, weekday names, rule, blank
            ' line, summary line, blank line, then the eight rows. Days after the employee's last
            ' row have no cells, so those lines just end early.
            objWriter.WriteLine(Space(2) & "" & "")

            PageNo = 2
            objWriter.WriteLine(Space(2) & "------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------")
            objWriter.WriteLine(Space(2) & n)
            objWriter.WriteLine(Space(2) & "           " & col)
            objWriter.WriteLine(Space(2) & "------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------")

            objWriter.WriteLine(Space(2) & "" & "")

            ' The heading line shows paycode, card number, name and the present, absent and
            ' holiday totals summed over the employee's rows.
            objWriter.WriteLine(Space(2) & "PayCode : " & strPayCode & " Card No. : " & m & " Name : " & f & "  Present " & Present_t & "  Absent " & Absent_t & "  Holiday " & holiday_t)
            objWriter.WriteLine(Space(2) & "" & "")

            objWriter.WriteLine(Space(2) & "In  Time   " & o)
            objWriter.WriteLine(Space(2) & "Out Time   " & y)
            objWriter.WriteLine(Space(2) & "Late       " & cb)
            objWriter.WriteLine(Space(2) & "Hrs. Wkd.  " & ao)
            objWriter.WriteLine(Space(2) & "Out Work   " & as1)
            objWriter.WriteLine(Space(2) & "Over Time  " & ar)
            objWriter.WriteLine(Space(2) & "Status     " & bh)
            objWriter.WriteLine(Space(2) & "Shift Att. " & by)

            tmprecord = tmprecord + 1
            ' The department is remembered only under a department sort order. It feeds the header
            ' check for the next employee.
            PrevDeptCode = IIf(Left(strsortorder, 10) = "Department", records.Tables(0).Rows(cntr).Item("DepartmentCode"), "")
            flagfirst = True

            ' This count drives the page-break test at the top of the loop.
            LineNo = LineNo + 13
            once = True
        Next
        objWriter.Close()

    End Sub
    ''' <summary>
    ''' Collects the names of the companies visible to the user into g_CompanyNames. An admin with
    ''' an empty auth_comp sees all companies; anyone else sees only the codes listed in auth_comp.
    ''' </summary>
    Shared Sub GetCompanies()
        Dim ds As New DataSet
        Dim oCmd As Object
        Dim da As OleDb.OleDbDataAdapter
        Dim da1 As SqlClient.SqlDataAdapter
        Dim strSQL As String
        g_CompanyNames = ""
        Dim i As Integer

        Dim p_StArr2() As String

        ' Common.auth_comp is a comma list such as "C1, C2", which gives the trimmed items "C1"
        ' and "C2". An empty string gives one empty item.
        p_StArr2 = Common.auth_comp.Split(CChar(","))  '' FOR IF MORE THAN ONE SELECTED
        Dim Var2List As New List(Of String)()
        For jl = 0 To p_StArr2.Length - 1
            Var2List.Add(p_StArr2(jl).Trim)
        Next
        Dim useParams As Boolean = False
        ' A non-admin with an empty auth_comp still takes the filtered branch, with one empty
        ' value, so only a company whose code is empty would match.
        If Common.USERTYPE = "A" And Common.auth_comp = "" Then
            strSQL = "select CompanyName from TBLCompany"
        Else
            Dim paramNames As New List(Of String)()
            For jl = 0 To Var2List.Count - 1
                ' For "C1, C2" the list reads "IN (?, ?)" on Access and "IN (@p0, @p1)" on SQL
                ' Server. OleDb binds parameters by position, so the names added below are ignored
                ' there and only their order counts.
                paramNames.Add(If(Common.servername = "Access", "?", "@p" & jl))
            Next
            strSQL = "select * from TBLCompany where COMPANYCODE IN (" & String.Join(", ", paramNames.ToArray()) & ")"
            useParams = True
        End If
        If Common.servername = "Access" Then
            da = New OleDb.OleDbDataAdapter(strSQL, Common.con1)
            If useParams Then
                For jl = 0 To Var2List.Count - 1
                    da.SelectCommand.Parameters.AddWithValue("@p" & jl, Var2List(jl))
                Next
            End If
            da.Fill(ds)
        Else
            da1 = New SqlClient.SqlDataAdapter(strSQL, Common.con)
            If useParams Then
                For jl = 0 To Var2List.Count - 1
                    da1.SelectCommand.Parameters.AddWithValue("@p" & jl, Var2List(jl))
                Next
            End If
            da1.Fill(ds)
        End If

        ' The loop builds ", Acme, Beta", and TrimStart removes only the comma, leaving " Acme,
        ' Beta".
        For i = 0 To ds.Tables(0).Rows.Count - 1
            g_CompanyNames = g_CompanyNames + ", " + ds.Tables(0).Rows(i).Item("CompanyName").ToString.Trim
        Next

        g_CompanyNames = g_CompanyNames.TrimStart(","c)
    End Sub
End Class
'' CLASS START FOR ZK TIMING 
Public Class CommonZK

    ''' <summary>
    ''' A new SDK object per instance. Both methods below take their own CZKEM parameter, which
    ''' shadows this field inside them.
    ''' </summary>
    Public axCZKEM1 As New zkemkeeper.CZKEM

    ''' <summary>
    ''' Opens a network connection to the terminal at IP:port on the object passed in and returns
    ''' whether Connect_Net succeeded.
    ''' </summary>
    Function connectZK(ByVal IP As String, ByVal port As Integer, ByVal axCZKEM1 As zkemkeeper.CZKEM) As Boolean
        connectZK = False

        connectZK = axCZKEM1.Connect_Net(IP, port) ''connect zk

        If connectZK = True Then
            ' Registers the connected object for the device's real-time events, using the machine
            ' number and mask given here.
            axCZKEM1.RegEvent(1, 65535)

        Else

            Dim idwErrorCode As Integer

            ' The SDK's error code is read into a local and goes no further; callers see only
            ' False.
            axCZKEM1.GetLastError(idwErrorCode)

        End If

    End Function

    ''' <summary>
    ''' Closes the connection of the object passed in. It is declared as a Function with no Return,
    ''' so callers get Nothing.
    ''' </summary>
    Function DisconnectZK(ByVal axCZKEM1 As zkemkeeper.CZKEM)
        axCZKEM1.Disconnect()
    End Function
End Class

'' GLOBAL CONSTANTS for ZK time
Public Class GlobalConstants
    ' Constants used in our app
    Public Const gstrNoDevice As String = "No Connection"

    ' Application-defined error code
    Public Const NO_DEVICE_CONNECTION_ERROR_CODE As Integer = -1023
    Public Const USER_ROLE_COMBO_EMPTY_ERROR_CODE As Integer = -1024

    Public Const USER_ID_LENGTH As Short = 32
    ''' <summary>
    ''' These lengths size the name byte arrays of ACCESSGROUPINFO and HOLIDAYINFO, both in their
    ''' MarshalAs SizeConst and in their Init methods.
    ''' </summary>
    Public Const ACCESS_GROUP_NAME_LENGTH As Short = 16
    Public Const HOLIDAY_NAME_LENGTH As Short = 16
    Public Const MAX_ACCESSGROUP_COUNT As Short = 50
    Public Const MAX_HOLIDAY_COUNT As Short = 50
    Public Const MAX_BELLCOUNT_DAY As Short = 24
    Public Const MAX_PASSCTRLGROUP_COUNT As Short = 50

    Public Const MAX_PASSCTRL_COUNT As Short = 7
    Public Const MAX_USERPASSINFO_COUNT As Short = 3
    Public Const MAX_GROUPPASSINFO_COUNT As Short = 3
    Public Const MAX_GROUPMATCHINFO_COUNT As Short = 10

    Public Const NEWS_EXTEND As Short = 2
    Public Const NEWS_STANDARD As Short = 1

    Public Const SIZE_BELLINFO As Short = 72
    Public Const SIZE_PASSTIME As Short = 4
    Public Const SIZE_PASSCRLTIME As Short = 28
    Public Const SIZE_USERPASSINFO As Short = 3
    Public Const SIZE_GROUPPASSINFO As Short = 3
    Public Const SIZE_GROUPMATCHINFO As Short = 20

    Public Const MAX_SHIFTCOUNT As Short = 24   'shift pattern no.
    Public Const MAX_POSTCOUNT As Short = 16 ' department no.
    ''' <summary>
    ''' NAME_BYTE_SIZE fixes the length of DEPT_NAME.PostName.
    ''' </summary>
    Public Const NAME_BYTE_SIZE As Short = 14

    Public Const MAX_SHIFTDAY As Short = 32
    ''' <summary>
    ''' MAX_SHIFT_COUNT fixes the number of slots in SHIFT_INFO.ShiftTime.
    ''' </summary>
    Public Const MAX_SHIFT_COUNT As Short = 24  'shift pattern no.
    Public Const MAX_DEPT_COUNT As Short = 16 ' department no.
    Public Const NAME_BYTE_COUNT As Short = 128

    Public Const MAX_DAY_IN_MONTH As Short = 32

    Public Const SIZE_USER_INFO_V2 As Short = 184  'Common struct size because contain holiday and structure
    Public Const SIZE_USER_INFO_V3 As Short = 196

    Public Const VER2_USER_INFO As Short = 2
    Public Const VER3_USER_INFO As Short = 3

    'Name formatVER2_DEPT_SHIFT_INFO
    Public Const SIZE_DEPT_SHIFT_INFO_V2 As Short = 2476
    Public Const VER2_DEPT_SHIFT_INFO As Short = 2
    'User role
    Public Const USER_ROLE_NAME_BYTE_COUNT As Short = 64

End Class
''' <summary>
''' A byte layout for passing an access group to native code. The name is a fixed-length byte array,
''' followed by single-byte fields in declaration order.
''' </summary>
Structure ACCESSGROUPINFO
    ''' <summary>
    ''' ByValArray makes the marshalled name exactly SizeConst bytes inline. The managed array is
    ''' Nothing until Init allocates it.
    ''' </summary>
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=GlobalConstants.ACCESS_GROUP_NAME_LENGTH)> Public GroupName() As Byte
    'Access Group No
    Public GroupNo As Byte
    'Time Group ID1
    Public TimeGroupID1 As Byte
    'Time Group ID2
    Public TimeGroupID2 As Byte
    'Time Group ID3
    Public TimeGroupID3 As Byte
    'deletion flag
    Public DelFlag As Byte
    'reserved
    Public Reserved As Byte
    Public Sub Init()
        ' ReDim takes the upper bound, so 16 - 1 = 15 gives indexes 0 to 15, the 16 bytes that
        ' SizeConst declares.
        ReDim GroupName(GlobalConstants.ACCESS_GROUP_NAME_LENGTH - 1)

    End Sub
End Structure
''' <summary>
''' Holiday layout for native calls: a fixed-length name followed by its number, two dates, a time
''' group, a deletion flag and a reserved byte. Init must allocate the name before use.
''' </summary>
Structure HOLIDAYINFO
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=GlobalConstants.HOLIDAY_NAME_LENGTH)> Public HolidayName() As Byte
    'Holiday No
    Public HolidayNo As Byte
    'start date
    Public StartDate As GENERALDATE
    'end date
    Public EndDate As GENERALDATE
    'time group id
    Public TimeGroupID As Byte
    'deletion flag
    Public DelFlag As Byte
    'reserved
    Public Reserved As Byte
    Public Sub Init()
        ' Allocates exactly HOLIDAY_NAME_LENGTH bytes, matching the marshalled size.
        ReDim HolidayName(GlobalConstants.HOLIDAY_NAME_LENGTH - 1)
    End Sub
End Structure

''' <summary>
''' Twelve one-byte hour and minute values for the morning, afternoon and overtime periods of a
''' shift, marshalled in declaration order.
''' </summary>
Structure SHIFT_TIME_SLOT
    '//Shift am Start Hour
    Public AMStartH As Byte
    '//Shift am Start minutes
    Public AMStartM As Byte
    '//Shift am end Hour
    Public AMEndH As Byte
    '//Shift am end minutes
    Public AMEndM As Byte
    'Shift pm start hour
    Public PMStartH As Byte
    '//Shift pm start minutes
    Public PMStartM As Byte
    'Shift pm end hour
    Public PMEndH As Byte
    '//Shift pm end minutes
    Public PMEndM As Byte
    'Shift over start hour
    Public OVStartH As Byte
    '//Shift over start minutes
    Public OVStartM As Byte
    'Shift over end hour
    Public OVEndH As Byte
    'Shift over end minutes
    Public OVEndM As Byte
    ''' <summary>
    ''' Sets all twelve bytes to zero. A new instance already holds zeros, so this matters when an
    ''' instance is reused.
    ''' </summary>
    Public Sub Init()
        AMStartH = 0
        AMStartM = 0
        AMEndH = 0
        AMEndM = 0
        PMStartH = 0
        PMStartM = 0
        PMEndH = 0
        PMEndM = 0
        OVStartH = 0
        OVStartM = 0
        OVEndH = 0
        OVEndM = 0
    End Sub

End Structure
''' <summary>
''' The shift table for native calls: MAX_SHIFT_COUNT time slots marshalled inline.
''' </summary>
Structure SHIFT_INFO
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=GlobalConstants.MAX_SHIFT_COUNT)> Public ShiftTime() As SHIFT_TIME_SLOT

    Public Sub Init()
        ' Creates 24 slots, each already zeroed because SHIFT_TIME_SLOT is a value type.
        ReDim ShiftTime(GlobalConstants.MAX_SHIFT_COUNT - 1)
    End Sub

End Structure
''' <summary>
''' A fixed-length department name as raw bytes; Init allocates the NAME_BYTE_SIZE bytes the layout
''' declares.
''' </summary>
Structure DEPT_NAME
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=GlobalConstants.NAME_BYTE_SIZE)> Public PostName() As Byte

    Public Sub Init()

        ReDim PostName(GlobalConstants.NAME_BYTE_SIZE - 1)
    End Sub
End Structure

Partial Public Class Common
    ''' <summary>
    ''' Every database helper below picks con1 (OleDb) when servername is "Access" and this
    ''' SqlClient connection otherwise.
    ''' </summary>
    Public Shared con As SqlClient.SqlConnection
    Public Shared con1 As OleDbConnection
    Public Shared servername As String = ""
    Public Shared ConnectionString, DB, SQLUserId, SQLPassword, ApplicationType As String
    Public Shared res_man As System.Resources.ResourceManager
    Public Shared cul As System.Globalization.CultureInfo
    Public Shared test As Integer
    ''' <summary>
    ''' auth_comp, Auth_dept and Auth_Branch are comma lists of codes. An empty list means no filter
    ''' in AuthFilter.
    ''' </summary>
    Public Shared USER_R, USERTYPE, PASSWORD, AdminPASSWORD, auth_comp, Auth_dept, Auth_Branch As String
    Public Shared IsSuperAdmin, IsCompliance, IsFullPayroll, IsComplianceFromLic, HomeLoad, ReportMail, FENRIVO, CallCompInfoFromDevice As Boolean
    ' user rights, "Y"/"N", from the tblUser columns of the same names
    Public Shared Main, Company, Department, Section, Grade, Category, Shift, Employee, Admin, Reports, Leave, V_Transaction, Payroll,
        UserPrevilege, DeviceMgmt, LogMgmt, UserSetupTemplate, DBSetting, SMSSetting, BulkSMS, EmailSetting, BackUpSetting, ParallelSetting,
        Branch, MonthlyReport, DalyReport, LeaveReport, Manual_Attendance, HoliDay, DataMaintenance, LeaveAccuralAuto, LeaveMaster,
        LeaveApplication, LeaveAccural, Visitor, canteen, TimeOfficeSetup, AutoProcess, CatAdd, CatModi, CatDel, SecAdd, SecModi, SecDel,
        GrdAdd, GrdModi, GrdDel, SftAdd, SftModi, SftDel, EmpAdd, EmpModi, EmpDel, BranchAdd, BranchModi, BranchDel As String
    ''' <summary>
    ''' Each name must match both a public shared field above and a tblUser column. LoadUserMgmt
    ''' sets the fields by reflection, so a renamed field that is still listed here makes GetField
    ''' return Nothing and SetValue throw.
    ''' </summary>
    Private Shared ReadOnly RightNames() As String = ("Main Company Department Section Grade Category Shift Employee Admin Reports Leave V_Transaction Payroll " &
        "UserPrevilege DeviceMgmt LogMgmt UserSetupTemplate DBSetting SMSSetting BulkSMS EmailSetting BackUpSetting ParallelSetting Branch MonthlyReport " &
        "DalyReport LeaveReport Manual_Attendance HoliDay DataMaintenance LeaveAccuralAuto LeaveMaster LeaveApplication LeaveAccural Visitor canteen " &
        "TimeOfficeSetup AutoProcess CatAdd CatModi CatDel SecAdd SecModi SecDel GrdAdd GrdModi GrdDel SftAdd SftModi SftDel EmpAdd EmpModi EmpDel " &
        "BranchAdd BranchModi BranchDel").Split(" "c)
    Public Shared NavWidth, NavHeight, SplitterPosition, splitforMasterMenuWidth, LogDownLoadCounter, IOCLInterval, FENRIVOInterval As Integer
    ' tblSetUp policy
    Public Shared BioPort, ZKPort, TWIR102Port, online, IsNepali, TimerDur, AutoDwnDur, AllowSeconds, OnlineStartUp, TWCloud, iDMS, IsWDMS,
        IsBioSecurity, IsZKAccess, IsTWAccess, IsIOCL, IsFENRIVO, IOCLLink, PrcessMode, Skin As String
    ' automatic backup (table BackUpData)
    Public Shared IsAutoBackUp, DeleteAfterAutoBackUp As Boolean
    ''' <summary>
    ''' Written as "yyyy-MM-dd HH:mm" by GetNextBckTime.
    ''' </summary>
    Public Shared NextAutoBackUpDateTime As String = ""
    Public Shared AutoBackUpForDays As Double
    Public Shared BackUpPath As String = "", BackUpType As String = "", AccessAutoBackUpPath As String = ""
    ' SMS policy (table tblSMS)
    Public Shared g_SMSApplicable As String = "", g_isAllSMS, g_AllContent1, g_AllContent2, g_InContent1, g_InContent2, g_OutContent1, g_OutContent2,
        g_DeviceWiseInOut, InTemplate, OutTemplate, AllTemplate, AbsTemplate, g_isAbsentSMS, g_AbsMsgFor, g_MealApplicable As String
    Public Shared IsParallel As String = "N"
    Public Shared ParallelDBRow As DataRow
    Public Shared reportName, whereClauseEmail, frodatetodatetoReportGrid, runningDateTime, dashBoardClick As String
    Public Shared tbl As DataTable
    ''' <summary>
    ''' Each table is replaced or refilled by its load method, filtered by the user's authorised
    ''' codes where that method applies them.
    ''' </summary>
    Public Shared EmpNonAdmin, EmpNonAdminGrp, CompanyNonAdmin, LocationNonAdmin, MachineNonAdmin, MachineNonAdminUltra, MachineNonAdminAll As New DataTable
    ''' <summary>
    ''' Paycodes in paycode order, filled by loadEmp.
    ''' </summary>
    Public Shared EmpArr() As String = {}
    ''' <summary>
    ''' Indexed by EmployeeGroup.Id; LoadGroupStruct sizes it to the largest Id plus one.
    ''' </summary>
    Public Shared EmpGrpArr() As EmpGrp = {}
    Public Shared InstalledDate, LastUpdated, LicenseStr As String
    Public Shared SystemIp As String = ""
    ' PF challan details (XtraPfBank)
    Public Shared pfBankName, BankName, BankBranch, ChequeNo, Depositor As String, ChequeAmt As Object, ChequeDate As Date
    ''' <summary>
    ''' Twelve month names; index 0 holds the first month.
    ''' </summary>
    Public Shared NepaliMonth() As String = {"Baisakh", "Jestha", "Asar", "Shrawan", "Bhadra", "Asoj", "Kartik", "Mangsir", "Poush", "Magh", "Falgun", "Chaitra"}

    ' One EmployeeGroup row, indexed in EmpGrpArr by EmployeeGroup.Id.
    Public Structure EmpGrp
        ''' <summary>
        ''' Values are read through Col, so a missing column gives "". g_Wo_Include falls back to
        ''' the setup value when the group's own is blank.
        ''' </summary>
        Public GroupId, GroupName, SHIFT, SHIFTTYPE, SHIFTPATTERN, ISROUNDTHECLOCKWORK, g_Wo_Include As String
    End Structure

    ''' <summary>
    ''' Serialized as an array by JSONCallIOCLStuct. Newtonsoft uses the field names as JSON
    ''' property names, so the bracketed [Date] appears as "Date".
    ''' </summary>
    Public Class IOCLDATA
        Public RdrNum, EMP, IO, Site, RdrName, [Date] As String
    End Class

    ' Fills a table from a statement whose values are @p0, @p1 ... on either back end.
    Public Shared Function FillTable(sql As String, ParamArray values() As Object) As DataTable
        Dim ds As New DataSet
        If servername = "Access" Then
            Dim da As New OleDbDataAdapter(sql, con1)
            For i As Integer = 0 To values.Length - 1 : da.SelectCommand.Parameters.AddWithValue("@p" & i, values(i)) : Next
            da.Fill(ds)
        Else
            Dim da As New SqlClient.SqlDataAdapter(sql, con)
            For i As Integer = 0 To values.Length - 1 : da.SelectCommand.Parameters.AddWithValue("@p" & i, values(i)) : Next
            da.Fill(ds)
        End If
        Return ds.Tables(0)
    End Function

    Public Shared Function ExecSql(sql As String, ParamArray values() As Object) As Integer
        Dim cmd As Data.Common.DbCommand
        ' The connection must be the same one the command below is built on, so its state can be
        ' checked and restored.
        Dim cn As Data.Common.DbConnection = If(servername = "Access", CType(con1, Data.Common.DbConnection), con)
        If servername = "Access" Then cmd = New OleDbCommand(sql, con1) Else cmd = New SqlClient.SqlCommand(sql, con)
        For i As Integer = 0 To values.Length - 1
            ' A Nothing argument becomes DBNull, because a parameter whose Value is Nothing is
            ' treated as not supplied and the command fails.
            Dim p = cmd.CreateParameter() : p.ParameterName = "@p" & i : p.Value = If(values(i), DBNull.Value) : cmd.Parameters.Add(p)
        Next
        ' The connection is opened only if it was closed. Finally closes it again even when the
        ' statement throws, so a caller that keeps it open keeps it open.
        Dim wasOpen As Boolean = cn.State = ConnectionState.Open
        If Not wasOpen Then cn.Open()
        Try
            Return cmd.ExecuteNonQuery()
        Finally
            If Not wasOpen Then cn.Close()
        End Try
    End Function

    ' "IN (@p0, @p1 ...)" for the user's comma list of authorised codes; no filter where the list is empty.
    Private Shared Function AuthFilter(column As String, list As String, values As List(Of Object)) As String
        ' VB's Trim turns Nothing into "", so a list that was never loaded adds no filter.
        If Trim(list) = "" Then Return ""
        Dim names As New List(Of String)
        For Each s As String In If(list, "").Split(","c)
            names.Add("@p" & values.Count) : values.Add(s.Trim)
        Next
        Return " and " & column & " IN (" & String.Join(", ", names) & ")"
    End Function

    ''' <summary>
    ''' Returns "" for a missing row, a missing column or a NULL value (DBNull's text is ""), and
    ''' trims everything else. This lets the loaders read databases that lack newer columns.
    ''' </summary>
    Private Shared Function Col(r As DataRow, name As String) As String
        If r Is Nothing OrElse Not r.Table.Columns.Contains(name) Then Return ""
        Return r(name).ToString.Trim
    End Function

    ''' <summary>
    ''' The ProcessLog path is relative, so it resolves against the working directory. One file per
    ''' day, tab-separated: time, user, IP, text. Any I/O error is swallowed, so logging never
    ''' interrupts the caller.
    ''' </summary>
    Public Shared Sub LogPost(ByVal text As String)
        Try
            IO.Directory.CreateDirectory("ProcessLog")
            IO.File.AppendAllText("ProcessLog\Log_" & Now.ToString("yyyyMMdd") & ".txt", Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & USER_R & vbTab & SystemIp & vbTab & text & vbCrLf)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only NUL characters are trimmed from the ends, not spaces. Each entry starts with a line
    ''' feed and ends with the time; errors are ignored.
    ''' </summary>
    Public Shared Sub TraceServiceText(ByVal text As String)
        Try
            IO.File.AppendAllText("String_" & Now.ToString("yyyyMMdd") & ".txt", vbLf & text.Trim(ControlChars.NullChar) & " " & Now.ToString("yyyy-MM-dd HH:mm:ss") & vbCrLf)
        Catch ex As Exception
        End Try
    End Sub

    ' Opens an exported file with its program (or the program named); where the system opens no documents (Mono), says where it was saved.
    Public Shared Sub OpenExported(fileName As String, Optional program As String = Nothing)
        Try
            ' Only a Win32Exception (no program can open the file) is turned into the message;
            ' other exceptions reach the caller.
            If program Is Nothing Then Process.Start(fileName) Else Process.Start(program, fileName)
        Catch ex As System.ComponentModel.Win32Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("<size=10>Saved as " & fileName & "</size>", "<size=9>dralaVia</size>")
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the first IPv4 address of this host. If there is none or the lookup fails, SystemIp
    ''' keeps its previous value, "" at start.
    ''' </summary>
    Public Shared Sub GetSystemIp()
        Try
            For Each a As Net.IPAddress In Net.Dns.GetHostAddresses(Net.Dns.GetHostName())
                If a.AddressFamily = Net.Sockets.AddressFamily.InterNetwork Then SystemIp = a.ToString : Exit For
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies one font to rows, column headers, footer and group rows of a grid view.
    ''' </summary>
    Public Shared Sub SetGridFont(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal font As Font)
        view.Appearance.Row.Font = font
        view.Appearance.HeaderPanel.Font = font
        view.Appearance.FooterPanel.Font = font
        view.Appearance.GroupRow.Font = font
    End Sub

    ''' <summary>
    ''' Recurses through all child controls. Each keeps its own font family but gets the new size
    ''' with regular style, so bold or italic is lost.
    ''' </summary>
    Public Shared Sub SetFont(ByVal ctrl As Control, ByVal size As Integer)
        ctrl.Font = New Font(ctrl.Font.FontFamily, size)
        For Each c As Control In ctrl.Controls
            SetFont(c, size)
        Next
    End Sub

    ' Empties a panel or page and disposes the screens it held, so a screen replaced on each visit frees its handles.
    Public Shared Sub ClearAndDispose(ByVal host As Control)
        For i As Integer = host.Controls.Count - 1 To 0 Step -1
            host.Controls(i).Dispose()
        Next
        host.Controls.Clear()
    End Sub

    ''' <summary>
    ''' TryParse leaves 0 on failure, so "", "abc" and "12.5" all give 0.
    ''' </summary>
    Public Shared Function GetInt(ByVal s As String) As Integer
        Dim v As Integer
        Integer.TryParse(Trim(s), v)
        Return v
    End Function

    ' Whether a daily send time written "HH:mm" is due at tNow: on the first check only its own minute, after that
    ' any minute after the previous check and not after tNow, so a minute between two ticks is still caught and
    ' none is sent twice; other text never sends. lastCheck keeps the minute of the previous check.
    Public Shared Function SendTimeDue(ByRef lastCheck As String, ByVal sentTime As String, ByVal tNow As DateTime) As Boolean
        Dim nowKey As String = tNow.ToString("yyyy-MM-dd HH:mm")
        Dim sentKey As String = tNow.ToString("yyyy-MM-dd ") & sentTime
        Dim due As Boolean
        If lastCheck = "" Then
            due = (sentKey = nowKey)
        Else
            due = sentKey.Length = nowKey.Length AndAlso String.CompareOrdinal(lastCheck, sentKey) < 0 AndAlso String.CompareOrdinal(sentKey, nowKey) <= 0
        End If
        lastCheck = nowKey
        Return due
    End Function

    ' Minutes of an offset given as minutes, "HH:mm" or "+HH:mm"/"-HH:mm".
    Public Shared Function GetMinute(ByVal value As Object) As Double
        Dim s As String = Convert.ToString(value).Trim
        If s = "" Then Return 0
        If Not s.Contains(":") Then Return Val(s)
        Dim sign As Integer = If(s.StartsWith("-"), -1, 1)
        Dim p() As String = s.TrimStart("+"c, "-"c).Split(":"c)
        Return sign * (Val(p(0)) * 60 + Val(p(1)))
    End Function

    ''' <summary>
    ''' Loads the user's rights and authorised code lists into the shared fields. IsSuperAdmin must
    ''' already be set, because it forces every right to "Y" and the type to "A". For an unknown
    ''' user, Col returns "" for everything.
    ''' </summary>
    Public Shared Sub LoadUserMgmt(ByVal userId As String)
        Dim dt As DataTable = FillTable("select * from tblUser where USER_R = @p0", userId)
        Dim r As DataRow = If(dt.Rows.Count > 0, dt.Rows(0), Nothing)
        For Each n As String In RightNames
            ' The fields are Shared, so SetValue is called with no instance.
            GetType(Common).GetField(n).SetValue(Nothing, If(IsSuperAdmin, "Y", Col(r, n)))
        Next
        USERTYPE = If(IsSuperAdmin, "A", Col(r, "USERTYPE"))
        PASSWORD = Col(r, "PASSWORD")
        auth_comp = Col(r, "auth_comp")
        Auth_dept = Col(r, "Auth_dept")
        Auth_Branch = Col(r, "Auth_Branch")
        IsCompliance = Col(r, "IsCompliance") = "Y"
        Dim adm As DataTable = FillTable("select PASSWORD from tblUser where USERTYPE = @p0", "A")
        ' AdminPASSWORD is the password of the first user of type "A", or the user's own password
        ' when there is none.
        AdminPASSWORD = If(adm.Rows.Count > 0, adm.Rows(0)(0).ToString.Trim, PASSWORD)
    End Sub

    ''' <summary>
    ''' Loads the setup policy from the tblSetUp row with the highest setupid, then the SMS policy.
    ''' If there is no row, it exits before either, and the previous values stay.
    ''' </summary>
    Public Shared Sub Load_Corporate_PolicySql()
        ' setupid is stored as text. It is converted to a number for the maximum and back to text
        ' for the comparison, so "10" wins over "9" where a text maximum would pick "9".
        Dim sql As String = If(servername = "Access", "Select * from tblSetUp where setupid =(Select CVar(Max(CInt(Setupid))) from tblsetup )",
            "Select * from tblSetUp where setupid =(Select Convert(varchar(10),Max(Convert(int,Setupid))) from tblsetup )")
        Dim dt As DataTable = FillTable(sql)
        If dt.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = dt.Rows(0)
        BioPort = Col(r, "BioPort") : ZKPort = Col(r, "ZKPort") : TWIR102Port = Col(r, "TWIR102Port")
        online = Col(r, "Online") : IsNepali = Col(r, "IsNepali") : TimerDur = Col(r, "TimerDur") : AutoDwnDur = Col(r, "AutoDwnDur")
        ' An empty download interval is stored as "0" so later numeric use has a value.
        If AutoDwnDur = "" Then AutoDwnDur = "0"
        AllowSeconds = Col(r, "AllowSeconds") : OnlineStartUp = Col(r, "OnlineStartUp") : TWCloud = Col(r, "TWCloud") : iDMS = Col(r, "iDMS")
        IsWDMS = Col(r, "IsWDMS") : IsBioSecurity = Col(r, "IsBioSecurity") : IsZKAccess = Col(r, "IsZKAccess") : IsTWAccess = Col(r, "IsTWAccess")
        IsIOCL = Col(r, "IsIOCL") : IOCLInterval = GetInt(Col(r, "IOCLInterval")) : IOCLLink = Col(r, "IOCLLink") : PrcessMode = Col(r, "PrcessMode")
        ' The FENRIVO settings mirror the IOCL ones. The second "=" is a comparison, so FENRIVO is
        ' True only when IsIOCL is "Y".
        IsFENRIVO = IsIOCL : FENRIVOInterval = IOCLInterval : FENRIVO = IsIOCL = "Y"
        Load_SMS_Policy()
    End Sub

    ''' <summary>
    ''' Loads the SMS settings from the first tblSMS row; with no row, every field becomes "".
    ''' </summary>
    Public Shared Sub Load_SMS_Policy()
        Dim dt As DataTable = FillTable("select * from tblSMS")
        Dim r As DataRow = If(dt.Rows.Count > 0, dt.Rows(0), Nothing)
        ' SMS counts as applicable only when a key is stored.
        g_SMSApplicable = If(r IsNot Nothing AndAlso Col(r, "SMSKey") <> "", "Y", "")
        g_isAbsentSMS = Col(r, "IsAbsent") : g_AbsMsgFor = Col(r, "AbsentSMSFor")
        g_isAllSMS = Col(r, "IsAll") : g_AllContent1 = Col(r, "AllSMS1") : g_AllContent2 = Col(r, "AllSMS2")
        ' The first In and Out texts are kept only when their flags are "Y"; the second texts are
        ' always read.
        g_InContent1 = If(Col(r, "IsIn") = "Y", Col(r, "InSMS1"), "") : g_InContent2 = Col(r, "InSMS2")
        g_OutContent1 = If(Col(r, "IsOut") = "Y", Col(r, "OutSMS1"), "") : g_OutContent2 = Col(r, "OutSMS2")
        g_DeviceWiseInOut = Col(r, "DeviceWiseInOut")
        AbsTemplate = Col(r, "AbsTemplate") : InTemplate = Col(r, "InTemplate") : OutTemplate = Col(r, "OutTemplate") : AllTemplate = Col(r, "AllTemplate")
    End Sub

    ''' <summary>
    ''' Reads the backup settings and works out the next backup time after now. Any exception, such
    ''' as an unreadable date or time, turns automatic backup off.
    ''' </summary>
    Public Shared Sub GetNextBckTime()
        Try
            Dim dt As DataTable = FillTable("select * from BackUpData")
            Dim r As DataRow = If(dt.Rows.Count > 0, dt.Rows(0), Nothing)
            IsAutoBackUp = Col(r, "IsAutoBackUp") = "Y"
            DeleteAfterAutoBackUp = Col(r, "DeleteAfterAutoBackUp") = "Y"
            AutoBackUpForDays = Val(Col(r, "AutoBackUpForDays"))
            BackUpPath = Col(r, "BackUpPath") : BackUpType = Col(r, "BackUpType") : AccessAutoBackUpPath = Col(r, "AccessBackUpPath")
            Dim last As Date = If(Col(r, "LastBackUpDate") = "", Now.Date, CDate(r("LastBackUpDate")))
            Dim at As String = If(Col(r, "BackUpTime") = "", "00:00", Col(r, "BackUpTime"))
            Dim nxt As Date = CDate(last.ToString("yyyy-MM-dd") & " " & at)
            ' Starts at the last backup day at the backup time and moves forward a day at a time
            ' until the time is later than now. With a last backup two days ago at 02:00 and now
            ' at 10:00, the result is tomorrow at 02:00.
            Do While nxt <= Now : nxt = nxt.AddDays(1) : Loop
            NextAutoBackUpDateTime = nxt.ToString("yyyy-MM-dd HH:mm")
        Catch ex As Exception
            IsAutoBackUp = False
        End Try
    End Sub

    ' Writes the punches of the period to BackUpPath as text (type "T") or as a .dat of the raw lines, and optionally deletes them.
    Public Shared Sub backUpTxtDat(ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal backUpType As String, ByVal path As String, ByVal deleteAfter As Boolean)
        Dim dt As DataTable = FillTable("select CARDNO, OFFICEPUNCH, MC_NO, INOUT, PAYCODE from MachineRawPunch where OFFICEPUNCH >= @p0 and OFFICEPUNCH <= @p1 order by OFFICEPUNCH", fromDate, toDate)
        If path = "" Then path = My.Application.Info.DirectoryPath & "\db backup"
        IO.Directory.CreateDirectory(path)
        Dim sb As New Text.StringBuilder
        For Each r As DataRow In dt.Rows
            sb.AppendLine(String.Join(If(backUpType = "T", vbTab, ","), r("CARDNO").ToString.Trim, CDate(r("OFFICEPUNCH")).ToString("yyyy-MM-dd HH:mm:ss"), r("MC_NO").ToString.Trim, r("INOUT").ToString.Trim, r("PAYCODE").ToString.Trim))
        Next
        ' The name carries the time to the minute, and WriteAllText overwrites a file of the same
        ' name. Deletion runs only after the file is written, so an exception while writing leaves
        ' the punches in place.
        IO.File.WriteAllText(IO.Path.Combine(path, "BackUp_" & Now.ToString("yyyyMMddHHmm") & If(backUpType = "T", ".txt", ".dat")), sb.ToString)
        If deleteAfter Then ExecSql("delete from MachineRawPunch where OFFICEPUNCH >= @p0 and OFFICEPUNCH <= @p1", fromDate, toDate)
    End Sub

    ''' <summary>
    ''' Loads the employees the user may see, with company, department and branch names, into
    ''' EmpNonAdmin and their paycodes into EmpArr. A second copy, EmpNonAdminGrp, is keyed by
    ''' enrolment number.
    ''' </summary>
    Public Shared Sub loadEmp()
        Dim v As New List(Of Object)
        Dim sql As String = "select TblEmployee.*, (select COMPANYNAME from tblCompany where tblCompany.COMPANYCODE = TblEmployee.COMPANYCODE) as COMPANYNAME, " &
            "(select DEPARTMENTNAME from tblDepartment where tblDepartment.DEPARTMENTCODE = TblEmployee.DEPARTMENTCODE) as DEPARTMENTNAME, " &
            "(select BRANCHNAME from tblbranch where tblbranch.BRANCHCODE = TblEmployee.BRANCHCODE) as BRANCHNAME from TblEmployee where 1=1"
        sql &= AuthFilter("TblEmployee.COMPANYCODE", auth_comp, v) & AuthFilter("TblEmployee.DEPARTMENTCODE", Auth_dept, v) & AuthFilter("TblEmployee.BRANCHCODE", Auth_Branch, v)
        EmpNonAdmin = FillTable(sql & " order by TblEmployee.PAYCODE", v.ToArray)
        Dim codes As New List(Of String)
        For Each r As DataRow In EmpNonAdmin.Rows : codes.Add(r("PAYCODE").ToString.Trim) : Next
        EmpArr = codes.ToArray
        ' The real-time monitors also need each employee's group Id and round-the-clock flag.
        EmpNonAdminGrp = FillTable(sql.Replace("select TblEmployee.*,", "select TblEmployee.*, (select Id from EmployeeGroup where EmployeeGroup.GroupId = TblEmployee.EmployeeGroupId) as Id, (select ISROUNDTHECLOCKWORK from tblEmployeeShiftMaster where tblEmployeeShiftMaster.PAYCODE = TblEmployee.PAYCODE) as ISROUNDTHECLOCKWORK,") & " order by TblEmployee.PAYCODE", v.ToArray)
        ' The key is cleared first so the new column can be filled. A duplicate card number makes
        ' setting the key throw, which the Catch hides, leaving the table without a key.
        EmpNonAdminGrp.PrimaryKey = Nothing
        Try
            EmpNonAdminGrp.Columns.Add("EnrollNo", GetType(String))
            For Each r As DataRow In EmpNonAdminGrp.Rows : r("EnrollNo") = r("PRESENTCARDNO").ToString.Trim : Next
            EmpNonAdminGrp.PrimaryKey = {EmpNonAdminGrp.Columns("EnrollNo")}
        Catch ex As Exception
        End Try
    End Sub

    Public Shared Sub loadCompany()
        Dim v As New List(Of Object)
        ' Companies limited to auth_comp, in code order.
        CompanyNonAdmin = FillTable("select * from tblCompany where 1=1" & AuthFilter("COMPANYCODE", auth_comp, v) & " order by COMPANYCODE", v.ToArray)
    End Sub

    Public Shared Sub loadLocation()
        Dim v As New List(Of Object)
        ' On the first call the shared table is empty with no columns, and Merge brings in the
        ' schema along with the rows.
        Dim t As DataTable = FillTable("select * from tblbranch where 1=1" & AuthFilter("BRANCHCODE", Auth_Branch, v) & " order by BRANCHCODE", v.ToArray)
        ' Refilled in place: XtraBranch's grid stays bound to this table after an edit.
        If LocationNonAdmin Is Nothing Then LocationNonAdmin = t Else LocationNonAdmin.Clear() : LocationNonAdmin.Merge(t)
    End Sub

    ''' <summary>
    ''' Fills MachineNonAdminAll with every terminal and MachineNonAdmin with those in the user's
    ''' branches. MachineNonAdminUltra gets the subset whose DeviceType contains ULTRA, TRUEFACE or
    ''' HKSERIES, in any case.
    ''' </summary>
    Public Shared Sub loadDevice()
        Dim v As New List(Of Object)
        MachineNonAdminAll = FillTable("select * from tblMachine order by ID_NO")
        MachineNonAdmin = FillTable("select * from tblMachine where 1=1" & AuthFilter("branch", Auth_Branch, v) & " order by ID_NO", v.ToArray)
        ' Clone copies only the columns, so ImportRow below adds copies of the matching rows.
        MachineNonAdminUltra = MachineNonAdmin.Clone
        For Each r As DataRow In MachineNonAdmin.Rows
            If r("DeviceType").ToString.Trim.ToUpper.Contains("ULTRA") Or r("DeviceType").ToString.Trim.ToUpper.Contains("TRUEFACE") Or r("DeviceType").ToString.Trim.ToUpper.Contains("HKSERIES") Then MachineNonAdminUltra.ImportRow(r)
        Next
        ' The real-time and Hikvision listeners find a terminal by its address (Rows.Find); two terminals on one address leave the table without a key.
        Try
            MachineNonAdminUltra.PrimaryKey = {MachineNonAdminUltra.Columns("LOCATION")}
        Catch ex As Exception
        End Try
    End Sub

    ' Numbers EmployeeGroup.Id 1..n in GroupId order; EmpGrpArr is indexed by it.
    Public Shared Sub SetEmpGrpId()
        ' Every call renumbers all groups. A new GroupId that sorts before existing ones shifts
        ' their Id, so EmpGrpArr and loadEmp's Id column must be reloaded afterwards.
        Dim dt As DataTable = FillTable("select GroupId from EmployeeGroup order by GroupId")
        For i As Integer = 0 To dt.Rows.Count - 1
            ExecSql("update EmployeeGroup set Id = @p0 where GroupId = @p1", i + 1, dt.Rows(i)("GroupId").ToString)
        Next
    End Sub

    ''' <summary>
    ''' Fills EmpGrpArr from EmployeeGroup, indexed by each group's Id. A group whose WOINCLUDE is
    ''' blank takes the value from the last tblSetUp row.
    ''' </summary>
    Public Shared Sub LoadGroupStruct()
        Dim dt As DataTable = FillTable("select * from EmployeeGroup")
        Dim max As Integer = 0
        For Each r As DataRow In dt.Rows : max = Math.Max(max, GetInt(Col(r, "Id"))) : Next
        Dim wo As String = ""
        Try
            ' Older databases may lack WOINCLUDE; then the fallback stays "".
            Dim s As DataTable = FillTable("select WOINCLUDE from tblSetUp")
            If s.Rows.Count > 0 Then wo = s.Rows(s.Rows.Count - 1)(0).ToString.Trim
        Catch ex As Exception
        End Try
        ' The array is sized largest Id + 1. For example, Ids 1 to 3 give indexes 0 to 3, and a
        ' blank or non-numeric Id lands at 0 through GetInt.
        ReDim EmpGrpArr(max)
        For Each r As DataRow In dt.Rows
            Dim g As New EmpGrp With {.GroupId = Col(r, "GroupId"), .GroupName = Col(r, "GroupName"), .SHIFT = Col(r, "SHIFT"), .SHIFTTYPE = Col(r, "SHIFTTYPE"),
                .SHIFTPATTERN = Col(r, "SHIFTPATTERN"), .ISROUNDTHECLOCKWORK = Col(r, "ISROUNDTHECLOCKWORK"), .g_Wo_Include = If(Col(r, "WOINCLUDE") <> "", Col(r, "WOINCLUDE"), wo)}
            EmpGrpArr(GetInt(Col(r, "Id"))) = g
        Next
    End Sub

    ''' <summary>
    ''' Reads the install details from the first row; with no row they become "".
    ''' </summary>
    Public Shared Sub getInstallSystemInfo()
        Dim dt As DataTable = FillTable("select * from InstallSystemInfo")
        Dim r As DataRow = If(dt.Rows.Count > 0, dt.Rows(0), Nothing)
        InstalledDate = Col(r, "InstalledDate") : LastUpdated = Col(r, "LastUpdated") : LicenseStr = Col(r, "License")
    End Sub

    ''' <summary>
    ''' Resets to "off" first, so a missing table or failed read leaves parallel copying disabled.
    ''' </summary>
    Public Shared Sub LoadParallelDB()
        IsParallel = "N" : ParallelDBRow = Nothing
        Try
            Dim dt As DataTable = FillTable("select * from ParallelDB")
            If dt.Rows.Count > 0 Then ParallelDBRow = dt.Rows(0) : IsParallel = If(Col(ParallelDBRow, "IsParallel") = "Y", "Y", "N")
        Catch ex As Exception
        End Try
    End Sub

    ' The parallel database's connection for ParallelDB.DBType: MY SQL and Oracle use the connection string XtraParallelSetting stored, SQL Server the one given.
    Public Shared Function ParallelConnection(ByVal r As DataRow, ByVal sqlServerCs As String) As Data.Common.DbConnection
        ' Any DBType other than "MY SQL" or "Oracle", including blank, uses SQL Server.
        Select Case Col(r, "DBType")
            Case "MY SQL" : Return New MySql.Data.MySqlClient.MySqlConnection(Col(r, "ConnectionString"))
            Case "Oracle" : Return New Oracle.ManagedDataAccess.Client.OracleConnection(Col(r, "ConnectionString"))
            Case Else : Return New SqlClient.SqlConnection(sqlServerCs)
        End Select
    End Function

    ' Copies one punch into the parallel database's table, with the column names, prefixes and formats set in XtraParallelSetting;
    ' True when the row was written.
    Public Shared Function parallelInsert(ByVal cardNo As String, ByVal paycode As String, ByVal punch As DateTime, ByVal inOut As String, ByVal isManual As String, ByVal name As String, ByVal machineNo As String, ByVal temperature As String) As Boolean
        ' Each mapping column of the ParallelDB row holds a target column name. Only the fields
        ' whose mapping is non-empty are written.
        If IsParallel <> "Y" OrElse ParallelDBRow Is Nothing Then Return False
        Try
            Dim r As DataRow = ParallelDBRow
            Dim cols As New List(Of String), vals As New List(Of Object)
            Dim add = Sub(c As String, v As Object)
                          If Col(r, c) <> "" Then cols.Add(Col(r, c)) : vals.Add(v)
                      End Sub
            ' Pads with zeros to the configured length, then adds the prefix text when the prefix
            ' flag is "Y". Card "123" with length 8 and prefix "EMP" becomes "EMP00000123"; a
            ' value longer than the length is not cut.
            Dim fix = Function(v As String, isPre As String, txt As String, len As String) As String
                          If GetInt(len) > 0 Then v = v.PadLeft(GetInt(len), "0"c)
                          Return If(isPre = "Y", txt & v, v)
                      End Function
            add("PreCardNo", fix(cardNo, Col(r, "PreIsPrifix"), Col(r, "PreText"), Col(r, "PreLength")))
            add("Paycode", fix(paycode, Col(r, "PayIsPrefix"), Col(r, "PayText"), Col(r, "PayLength")))
            add("PunchDateTime", punch.ToString(If(Col(r, "PunchDateTimeFormat") = "", "yyyy-MM-dd HH:mm:ss", Col(r, "PunchDateTimeFormat"))))
            add("PunchDate", punch.ToString(If(Col(r, "PunchDateFormat") = "", "yyyy-MM-dd", Col(r, "PunchDateFormat"))))
            add("PunchTime", punch.ToString(If(Col(r, "PunchTimeFormat") = "", "HH:mm:ss", Col(r, "PunchTimeFormat"))))
            ' "I" and "O" are written as the configured in and out values; any other direction is
            ' written as given.
            add("PunchDirection", If(inOut = "I", Col(r, "InValue"), If(inOut = "O", Col(r, "OutVaue"), inOut)))
            add("IsManual", If(isManual = "Y", Col(r, "YesValue"), Col(r, "NoValue")))
            add("EmpName", name) : add("DeviceId", machineNo) : add("Tempereture", temperature)
            ' The three free fields are written with the fixed values stored in the settings.
            For k As Integer = 1 To 3 : add("Rfield" & k, Col(r, "Rfield" & k & "Value")) : Next
            If cols.Count = 0 Then Return False
            Dim names As New List(Of String)
            For i As Integer = 0 To cols.Count - 1 : names.Add("@p" & i) : Next
            ' This connection string is used only for SQL Server; MySQL and Oracle use the stored
            ' string.
            Dim cs As String = "Data Source=" & Col(r, "ServerName") & ";Initial Catalog=" & Col(r, "DBName") & ";" &
                If(Col(r, "AuthMode") = "Windows", "Integrated Security=True;", "User Id=" & Col(r, "UserName") & ";Password=" & Col(r, "Pwd") & ";")
            ' Using closes and disposes the connection even when the insert throws. The Catch then
            ' logs the error and returns False.
            Using cn As Data.Common.DbConnection = ParallelConnection(r, cs)
                Dim cmd As Data.Common.DbCommand = cn.CreateCommand()
                cmd.CommandText = "insert into " & Col(r, "TblName") & " (" & String.Join(",", cols) & ") values (" & String.Join(",", names) & ")"
                For i As Integer = 0 To vals.Count - 1
                    Dim p = cmd.CreateParameter() : p.ParameterName = names(i) : p.Value = vals(i) : cmd.Parameters.Add(p)
                Next
                cn.Open() : cmd.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            TraceServiceText("Parallel insert: " & ex.Message)
            Return False
        End Try
    End Function

    ' Adds the columns that later versions read, where an older database lacks them.
    Public Shared Sub CheckNewColumnsInDb()
        Dim cols() As String = ("tblSetUp:AllowSeconds,AutoDwnDur,AIPort,Bio1EcoPort,Bio2Port,TF01Port,Ultra800Port,TWIR102Port,MarkInactivDurDay,IsIOCL," &
            "IOCLInterval,IOCLLink,TWCloud,TWCloudDB,IsWDMS,WDMSDBName,iDMS,iDMSDB,IsBioSecurity,BioSecurityDBName,IsZKAccess,ZKAccessDBName,IsTWAccess," &
            "TWAccessDBName,OnlineStartUp,PrcessMode;tblUser:Auth_Branch,BackUpSetting,Branch,BranchAdd,BranchDel,BranchModi,BulkSMS,Canteen,DalyReport," &
            "DBSetting,DeviceAdd,DeviceDelete,DeviceMgmt,DeviceModi,EmailSetting,IsCompliance,LeaveReport,LogMgmt,MonthlyReport,ParallelSetting,SMSSetting," &
            "UserSetupTemplate;MachineRawPunch:Temperature,MaskStatus,IsAbnomal,VerifyMode,MachineCarNo,IsIOCLCheck,IsFENRIVOCheck,DownloadedTime;" &
            "tblMachine:LEDIP,TimeZone,AlowVisitor,SaveImage;tblTimeRegister:ManualRoster,WBR_Flag;InstallSystemInfo:LastUpdated").Split(";"c)
        For Each t As String In cols
            Dim parts() As String = t.Split(":"c)
            Dim have As DataTable
            Try
                ' "where 1=0" returns the columns and no rows. A table that cannot be read is
                ' skipped.
                have = FillTable("select * from " & parts(0) & " where 1=0")
            Catch ex As Exception
                Continue For
            End Try
            For Each c As String In parts(1).Split(","c)
                If have.Columns.Contains(c) Then Continue For
                Try
                    ' DownloadedTime and LastUpdated become datetime; the rest become longtext on
                    ' Access and varchar(500) elsewhere. A failed ALTER is ignored and the next
                    ' column is tried.
                    ExecSql("ALTER TABLE " & parts(0) & " ADD " & c & If(c = "DownloadedTime" Or c = "LastUpdated", " datetime", If(servername = "Access", " longtext", " varchar(500)")))
                Catch ex As Exception
                End Try
            Next
        Next
    End Sub

    ' Adds a TblEmployee row (with its shift row) for each enrolment number that has none; the number is both paycode and card number.
    Public Shared Sub CreateEmployee(ByVal paycodes As Object, ByVal source As String)
        Dim grp As DataTable = FillTable("select * from EmployeeGroup order by Id")
        Dim comp As DataTable = FillTable("select COMPANYCODE from tblCompany")
        Dim dept As DataTable = FillTable("select DEPARTMENTCODE from tblDepartment")
        Dim cat As DataTable = FillTable("select CAT from tblCatagory")
        Dim g As DataRow = If(grp.Rows.Count > 0, grp.Rows(0), Nothing)
        For Each o As Object In CType(paycodes, IEnumerable)
            ' The devices hand "id;name": the id is the paycode, the card number is the id padded to 12 digits as the downloads write it.
            Dim parts() As String = Convert.ToString(o).Split(";"c)
            Dim code As String = parts(0).Trim
            Dim name As String = If(parts.Length > 1 AndAlso parts(1).Trim <> "", parts(1).Trim, code)
            ' For example, "45" becomes "000000000045", while a non-numeric id such as "A7" is
            ' kept as it is.
            Dim card As String = If(IsNumeric(code), Convert.ToInt64(code).ToString("000000000000"), code)
            ' A blank id is skipped, as is any id that already exists as a paycode or whose padded
            ' form exists as a card number.
            If code = "" OrElse FillTable("select PAYCODE from TblEmployee where PAYCODE = @p0 or PRESENTCARDNO = @p1", code, card).Rows.Count > 0 Then Continue For
            ExecSql("insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO, DateOFJOIN, COMPANYCODE, DEPARTMENTCODE, CAT, EmployeeGroupId, LastModifiedBy, LastModifiedDate) values ('Y', @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p3)",
                code, name, card, Now.Date, If(comp.Rows.Count > 0, comp.Rows(0)(0).ToString.Trim, ""), If(dept.Rows.Count > 0, dept.Rows(0)(0).ToString.Trim, ""),
                If(cat.Rows.Count > 0, cat.Rows(0)(0).ToString.Trim, ""), Col(g, "GroupId"), source)
            ExecSql("insert into tblEmployeeShiftMaster (PAYCODE, CARDNO, SHIFT, SHIFTTYPE, ISROUNDTHECLOCKWORK) values (@p0, @p1, @p2, @p3, @p4)",
                code, card, Col(g, "SHIFT"), Col(g, "SHIFTTYPE"), Col(g, "ISROUNDTHECLOCKWORK"))
        Next
        loadEmp()
    End Sub

    ' Checks a formula's brackets and returns it with single spaces, upper case.
    Public Shared Function ArrangeFormula(ByVal formula As String, ByVal ulf As DevExpress.LookAndFeel.UserLookAndFeel) As String
        Dim depth As Integer = 0
        For Each ch As Char In formula
            If ch = "("c Then depth += 1
            If ch = ")"c Then depth -= 1
            ' Stopping at the first negative depth catches a closing bracket before its opening
            ' one: ")A(" reaches -1 at its first character and fails, although its counts are
            ' equal.
            If depth < 0 Then Exit For
        Next
        If depth <> 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Brackets of the formula do not match</size>", "<size=9>Error</size>")
            Return ""
        End If
        ' Runs of whitespace collapse to one space. For example, "a  +  (b)" becomes "A + (B)".
        Return Text.RegularExpressions.Regex.Replace(formula, "\s+", " ").Trim.ToUpper
    End Function

    ''' <summary>
    ''' Posts the records as a JSON array to IOCLLink. WebClient throws on a failed request or an
    ''' error status, which is logged and returned as False.
    ''' </summary>
    Public Shared Function JSONCallIOCLStuct(ByVal data As IOCLDATA()) As Boolean
        Try
            Using wc As New Net.WebClient
                wc.Headers(Net.HttpRequestHeader.ContentType) = "application/json"
                wc.UploadString(IOCLLink, "POST", Newtonsoft.Json.JsonConvert.SerializeObject(data))
            End Using
            Return True
        Catch ex As Exception
            TraceServiceText("IOCL: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' FENRIVO records go to the same link in the same format.
    ''' </summary>
    Public Shared Function JSONCallFENRIVOStuct(ByVal data As IOCLDATA()) As Boolean
        Return JSONCallIOCLStuct(data)
    End Function

    ' Queues an SMS in SMSLog (the gateway that sends it is outside this program).
    Public Sub sendSMS(ByVal phone As String, ByVal message As String, ByVal templateId As String)
        If phone = "" Then Exit Sub
        Try
            IO.Directory.CreateDirectory("SMSLog")
            IO.File.AppendAllText("SMSLog\" & Now.ToString("yyyyMMdd") & ".txt", Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & phone & vbTab & templateId & vbTab & message & vbCrLf)
        Catch ex As Exception
        End Try
    End Sub
End Class
