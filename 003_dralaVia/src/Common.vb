Imports System.Data.OleDb

Public Class CommonReport
    Dim mCondition As String
    Dim mChkActive As Boolean
    Public Shared g_CompanyNames As String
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

        If UCase(strsortorder) = "" Then
            If Common.servername = "Access" Then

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
            If Common.servername = "Access" Then
                r = New OleDb.OleDbDataAdapter(sql, Common.con1)
                r.Fill(records)
            Else
                r1 = New SqlClient.SqlDataAdapter(sql, Common.con)
                r1.Fill(records)
            End If
            If records.Tables(0).Rows.Count < 1 Then
                MsgBox("No Data Available For this Report.", MsgBoxStyle.Critical, "dralaVia")
                Exit Sub
            End If


        Else
        End If
        FileNumber = FreeFile()


        FileName = "dralaVia_" & Now.ToString("yyyyMMddHHmmss") & ".SRP"
        Dim objWriter As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\Reports\" & FileName, True)
        d = startdate.ToString("yyyy-MM-dd")
        n = Space(11)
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

        For cntr = 0 To records.Tables(0).Rows.Count - 1
            ' Counter variable
            Dim intColCntr = 0

            If (fnewgroup = True) Or (LineNo > 58) Or (Left(strsortorder, 10) = "Department" And PrevDeptCode <> records.Tables(0).Rows(cntr).Item("DepartmentCode") And op = True) Then
                If fnewgroup = False Then
                    objWriter.WriteLine(Space(2) + Chr(12))
                Else
                    fnewgroup = False
                End If
                objWriter.WriteLine(Space(2) & Space(Len("-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------")))
                objWriter.WriteLine(Space(2) & "Run Date & Time :" & Now.ToString("dd/MM/yyyy HH:mm"))
                objWriter.WriteLine(Space(2) & "Page No." & PageNo)
                objWriter.WriteLine(Space(2) & "                                                                                                                                                                   Run Date & Time : " & Format(Now, "dd/MMM/yyyy HH:MM"))
                objWriter.WriteLine(Space(2) & "Performance Register from " + startdate.ToString("dd/MMM/yyyy") + " To " + Today.ToString("dd/MMM/yyyy"), Len("-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------") & "Performance Register from " + startdate.ToString("dd/MMM/yyyy") + " To " + enddate.ToString("dd/MMM/yyyy"))
                LineNo = 5 : PageNo = PageNo + 1
            End If
            '-------Department Less Line---------
            strPayCode = records.Tables(0).Rows(cntr).Item("paycode").ToString.Trim
            f = records.Tables(0).Rows(cntr).Item("EmpName").ToString.Trim

            m = records.Tables(0).Rows(cntr).Item("presentcardno").ToString.Trim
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
            TmpDate = startdate
            dtOfficeDate = Convert.ToDateTime(records.Tables(0).Rows(cntr).Item("DATEOFFICE").ToString.Trim)
            Dim dayNo As Integer
            For dayNo = 0 To enddate.Subtract(startdate).Days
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
            Next dayNo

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
            If records.Tables(0).Rows(cntr).Item("In1").ToString.Trim = "" Then
                Intime = ""
                o = o & Space(5) & IIf(records.Tables(0).Rows(cntr).Item("IN1MANNUAL").ToString.Trim = "" Or records.Tables(0).Rows(cntr).Item("IN1MANNUAL").ToString.Trim = "N", " ", "*") & Space(1)
            Else
                o = o & Convert.ToDateTime(records.Tables(0).Rows(cntr).Item("In1").ToString).ToString("HH:mm") & IIf(records.Tables(0).Rows(cntr).Item("IN1MANNUAL").ToString.Trim = "" Or records.Tables(0).Rows(cntr).Item("IN1MANNUAL").ToString.Trim = "N", " ", "*") & Space(1)
            End If
            Dim Obdur As Double
            If records.Tables(0).Rows(cntr).Item("OUTWORKDURATION").ToString.Trim = "" Or records.Tables(0).Rows(cntr).Item("OUTWORKDURATION").ToString.Trim = "0" Then
                as1 = as1 & Space(5) & Space(2)
            Else

            End If

            objWriter.WriteLine(Space(2) & "" & "")

            PageNo = 2
            objWriter.WriteLine(Space(2) & "------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------")
            objWriter.WriteLine(Space(2) & n)
            objWriter.WriteLine(Space(2) & "           " & col)
            objWriter.WriteLine(Space(2) & "------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------")

            objWriter.WriteLine(Space(2) & "" & "")

            objWriter.WriteLine(Space(2) & "PayCode : " & strPayCode & " Card No. : " & m & " Name : " & f & "  Present " & Present_t & "  Absent " & Absent_t & "  Holiday ")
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
            PrevDeptCode = IIf(Left(strsortorder, 10) = "Department", records.Tables(0).Rows(cntr).Item("DepartmentCode"), "")
            flagfirst = True

            LineNo = LineNo + 13
            once = True
        Next
        objWriter.Close()

    End Sub
    Shared Sub GetCompanies()
        Dim ds As New DataSet
        Dim oCmd As Object
        Dim da As OleDb.OleDbDataAdapter
        Dim da1 As SqlClient.SqlDataAdapter
        Dim strSQL As String
        g_CompanyNames = ""
        Dim i As Integer

        Dim p_StArr2() As String

        p_StArr2 = Common.auth_comp.Split(CChar(","))  '' FOR IF MORE THAN ONE SELECTED
        Dim Var2List As New List(Of String)()
        For jl = 0 To p_StArr2.Length - 1
            Var2List.Add(p_StArr2(jl).Trim)
        Next
        Dim useParams As Boolean = False
        If Common.USERTYPE = "A" And Common.auth_comp = "" Then
            strSQL = "select CompanyName from TBLCompany"
        Else
            Dim paramNames As New List(Of String)()
            For jl = 0 To Var2List.Count - 1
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

        For i = 0 To ds.Tables(0).Rows.Count - 1
            g_CompanyNames = g_CompanyNames + ", " + ds.Tables(0).Rows(i).Item("CompanyName").ToString.Trim
        Next

        g_CompanyNames = g_CompanyNames.TrimStart(","c)
    End Sub
End Class
'' CLASS START FOR ZK TIMING 
Public Class CommonZK

    Public axCZKEM1 As New zkemkeeper.CZKEM

    Function connectZK(ByVal IP As String, ByVal port As Integer, ByVal axCZKEM1 As zkemkeeper.CZKEM) As Boolean
        connectZK = False

        connectZK = axCZKEM1.Connect_Net(IP, port) ''connect zk

        If connectZK = True Then
            axCZKEM1.RegEvent(1, 65535)

        Else

            Dim idwErrorCode As Integer

            axCZKEM1.GetLastError(idwErrorCode)

        End If

    End Function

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
    Public Const NAME_BYTE_SIZE As Short = 14

    Public Const MAX_SHIFTDAY As Short = 32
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
Structure ACCESSGROUPINFO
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
        ReDim GroupName(GlobalConstants.ACCESS_GROUP_NAME_LENGTH - 1)

    End Sub
End Structure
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
        ReDim HolidayName(GlobalConstants.HOLIDAY_NAME_LENGTH - 1)
    End Sub
End Structure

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
Structure SHIFT_INFO
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=GlobalConstants.MAX_SHIFT_COUNT)> Public ShiftTime() As SHIFT_TIME_SLOT

    Public Sub Init()
        ReDim ShiftTime(GlobalConstants.MAX_SHIFT_COUNT - 1)
    End Sub

End Structure
Structure DEPT_NAME
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, sizeconst:=GlobalConstants.NAME_BYTE_SIZE)> Public PostName() As Byte

    Public Sub Init()

        ReDim PostName(GlobalConstants.NAME_BYTE_SIZE - 1)
    End Sub
End Structure
