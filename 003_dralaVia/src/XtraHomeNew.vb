' Shows today's attendance as a home dashboard: tile counts and a pie chart for the employees in
' Common.EmpArr and, for user type "A", a grid with one row per department. Each refresh queries
' tblTimeRegister joined to tblEmployee for today's DateOFFICE, using OleDb when Common.servername
' is "Access" and SqlClient otherwise. It turns each row into a DashBoardEmp and counts the
' results. Load fills both views only when Common.HomeLoad is already True, then sets it True. A
' timer repeats both refreshes and is switched off when the control is left or hidden. Tile clicks
' set Common.dashBoardClick, open a report or grid, then clear the flag.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Threading
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Net
Imports DevExpress.XtraCharts
Imports DevExpress.Utils

Public Class XtraHomeNew
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    Private ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim adap As SqlDataAdapter
    Dim adapA As OleDbDataAdapter
    ''' <summary>
    ''' Shared with laodDeptAtten, which replaces it with a new DataSet for each department;
    ''' LoadDashBoard declares its own local ds and leaves this one alone.
    ''' </summary>
    Public ds As New DataSet
    Dim Paycode As String
    Dim Name As String
    Dim VerifyMode As String
    Dim PunchDate As String
    Dim PunchTime As String
    Dim Cn As New Common

    Public Sub New()
        InitializeComponent()

        ' Must follow InitializeComponent, because GridView1 only exists once the designer code
        ' has run.
        Common.SetGridFont(GridView1, New Font("Tahoma", 12))
    End Sub

#Region "DashBoard"

    ''' <summary>
    ''' One register row reduced for counting: IN1 stays trimmed text, where empty means no punch.
    ''' The other three fields are parsed to Double, and blank becomes 0.
    ''' </summary>
    Structure DashBoardEmp
        Dim IN1 As String
        Dim WO_Value As Double
        Dim Leavevalue As Double
        Dim LATEARRIVAL As Double
    End Structure
    Dim laodDeviceListThread As System.Threading.Thread
    Dim laodDeptAttenThread As System.Threading.Thread
    Private Sub XtraHomeNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        ' Me.Parent must already be set when Load fires; the control then fills its container.
        Me.Width = Me.Parent.Width
        Me.Height = Me.Parent.Height
        ' Keeps the tiles at least half the container's height: with a container of 800 and tiles
        ' of 300, the tiles become 400.
        If TileControl1.Height < TileControl1.Parent.Height / 2 Then
            TileControl1.Height = (TileControl1.Parent.Height / 2)
        End If

        ' Only the visibility depends on user type; laodDeptAtten still queries and fills the grid
        ' for every user.
        If Common.USERTYPE = "A" Then
            GridControl1.Visible = True
        Else
            GridControl1.Visible = False
        End If
        Application.DoEvents()

        ' Half the screen width, e.g. 960 on a 1920-pixel-wide screen, regardless of the control's
        ' own width.
        Me.GridControl1.Width = My.Computer.Screen.Bounds.Width / 2

        Application.DoEvents()
        ' When HomeLoad is not yet True, this load skips both queries and leaves the timer off;
        ' the flag is set afterwards, so the next load does refresh.
        If Common.HomeLoad = True Then
            laodDeptAtten()
            Application.DoEvents()
            LoadDashBoard()
            Application.DoEvents()

            TimerRefreshDashBoard.Enabled = True
        End If
        Common.HomeLoad = True
    End Sub

    Private Sub TimerRefreshDashBoard_Tick(sender As Object, e As EventArgs) Handles TimerRefreshDashBoard.Tick
        Try
            ' The timer is off while both queries run, and it is switched back on in both the
            ' success path and the Catch.
            TimerRefreshDashBoard.Enabled = False
            LoadDashBoard()
            laodDeptAtten()

            TimerRefreshDashBoard.Enabled = True
        Catch ex As Exception
            TimerRefreshDashBoard.Enabled = True
        End Try
    End Sub

    Public Delegate Sub laodDeptAttenCallback()
    ''' <summary>
    ''' Rebuilds the department grid from scratch. It binds an empty seven-column table, reads every
    ''' tblDepartment row, queries today's register rows for that department's active employees,
    ''' counts them and appends one grid row. A department with no matching rows still gets a row of
    ''' zeros.
    ''' </summary>
    Private Sub laodDeptAtten()
        GridControl1.DataSource = Nothing
        Dim dt1 As New DataTable
        dt1.Columns.Add("Department")
        dt1.Columns.Add("Total Employees")
        dt1.Columns.Add("Present")
        dt1.Columns.Add("Absent")
        dt1.Columns.Add("Week Off")
        dt1.Columns.Add("Leave")
        dt1.Columns.Add("Late Arrival")
        Dim department As DataSet = New DataSet
        department.Tables.Add(dt1)
        Dim depName As String
        GridControl1.DataSource = dt1
        ' Columns(1) exists only because binding dt1 just before created the grid columns from its
        ' schema.
        GridView1.Columns(1).Width = 120
        Dim cm As New Common
        Dim sqlString As String = "select * from tblDepartment"
        Dim dsDeptCodeName As New DataSet
        If Common.servername = "Access" Then
            adapA = New OleDbDataAdapter(sqlString, Common.con1)
            adapA.Fill(dsDeptCodeName)
        Else
            adap = New SqlDataAdapter(sqlString, Common.con)
            adap.Fill(dsDeptCodeName)
        End If

        If dsDeptCodeName.Tables(0).Rows.Count > 0 Then
            For i As Integer = 0 To dsDeptCodeName.Tables(0).Rows.Count - 1 Step 1
                ' The name is what the grid shows; the departmentcode column of the same row is
                ' what filters the query.
                depName = dsDeptCodeName.Tables(0).Rows(i).Item("DEPARTMENTNAME").ToString.Trim
                Dim Emp() As DashBoardEmp
                Dim EmpList As List(Of DashBoardEmp) = New List(Of DashBoardEmp)
                ds = New DataSet
                If Common.servername = "Access" Then
                    ' Access compares a FORMAT-ed text form of DateOFFICE with today's midnight
                    ' text. OleDb parameters are positional, so the single ? receives the
                    ' department code and the name @DepartmentCode plays no part.
                    sqlString = "select  tblTimeRegister.IN1, tblTimeRegister.WO_VALUE, tblTimeRegister.leavevalue, " +
                   "tblTimeRegister.LATEARRIVAL from tblTimeRegister,tblemployee WHERE TblEmployee.PAYCODE=tblTimeRegister.PAYCODE and FORMAT(tblTimeRegister.DateOFFICE,'yyyy-MM-dd 00:00:00')='" +
                   Now.ToString("yyyy-MM-dd 00:00:00") + "' and tblemployee.departmentcode = ? and  tblemployee.active='Y'"
                    adapA = New OleDbDataAdapter(sqlString, Common.con1)
                    adapA.SelectCommand.Parameters.AddWithValue("@DepartmentCode", dsDeptCodeName.Tables(0).Rows(i).Item("departmentcode").ToString.Trim)
                    adapA.Fill(ds)
                Else
                    ' SQL Server compares DateOFFICE directly with today's date in the "yyyy-MM-dd
                    ' 00:00:00" pattern; here the named @DepartmentCode is matched by name.
                    sqlString = "select  tblTimeRegister.IN1, tblTimeRegister.WO_VALUE, tblTimeRegister.leavevalue, " +
                  "tblTimeRegister.LATEARRIVAL from tblTimeRegister,tblemployee WHERE tblTimeRegister.DateOFFICE='" +
                  Now.ToString("yyyy-MM-dd 00:00:00") + "' and TblEmployee.PAYCODE=tblTimeRegister.PAYCODE and tblemployee.departmentcode = @DepartmentCode and  tblemployee.active='Y'"
                    adap = New SqlDataAdapter(sqlString, Common.con)
                    adap.SelectCommand.Parameters.AddWithValue("@DepartmentCode", dsDeptCodeName.Tables(0).Rows(i).Item("departmentcode").ToString.Trim)
                    adap.Fill(ds)
                End If


                ' Tables(0) relies on Fill having created the result table even when no employee
                ' matched, in which case the loop runs zero times.
                For cnt As Integer = 0 To ds.Tables(0).Rows.Count - 1 Step 1

                    Dim item As New DashBoardEmp
                    item.IN1 = ds.Tables(0).Rows(cnt).Item("IN1").ToString.Trim
                    ' Like the two fields below, an empty WO_Value is turned into 0, because
                    ' converting an empty string to Double throws.
                    If ds.Tables(0).Rows(cnt).Item("WO_Value").ToString.Trim = "" Then
                        item.WO_Value = 0
                    Else
                        ' The trimmed text is converted implicitly to Double; a non-numeric value
                        ' throws and ends the whole refresh.
                        item.WO_Value = ds.Tables(0).Rows(cnt).Item("WO_Value").ToString.Trim
                    End If
                    If ds.Tables(0).Rows(cnt).Item("Leavevalue").ToString.Trim = "" Then
                        item.Leavevalue = 0
                    Else
                        item.Leavevalue = ds.Tables(0).Rows(cnt).Item("Leavevalue").ToString.Trim
                    End If
                    If ds.Tables(0).Rows(cnt).Item("LATEARRIVAL").ToString.Trim = "" Then
                        item.LATEARRIVAL = 0
                    Else
                        item.LATEARRIVAL = ds.Tables(0).Rows(cnt).Item("LATEARRIVAL").ToString.Trim
                    End If

                    EmpList.Add(item)
                Next
                Emp = EmpList.ToArray

                Dim Present As Double = 0
                Dim Absent As Double = 0
                Dim WO_Value As Double = 0
                Dim Leavevalue As Double = 0
                Dim LATEARRIVAL As Double = 0
                Dim totalEmp As Double = 0
                ' Present and Absent split on whether IN1 is empty, so together they always equal
                ' the row count. Week Off, Leave and Late are counted independently and can
                ' overlap those two. Example: five rows, three with IN1 (one of them late) and one
                ' absent row with WO_VALUE 1, give Present 3, Absent 2, Week Off 1, Leave 0, Late
                ' 1, Total 5.
                For cntE = 0 To Emp.Count - 1
                    If Emp(cntE).IN1 <> "" Then
                        Present += 1
                    End If
                    If Emp(cntE).IN1 = "" Then
                        Absent += 1
                    End If
                    If Emp(cntE).WO_Value > 0 Then
                        WO_Value += 1
                    End If
                    If Emp(cntE).Leavevalue > 0 Then
                        Leavevalue += 1
                    End If
                    If Emp(cntE).LATEARRIVAL > 0 Then
                        LATEARRIVAL += 1
                    End If
                Next
                totalEmp = Emp.Count

                ' After AddNewRow the handle is looked up at index DataRowCount, and values are
                ' written only when that handle is the new-item row; otherwise this department's
                ' counts are not shown.
                GridView1.AddNewRow()

                Dim rowHandle As Integer = GridView1.GetRowHandle(GridView1.DataRowCount)
                If GridView1.IsNewItemRow(rowHandle) Then
                    ' Column indexes 0 to 6 follow the order in which dt1's columns were added
                    ' above.
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(0), depName)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(1), totalEmp)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(2), Present)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(3), Absent)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(4), WO_Value)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(5), Leavevalue)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(6), LATEARRIVAL)
                End If

            Next

        End If

    End Sub

    ''' <summary>
    ''' Fills the tiles and pie chart for the pay codes in Common.EmpArr only, using the same row
    ''' parsing and counting rules as the department grid. Every pay code becomes its own parameter,
    ''' so none of them is spliced into the SQL text.
    ''' </summary>
    Private Sub LoadDashBoard()
        Dim ds As New DataSet
        Dim Sqlstring As String = ""
        ds = New DataSet
        Dim payCodeParams As New List(Of String)
        Dim payCodeValues As New List(Of String)
        For Each payCodeItem As Object In Common.EmpArr
            ' Names are numbered by the list's current size, giving @PayCode0, @PayCode1, and so
            ' on, one for each item.
            payCodeParams.Add("@PayCode" & payCodeParams.Count)
            payCodeValues.Add(Convert.ToString(payCodeItem))
        Next
        ' An empty EmpArr still gets one parameter with an empty value, so the IN list is never
        ' "IN ()", which neither provider accepts. Such a query simply returns nothing, and all
        ' tiles show 0.
        If payCodeValues.Count = 0 Then
            payCodeParams.Add("@PayCode0")
            payCodeValues.Add("")
        End If
        If Common.servername = "Access" Then
            ' Access emits one ? per pay code, e.g. "?, ?, ?" for three codes, and the values are
            ' bound in list order by the loop below.
            Sqlstring = "select tblTimeRegister.IN1, tblTimeRegister.WO_VALUE, tblTimeRegister.leavevalue, tblTimeRegister.LATEARRIVAL" +
           " from tblTimeRegister,TblEmployee WHERE  TblEmployee.PAYCODE=tblTimeRegister.PAYCODE and " +
            "FORMAT(tblTimeRegister.DateOFFICE,'yyyy-MM-dd 00:00:00')='" +
           Now.ToString("yyyy-MM-dd 00:00:00") + "' and  TblEmployee.PAYCODE IN (" + String.Join(", ", payCodeParams.Select(Function(p) "?")) + ") " +
           " and  TblEmployee.ACTIVE='Y'"
            Dim adapA As New OleDbDataAdapter(Sqlstring, Common.con1)
            For pIdx As Integer = 0 To payCodeValues.Count - 1
                adapA.SelectCommand.Parameters.AddWithValue(payCodeParams(pIdx), payCodeValues(pIdx))
            Next
            adapA.Fill(ds)
        Else
            ' SQL Server puts the names themselves in the list, e.g. "@PayCode0, @PayCode1,
            ' @PayCode2", each bound by name.
            Sqlstring = "select tblTimeRegister.IN1, tblTimeRegister.WO_VALUE, tblTimeRegister.leavevalue, tblTimeRegister.LATEARRIVAL" +
           " from tblTimeRegister,TblEmployee WHERE TblEmployee.PAYCODE=tblTimeRegister.PAYCODE and " +
           "tblTimeRegister.DateOFFICE='" +
           Now.ToString("yyyy-MM-dd 00:00:00") + "' and  TblEmployee.PAYCODE IN (" + String.Join(", ", payCodeParams) + ")" +
           " and  TblEmployee.ACTIVE='Y'"
            Dim adap As New SqlDataAdapter(Sqlstring, Common.con)
            For pIdx As Integer = 0 To payCodeValues.Count - 1
                adap.SelectCommand.Parameters.AddWithValue(payCodeParams(pIdx), payCodeValues(pIdx))
            Next
            adap.Fill(ds)
        End If

        Dim Emp() As DashBoardEmp
        Dim EmpList As List(Of DashBoardEmp) = New List(Of DashBoardEmp)
        For cnt As Integer = 0 To ds.Tables(0).Rows.Count - 1 Step 1
            Dim item As New DashBoardEmp
            item.IN1 = ds.Tables(0).Rows(cnt).Item("IN1").ToString.Trim
            If ds.Tables(0).Rows(cnt).Item("WO_Value").ToString.Trim = "" Then
                item.WO_Value = 0
            Else
                item.WO_Value = ds.Tables(0).Rows(cnt).Item("WO_Value").ToString.Trim
            End If
            If ds.Tables(0).Rows(cnt).Item("Leavevalue").ToString.Trim = "" Then
                item.Leavevalue = 0
            Else
                item.Leavevalue = ds.Tables(0).Rows(cnt).Item("Leavevalue").ToString.Trim
            End If
            If ds.Tables(0).Rows(cnt).Item("LATEARRIVAL").ToString.Trim = "" Then
                item.LATEARRIVAL = 0
            Else
                item.LATEARRIVAL = ds.Tables(0).Rows(cnt).Item("LATEARRIVAL").ToString.Trim
            End If

            EmpList.Add(item)
        Next
        Emp = EmpList.ToArray

        Dim Present As Double = 0
        Dim Absent As Double = 0
        Dim WO_Value As Double = 0
        Dim Leavevalue As Double = 0
        Dim LATEARRIVAL As Double = 0
        For cntE = 0 To Emp.Count - 1
            If Emp(cntE).IN1 <> "" Then
                Present += 1
            End If
            If Emp(cntE).IN1 = "" Then
                Absent += 1
            End If
            If Emp(cntE).WO_Value > 0 Then
                WO_Value += 1
            End If
            If Emp(cntE).Leavevalue > 0 Then
                Leavevalue += 1
            End If
            If Emp(cntE).LATEARRIVAL > 0 Then
                LATEARRIVAL += 1
            End If
        Next

        ' The Double counts are converted implicitly to text, so a zero shows as "0", which is
        ' exactly what TileItemWO_ItemClick tests for.
        TileItemPresent.Text = Present
        TileItemAbsent.Text = Absent
        TileItemWO.Text = WO_Value
        TileItemLeave.Text = Leavevalue
        TileItemLate.Text = LATEARRIVAL
        TileItemTotal.Text = Emp.Count

        ' A pie of the five counts in fixed colours; the "{A} {V}" pattern labels each slice with
        ' its name and count, e.g. "Late 1".
        Dim series As New Series
        Dim label1 As New PieSeriesLabel
        'Adding points to the series
        Dim p1 = New SeriesPoint("Present", Present)
        Dim p2 = New SeriesPoint("Absent", Absent)
        Dim p3 = New SeriesPoint("Week Off", WO_Value)
        Dim p4 = New SeriesPoint("Leave", Leavevalue)
        Dim p5 = New SeriesPoint("Late", LATEARRIVAL)
        Dim a As New PieSeriesView
        series.Label.TextPattern = "{A} {V}"
        p1.ColorSerializable = "#F39C11"
        p2.ColorSerializable = "#DE4B39"
        p3.ColorSerializable = "#18A966"
        p4.ColorSerializable = "#605CA8"
        p5.ColorSerializable = "#A9891A"
        series.Points.AddRange(New SeriesPoint() {p1, p2, p3, p4, p5})
        series.View = a

        ' Assigning a new one-element array replaces the previous refresh's series instead of
        ' adding a second pie.
        ChartControl1.SeriesSerializable = New Series() {series}

    End Sub

    Private Sub XtraHomeNew_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        ' Leaving the control stops the automatic refresh; only Load turns the timer back on.
        TimerRefreshDashBoard.Enabled = False
    End Sub

    ''' <summary>
    ''' Resolves the local host name and returns the first address in the list, whose order comes
    ''' from the resolver. An empty list throws at the indexer.
    ''' </summary>
    Protected Function GetIP() As String
        Dim String_IPADD As String = ""
        Dim ipHostEntry As IPHostEntry = Dns.Resolve(Dns.GetHostName())
        Dim ipAddress As IPAddress = ipHostEntry.AddressList(0)
        String_IPADD = ipAddress.ToString()
        Return String_IPADD
    End Function

#End Region

    Private Sub TileItemPresent_ItemClick(sender As Object, e As TileItemEventArgs) Handles TileItemPresent.ItemClick
        Me.Cursor = Cursors.WaitCursor
        ' The flag is set only for the duration of the report call; there is no Try, so an
        ' exception from the report leaves the flag and the wait cursor as they were set.
        Common.dashBoardClick = "Present"
        Dim _rep As New XtraReportsDaily
        _rep.SpotXl_PresentGrid("")
        Common.dashBoardClick = ""
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TileItemAbsent_ItemClick(sender As Object, e As TileItemEventArgs) Handles TileItemAbsent.ItemClick
        Me.Cursor = Cursors.WaitCursor
        Common.dashBoardClick = "Absent"
        Dim _rep As New XtraReportsDaily
        _rep.SpotXl_AbsenteeismGrid("")
        Common.dashBoardClick = ""
        Me.Cursor = Cursors.Default
    End Sub

    'DashBoardItemClick
    Private Sub TileItemWO_ItemClick(sender As Object, e As TileItemEventArgs) Handles TileItemWO.ItemClick
        ' Only this tile checks for a zero count, and it shows a message box instead of opening an
        ' empty grid.
        If TileItemWO.Text = "0" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.</size>", "<size=9>dralaVia</size>")
        Else
            Me.Cursor = Cursors.WaitCursor
            Common.dashBoardClick = "WO"
            ' ShowDialog blocks until the grid closes, so the "WO" flag stays set for the whole
            ' time the dialog is open.
            XtraDashBoardClickGrid.ShowDialog()
            Common.dashBoardClick = ""
            Me.Cursor = Cursors.Default
        End If
    End Sub
    'DashBoardItemClick
    Private Sub TileItemLeave_ItemClick(sender As Object, e As TileItemEventArgs) Handles TileItemLeave.ItemClick
        ' Leave opens the sanctioned-leave report, while Present, Absent and Late use daily report
        ' methods; each is passed an empty string.
        Me.Cursor = Cursors.WaitCursor
        Common.dashBoardClick = "Leave"
        Dim _rep As New XtraLeaveReport
        _rep.MonthlyXl_SanctionedLeave("")
        Common.dashBoardClick = ""
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TileItemLate_ItemClick(sender As Object, e As TileItemEventArgs) Handles TileItemLate.ItemClick
        Me.Cursor = Cursors.WaitCursor
        Common.dashBoardClick = "Late"
        Dim _rep As New XtraReportsDaily
        _rep.SpotXl_LateArrivalGrid("")
        Common.dashBoardClick = ""
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub XtraHomeNew_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Hiding the control also stops the timer; showing it again does not restart it.
        If Not Me.Visible Then
            TimerRefreshDashBoard.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Replaces the main panel's content with a new XtraEmployee filling the panel; the panel is
    ''' first passed to ClearAndDispose, and the title panel and text are set before the swap.
    ''' </summary>
    Private Sub TileItemTotal_ItemClick(sender As Object, e As TileItemEventArgs) Handles TileItemTotal.ItemClick
        XtraMasterTest.SidePanelTitle.Visible = True
        XtraMasterTest.LabelTitle.Text = " Employee"
        ClearAndDispose(XtraMasterTest.SidePanelMainFormShow)
        Dim g As New XtraEmployee
        g.Dock = DockStyle.Fill
        XtraMasterTest.SidePanelMainFormShow.Controls.Add(g)
        g.Show()
    End Sub
End Class
