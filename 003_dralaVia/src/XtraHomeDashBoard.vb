' Builds the home dashboard of an attendance application. On load it sizes its panels from the
' host control and the screen. It then queries today's time-register rows for active employees
' over either an OleDb (Access) or SQL Server connection and turns the counts into six doughnut
' charts (head count, present, absent, late, leave and week off), each with a centred count label.
' Clicking a chart series or a shortcut panel either runs a report while a shared click flag in
' Common is set, or swaps a new screen into the master form's main panel. Hot-track and selection
' handlers limit highlighting to whole series, and a refresh timer is enabled after load and
' switched off on leave, hide or tick.
Imports DevExpress.LookAndFeel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts

Public Class XtraHomeDashBoard
    ''' <summary>
    ''' One entry per time-register row returned for today. IN1 holds the trimmed first-punch text,
    ''' and an empty IN1 is what marks a row as absent. The three numeric fields are 0 when the
    ''' column was blank and are counted only when greater than 0.
    ''' </summary>
    Public Structure DashBoardEmp
        Public IN1 As String
        Public WO_Value As Double
        Public Leavevalue As Double
        Public LATEARRIVAL As Double
    End Structure
    ''' <summary>
    ''' Command and adapter fields are shared by the class. LoadDashBoard assigns adap or adapA,
    ''' depending on which backend Common.servername selects.
    ''' </summary>
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    ''' <summary>
    ''' Look-and-feel bound to this control. It is later passed as the owner of message boxes so
    ''' they are drawn with the same skin.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    Dim adap As SqlDataAdapter
    Dim adapA As OleDbDataAdapter
    Dim ds As New DataSet
    Dim Paycode, VerifyMode, PunchDate, PunchTime As String
    Dim Cn As New Common
    Public Delegate Sub laodDeptAttenCallback()
    Dim laodDeviceListThread As System.Threading.Thread
    Dim laodDeptAttenThread As System.Threading.Thread
    ''' <summary>
    ''' Week-off count from the last LoadDashBoard, stored as text. A count of zero becomes "0",
    ''' which the week-off chart handler checks before opening its grid.
    ''' </summary>
    Dim WOCountTmp As String

    ''' <summary>
    ''' Runs once when the control loads: it sets the licence banner, applies the skin, lays out the
    ''' panels, then builds the charts. Me.Parent must already be assigned when Load fires, because
    ''' width and height are copied from it.
    ''' </summary>
    Private Sub XtraHomeDashBoard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The trial text appears only while the trial flag is set and the trial has not expired.
        ' Any other case, including an expired trial, falls through to the licensed banner.
        If license.TrialPerioad And Not license.TrialExpired Then
            LabelCount.Text = "Trial Version. " & vbCrLf & "Max Device 5, Max Employees 500 "
        Else
            ' Each of the three lines is padded to 40 characters so the lines of the multi-line
            ' label have equal width.
            LabelCount.Text = "Integrated Attendance System ".PadRight(40, " ") & vbCrLf & license.InstalledCompName.PadRight(40, " ") & vbCrLf & ("Max Device " & license.NoOfDevices & ", Max Employees " & license.NoOfUsers & " ").PadRight(40, " ")
        End If
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        Me.Width = Me.Parent.Width
        Me.Height = Me.Parent.Height
        ' The pie area takes half the primary screen's width, not half this control's width, so
        ' the split depends on monitor resolution rather than window size.
        SidePanelPie.Width = My.Computer.Screen.Bounds.Width / 2
        SidePanelPie.Height = Me.Height
        SidePanelShortCut.Height = Me.Height
        ' The shortcut column is cut into three equal rows, and the image cells inside a row take
        ' a third of its width. Example: with a 900 px height, each row is 300 px tall.
        SidePanelImg1.Height = SidePanelShortCut.Height / 3
        SidePanelImg2.Height = SidePanelImg1.Height
        SidePanelImg11.Width = SidePanelImg1.Width / 3
        SidePanelImg21.Width = SidePanelImg1.Width / 3
        SidePanelImg22.Width = SidePanelImg1.Width / 3
        SidePanelImg33.Width = SidePanelImg1.Width / 3
        SidePanelImg32.Width = SidePanelImg1.Width / 3
        ' Three chart rows, each a third of the pie area's height. The left cell of each row takes
        ' half the row width, giving two charts per row and six in all.
        SidePanelPie1.Height = SidePanelPie.Height / 3
        SidePanelPie2.Height = SidePanelPie1.Height
        SidePanelPie3.Height = SidePanelPie1.Height
        SidePanelPie11.Width = SidePanelPie1.Width / 2
        SidePanelPie21.Width = SidePanelPie1.Width / 2
        SidePanelPie31.Width = SidePanelPie1.Width / 2
        ' Charts are built before the timer starts. DoEvents then lets queued window messages,
        ' such as paints, run before Load returns.
        LoadDashBoard()

        Application.DoEvents()
        TimerRefreshDashBoard.Enabled = True
        ' The shared home-loaded flag is raised only after the dashboard has been drawn.
        Common.HomeLoad = True
    End Sub
    ''' <summary>
    ''' The first action of each tick switches the timer off, so after every enable it fires at most
    ''' once. The catch turns it back on only if disabling it throws.
    ''' </summary>
    Private Sub TimerRefreshDashBoard_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRefreshDashBoard.Tick
        Try
            TimerRefreshDashBoard.Enabled = False
        Catch ex As Exception

            TimerRefreshDashBoard.Enabled = True
        End Try

    End Sub
    ''' <summary>
    ''' Reads today's rows, counts each category, converts the counts to percentages of the row
    ''' count, then builds one doughnut chart plus a count label and a caption label per category.
    ''' The row count is the denominator for every percentage and is also the figure shown as the
    ''' head count.
    ''' </summary>
    Private Sub LoadDashBoard()
        Dim ds1 As New DataSet
        Dim strSQLGroup As String = ""
        ds1 = New DataSet
        Dim Attenda() As DashBoardEmp
        Dim LstAtt As New List(Of DashBoardEmp)
        ' USERTYPE "A" sees every active employee. Any other user type is limited to the paycodes
        ' in Common.EmpArr, and each paycode has its single quotes doubled so that O'Neil becomes
        ' O''Neil inside the IN list.
        If Common.USERTYPE = "A" Then
            ' DateOFFICE is compared with today's midnight written as "yyyy-MM-dd 00:00:00", so
            ' only rows for the current calendar day match.
            strSQLGroup = "select tblTimeRegister.IN1, tblTimeRegister.WO_VALUE, tblTimeRegister.leavevalue, tblTimeRegister.LATEARRIVAL from tblTimeRegister,TblEmployee WHERE TblEmployee.PAYCODE=tblTimeRegister.PAYCODE and tblTimeRegister.DateOFFICE='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and TblEmployee.ACTIVE='Y'"
        Else
            strSQLGroup = "select tblTimeRegister.IN1, tblTimeRegister.WO_VALUE, tblTimeRegister.leavevalue, tblTimeRegister.LATEARRIVAL from tblTimeRegister,TblEmployee WHERE TblEmployee.PAYCODE=tblTimeRegister.PAYCODE and tblTimeRegister.DateOFFICE='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and  TblEmployee.PAYCODE IN ('" & String.Join("', '", Common.EmpArr.Select(Function(p) Replace(CStr(p), "'", "''"))) & "') and  TblEmployee.ACTIVE='Y'"
        End If
        ' For Access the column reference is wrapped in FORMAT so the stored date is compared as
        ' text in the same pattern as the literal. The query names DateOFFICE only once, so
        ' exactly one place is rewritten.
        If Common.servername = "Access" Then
            strSQLGroup = strSQLGroup.Replace("tblTimeRegister.DateOFFICE", "FORMAT(tblTimeRegister.DateOFFICE,'yyyy-MM-dd 00:00:00')")
            adapA = New OleDbDataAdapter(strSQLGroup, Common.con1)
            adapA.Fill(ds1)
        Else
            adap = New SqlDataAdapter(strSQLGroup, Common.con)
            adap.Fill(ds1)
        End If
        ' Lets pending window messages run between the query and the counting, since all of this
        ' work happens on the UI thread.
        Application.DoEvents()
        ' Each row becomes a DashBoardEmp. A blank column, including DBNull (whose ToString is
        ' empty), maps to 0. Otherwise the trimmed text is converted implicitly to Double, which
        ' throws InvalidCastException on non-numeric text.
        For cam As Integer = 0 To ds1.Tables(0).Rows.Count - 1
            Dim Attn As New DashBoardEmp
            Attn.IN1 = ds1.Tables(0).Rows(cam).Item("IN1").ToString.Trim
            If ds1.Tables(0).Rows(cam).Item("WO_Value").ToString.Trim = "" Then
                Attn.WO_Value = 0
            Else
                Attn.WO_Value = ds1.Tables(0).Rows(cam).Item("WO_Value").ToString.Trim
            End If
            If ds1.Tables(0).Rows(cam).Item("Leavevalue").ToString.Trim = "" Then
                Attn.Leavevalue = 0
            Else
                Attn.Leavevalue = ds1.Tables(0).Rows(cam).Item("Leavevalue").ToString.Trim
            End If
            If ds1.Tables(0).Rows(cam).Item("LATEARRIVAL").ToString.Trim = "" Then
                Attn.LATEARRIVAL = 0
            Else
                Attn.LATEARRIVAL = ds1.Tables(0).Rows(cam).Item("LATEARRIVAL").ToString.Trim
            End If
            LstAtt.Add(Attn)
        Next
        Attenda = LstAtt.ToArray()
        Application.DoEvents()
        Dim AllConn As Double = 0
        Dim AllDisConn As Double = 0
        Dim AllWO As Double = 0
        Dim AllLeave As Double = 0
        Dim AllLATEARR As Double = 0
        Dim AllPres As Double
        ' A row with a non-empty IN1 counts as present and an empty one as absent, so present plus
        ' absent always equals the row count. Week off, leave and late are counted independently
        ' on values above 0, so one row can fall into several of them.
        For jk As Integer = 0 To Attenda.Count - 1
            If Not Attenda(jk).IN1 = "" Then
                AllConn = AllConn + 1
            End If
            If Attenda(jk).IN1 = "" Then
                AllDisConn = AllDisConn + 1
            End If
            If Attenda(jk).WO_Value > 0 Then
                AllWO = AllWO + 1
            End If
            If Attenda(jk).Leavevalue > 0 Then
                AllLeave = AllLeave + 1
            End If
            If Attenda(jk).LATEARRIVAL > 0 Then
                AllLATEARR = AllLATEARR + 1
            End If
        Next
        ' The Double count is converted implicitly to text: 0 becomes "0" and 3 becomes "3".
        WOCountTmp = AllWO
        Application.DoEvents()
        ' Each category is expressed as a percentage of the row count. Example: 40 rows with 30
        ' present, 10 absent and 4 late give present 75, absent 25 and late 10.
        AllPres = (100 * AllConn) / Attenda.Count
        Dim AllAbs As Double = (100 * AllDisConn) / Attenda.Count
        Dim AllWOff As Double = (100 * AllWO) / Attenda.Count
        Dim AllLeaveper As Double = (100 * AllLeave) / Attenda.Count
        Dim AllLATEARRper As Double = (100 * AllLATEARR) / Attenda.Count

        '######## Total
        Dim series4 As Series = New Series("Series 1", ViewType.Doughnut)
        ' The head-count chart has a single point whose value is the row count, so its ring is
        ' always drawn full in one colour.
        Dim seriesLabel4 As PieSeriesLabel = New PieSeriesLabel()
        Dim seriesPoint4 As SeriesPoint = New SeriesPoint("Active Head", Attenda.Count)
        Dim doughnutView4 As New DoughnutSeriesView()
        ' Label background, text and border are all made transparent, so slice values never show
        ' on the ring. The visible number comes from the LabelControl added at the chart's centre.
        series4.Label.BackColor = Color.Transparent
        series4.Label.TextColor = Color.Transparent
        series4.Label.Border.Color = Color.Transparent
        series4.Label.TextPattern = "{V}"

        ' The cast holds because a series created with ViewType.Doughnut carries a doughnut label.
        ' Placing the label inside keeps it from reserving space outside the ring.
        CType(series4.Label, DoughnutSeriesLabel).Position = PieSeriesLabelPosition.Inside
        seriesPoint4.ColorSerializable = "#4AAECE"
        series4.Points.AddRange(New SeriesPoint() {seriesPoint4})
        doughnutView4.FillStyle.FillMode = FillMode.Solid
        series4.View = doughnutView4

        series4.Label.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Empty
        ' Assigning a new array makes this series the chart's only series, replacing whatever the
        ' designer supplied.
        ChartControlTotal.SeriesSerializable = New DevExpress.XtraCharts.Series() {series4}
        ChartControlTotal.SelectionMode = ElementSelectionMode.Single
        Dim lablControl As New LabelControl
        lablControl.Name = "lablTotal"
        ' The integer count is turned into text by implicit conversion, for example 40 becomes
        ' "40".
        lablControl.Text = Attenda.Count
        lablControl.Font = New Font("Tahoma", 14, FontStyle.Regular)
        lablControl.ForeColor = ColorTranslator.FromHtml("#4AAECE")
        lablControl.AutoSize = True
        ' The label is added to the chart before it is positioned, because centring reads
        ' Parent.Width and Parent.Height, and Parent is Nothing until the Add. AutoSize has
        ' already sized the label from its text. Example: a 300 px wide parent and a 40 px wide
        ' label give Left = 150 - 20 = 130.
        Me.ChartControlTotal.Controls.Add(lablControl)
        lablControl.Left = (lablControl.Parent.Width \ 2) - (lablControl.Width \ 2)
        lablControl.Top = (lablControl.Parent.Height \ 2) - (lablControl.Height \ 2)

        Dim lablControlText As New LabelControl
        lablControlText.Name = "lablTotalText"
        lablControlText.Text = "Active Head"
        lablControlText.Font = New Font("Tahoma", 14, FontStyle.Regular)
        lablControlText.ForeColor = ColorTranslator.FromHtml("#4AAECE")
        lablControlText.AutoSize = True
        ' The caption goes into the side panel next to the chart and is centred there the same
        ' way.
        Me.SidePanelTotal.Controls.Add(lablControlText)
        lablControlText.Left = (lablControlText.Parent.Width \ 2) - (lablControlText.Width \ 2)
        lablControlText.Top = (lablControlText.Parent.Height \ 2) - (lablControlText.Height \ 2)
        '######## Present
        series4 = New Series("Series 1", ViewType.Doughnut)
        seriesLabel4 = New PieSeriesLabel()
        ' Two points summing to 100: a grey remainder and the green present share. Example:
        ' AllPres 75 gives a grey slice of 25 and a green slice of 75.
        seriesPoint4 = New SeriesPoint("Active Head", 100 - AllPres)
        Dim seriesPoint4a As New SeriesPoint("Present", AllPres)
        doughnutView4 = New DoughnutSeriesView()
        series4.Label.BackColor = Color.Transparent
        series4.Label.TextColor = Color.Transparent
        series4.Label.Border.Color = Color.Transparent
        series4.Label.TextPattern = "{V}"

        CType(series4.Label, DoughnutSeriesLabel).Position = PieSeriesLabelPosition.Inside
        seriesPoint4.ColorSerializable = "#EBECEC"
        seriesPoint4a.ColorSerializable = "#8FB830"
        series4.Points.AddRange(New SeriesPoint() {seriesPoint4, seriesPoint4a})
        doughnutView4.FillStyle.FillMode = FillMode.Solid
        series4.View = doughnutView4

        ChartControlPresent.SeriesSerializable = New DevExpress.XtraCharts.Series() {series4}
        ChartControlPresent.SelectionMode = ElementSelectionMode.Single
        Dim lablControlPre As New LabelControl
        lablControlPre.Name = "lablPre"
        ' The centre label shows the raw present count (30 in the example), not the percentage
        ' drawn by the ring.
        lablControlPre.Text = AllConn
        lablControlPre.Font = New Font("Tahoma", 14, FontStyle.Regular)
        lablControlPre.ForeColor = ColorTranslator.FromHtml("#8FB830")
        lablControlPre.AutoSize = True
        Me.ChartControlPresent.Controls.Add(lablControlPre)
        lablControlPre.Left = (lablControlPre.Parent.Width \ 2) - (lablControlPre.Width \ 2)
        lablControlPre.Top = (lablControlPre.Parent.Height \ 2) - (lablControlPre.Height \ 2)

        Dim lablControlTextPre As New LabelControl
        lablControlTextPre.Name = "lablPreText"
        lablControlTextPre.Text = "Present"
        lablControlTextPre.Font = New Font("Tahoma", 14, FontStyle.Regular)
        lablControlTextPre.ForeColor = ColorTranslator.FromHtml("#8FB830")
        lablControlTextPre.AutoSize = True
        Me.SidePanelPresent.Controls.Add(lablControlTextPre)
        lablControlTextPre.Left = (lablControlTextPre.Parent.Width \ 2) - (lablControlTextPre.Width \ 2)
        lablControlTextPre.Top = (lablControlTextPre.Parent.Height \ 2) - (lablControlTextPre.Height \ 2)
        '######## Absent
        series4 = New Series("Series 1", ViewType.Doughnut)
        seriesLabel4 = New PieSeriesLabel()
        ' Because absent is the complement of present, the red share here equals the grey
        ' remainder of the present ring (25 in the example).
        seriesPoint4 = New SeriesPoint("Active Head", 100 - AllAbs)
        seriesPoint4a = New SeriesPoint("Absent", AllAbs)
        doughnutView4 = New DoughnutSeriesView()
        series4.Label.BackColor = Color.Transparent
        series4.Label.TextColor = Color.Transparent
        series4.Label.Border.Color = Color.Transparent
        series4.Label.TextPattern = "{V}"

        CType(series4.Label, DoughnutSeriesLabel).Position = PieSeriesLabelPosition.Inside
        seriesPoint4.ColorSerializable = "#EBECEC"
        seriesPoint4a.ColorSerializable = "#D94E51"
        series4.Points.AddRange(New SeriesPoint() {seriesPoint4, seriesPoint4a})
        doughnutView4.FillStyle.FillMode = FillMode.Solid
        series4.View = doughnutView4

        ChartControlAbs.SeriesSerializable = New DevExpress.XtraCharts.Series() {series4}
        ChartControlAbs.SelectionMode = ElementSelectionMode.Single
        Dim lablControlAbs As New LabelControl
        lablControlAbs.Name = "lablAbs"
        lablControlAbs.Text = AllDisConn
        lablControlAbs.Font = New Font("Tahoma", 14, FontStyle.Regular)
        lablControlAbs.ForeColor = ColorTranslator.FromHtml("#D94E51")
        lablControlAbs.AutoSize = True
        Me.ChartControlAbs.Controls.Add(lablControlAbs)
        lablControlAbs.Left = (lablControlAbs.Parent.Width \ 2) - (lablControlAbs.Width \ 2)
        lablControlAbs.Top = (lablControlAbs.Parent.Height \ 2) - (lablControlAbs.Height \ 2)

        Dim lablControlabsText As New LabelControl
        lablControlabsText.Name = "lablAbsText"
        lablControlabsText.Text = "Absent"
        lablControlabsText.Font = New Font("Tahoma", 14, FontStyle.Regular)
        lablControlabsText.ForeColor = ColorTranslator.FromHtml("#D94E51")
        lablControlabsText.AutoSize = True
        Me.SidePanelAbs.Controls.Add(lablControlabsText)
        lablControlabsText.Left = (lablControlabsText.Parent.Width \ 2) - (lablControlabsText.Width \ 2)
        lablControlabsText.Top = (lablControlabsText.Parent.Height \ 2) - (lablControlabsText.Height \ 2)

        '######## Late
        series4 = New Series("Series 1", ViewType.Doughnut)
        seriesLabel4 = New PieSeriesLabel()
        ' The late share is counted separately from present, so a late employee also appears in
        ' the present ring.
        seriesPoint4 = New SeriesPoint("Active Head", 100 - AllLATEARRper)
        seriesPoint4a = New SeriesPoint("Late", AllLATEARRper)
        doughnutView4 = New DoughnutSeriesView()
        series4.Label.BackColor = Color.Transparent
        series4.Label.TextColor = Color.Transparent
        series4.Label.Border.Color = Color.Transparent
        series4.Label.TextPattern = "{V}"

        CType(series4.Label, DoughnutSeriesLabel).Position = PieSeriesLabelPosition.Inside
        seriesPoint4.ColorSerializable = "#EBECEC"
        seriesPoint4a.ColorSerializable = "#16A085"
        series4.Points.AddRange(New SeriesPoint() {seriesPoint4, seriesPoint4a})
        doughnutView4.FillStyle.FillMode = FillMode.Solid
        series4.View = doughnutView4

        ChartControlLate.SeriesSerializable = New DevExpress.XtraCharts.Series() {series4}
        ChartControlLate.SelectionMode = ElementSelectionMode.Single
        Dim lablControlLATEARR As New LabelControl
        lablControlLATEARR.Name = "lablLate"
        lablControlLATEARR.Text = AllLATEARR
        lablControlLATEARR.Font = New Font("Tahoma", 14, FontStyle.Regular)
        lablControlLATEARR.ForeColor = ColorTranslator.FromHtml("#16A085")
        lablControlLATEARR.AutoSize = True
        Me.ChartControlLate.Controls.Add(lablControlLATEARR)
        lablControlLATEARR.Left = (lablControlLATEARR.Parent.Width \ 2) - (lablControlLATEARR.Width \ 2)
        lablControlLATEARR.Top = (lablControlLATEARR.Parent.Height \ 2) - (lablControlLATEARR.Height \ 2)

        Dim lablControlTextLATEARR As New LabelControl
        lablControlTextLATEARR.Name = "lablLateText"
        lablControlTextLATEARR.Text = "Late"
        lablControlTextLATEARR.Font = New Font("Tahoma", 14, FontStyle.Regular)
        lablControlTextLATEARR.ForeColor = ColorTranslator.FromHtml("#16A085")
        lablControlTextLATEARR.AutoSize = True
        Me.SidePanelLate.Controls.Add(lablControlTextLATEARR)
        lablControlTextLATEARR.Left = (lablControlTextLATEARR.Parent.Width \ 2) - (lablControlTextLATEARR.Width \ 2)
        lablControlTextLATEARR.Top = (lablControlTextLATEARR.Parent.Height \ 2) - (lablControlTextLATEARR.Height \ 2)
        '######## Leave
        series4 = New Series("Series 1", ViewType.Doughnut)
        seriesLabel4 = New PieSeriesLabel()
        ' Leave share, counted from rows with a leave value above 0; the grey slice is the rest up
        ' to 100.
        seriesPoint4 = New SeriesPoint("Active Head", 100 - AllLeaveper)
        seriesPoint4a = New SeriesPoint("Leave", AllLeaveper)
        doughnutView4 = New DoughnutSeriesView()
        series4.Label.BackColor = Color.Transparent
        series4.Label.TextColor = Color.Transparent
        series4.Label.Border.Color = Color.Transparent
        series4.Label.TextPattern = "{V}"

        CType(series4.Label, DoughnutSeriesLabel).Position = PieSeriesLabelPosition.Inside
        seriesPoint4.ColorSerializable = "#EBECEC"
        seriesPoint4a.ColorSerializable = "#EDB407"
        series4.Points.AddRange(New SeriesPoint() {seriesPoint4, seriesPoint4a})
        doughnutView4.FillStyle.FillMode = FillMode.Solid
        series4.View = doughnutView4

        ChartControlLeave.SeriesSerializable = New DevExpress.XtraCharts.Series() {series4}
        ChartControlLeave.SelectionMode = ElementSelectionMode.Single
        Dim lablControlLeave As New LabelControl
        lablControlLeave.Name = "lablLeave"
        lablControlLeave.Text = AllLeave
        lablControlLeave.Font = New Font("Tahoma", 14, FontStyle.Regular)
        lablControlLeave.ForeColor = ColorTranslator.FromHtml("#EDB407")
        lablControlLeave.AutoSize = True
        Me.ChartControlLeave.Controls.Add(lablControlLeave)
        lablControlLeave.Left = (lablControlLeave.Parent.Width \ 2) - (lablControlLeave.Width \ 2)
        lablControlLeave.Top = (lablControlLeave.Parent.Height \ 2) - (lablControlLeave.Height \ 2)

        Dim lablControlLeaveText As New LabelControl
        lablControlLeaveText.Name = "lablLeaveText"
        lablControlLeaveText.Text = "Leave"
        lablControlLeaveText.Font = New Font("Tahoma", 14, FontStyle.Regular)
        lablControlLeaveText.ForeColor = ColorTranslator.FromHtml("#EDB407")
        lablControlLeaveText.AutoSize = True
        Me.SidePanelLeave.Controls.Add(lablControlLeaveText)
        lablControlLeaveText.Left = (lablControlLeaveText.Parent.Width \ 2) - (lablControlLeaveText.Width \ 2)
        lablControlLeaveText.Top = (lablControlLeaveText.Parent.Height \ 2) - (lablControlLeaveText.Height \ 2)
        '######## Week Off

        series4 = New Series("Series 1", ViewType.Doughnut)
        seriesLabel4 = New PieSeriesLabel()
        ' Week-off share; AllWO is the same count saved in WOCountTmp.
        seriesPoint4 = New SeriesPoint("Active Head", 100 - AllWOff)
        seriesPoint4a = New SeriesPoint("Week Off", AllWOff)
        doughnutView4 = New DoughnutSeriesView()
        series4.Label.BackColor = Color.Transparent
        series4.Label.TextColor = Color.Transparent
        series4.Label.Border.Color = Color.Transparent
        series4.Label.TextPattern = "{V}"

        CType(series4.Label, DoughnutSeriesLabel).Position = PieSeriesLabelPosition.Inside
        seriesPoint4.ColorSerializable = "#EBECEC"
        seriesPoint4a.ColorSerializable = "#AF76F0"
        series4.Points.AddRange(New SeriesPoint() {seriesPoint4, seriesPoint4a})
        doughnutView4.FillStyle.FillMode = FillMode.Solid
        series4.View = doughnutView4

        ChartControlWO.SeriesSerializable = New DevExpress.XtraCharts.Series() {series4}
        ChartControlWO.SelectionMode = ElementSelectionMode.Single
        Dim lablControlWO As New LabelControl
        lablControlWO.Name = "lablWO"
        ' Shows the raw week-off count, matching the value the week-off click handler tests
        ' against "0".
        lablControlWO.Text = AllWO
        lablControlWO.Font = New Font("Tahoma", 14, FontStyle.Regular)
        lablControlWO.ForeColor = ColorTranslator.FromHtml("#AF76F0")
        lablControlWO.AutoSize = True
        Me.ChartControlWO.Controls.Add(lablControlWO)
        lablControlWO.Left = (lablControlWO.Parent.Width \ 2) - (lablControlWO.Width \ 2)
        lablControlWO.Top = (lablControlWO.Parent.Height \ 2) - (lablControlWO.Height \ 2)

        Dim lablControlWOText As New LabelControl
        lablControlWOText.Name = "lablWOText"
        lablControlWOText.Text = "Week Off"
        lablControlWOText.Font = New Font("Tahoma", 14, FontStyle.Regular)
        lablControlWOText.ForeColor = ColorTranslator.FromHtml("#AF76F0")
        lablControlWOText.AutoSize = True
        Me.SidePanelWO.Controls.Add(lablControlWOText)
        lablControlWOText.Left = (lablControlWOText.Parent.Width \ 2) - (lablControlWOText.Width \ 2)
        lablControlWOText.Top = (lablControlWOText.Parent.Height \ 2) - (lablControlWOText.Height \ 2)
    End Sub
    ''' <summary>
    ''' Leaving the control stops the refresh timer.
    ''' </summary>
    Private Sub XtraHomeDashBoard_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        TimerRefreshDashBoard.Enabled = False
    End Sub
    ''' <summary>
    ''' Resolves the local host name and returns the first address in its list as text, whichever
    ''' address family comes first. An empty address list would raise IndexOutOfRangeException.
    ''' </summary>
    Protected Function GetIP() As String
        Dim strHostName As String = System.Net.Dns.GetHostName()
        Dim iphe As System.Net.IPHostEntry = System.Net.Dns.Resolve(strHostName)
        Dim ipAdd As System.Net.IPAddress = iphe.AddressList(0)
        Return ipAdd.ToString()
    End Function
    ''' <summary>
    ''' The category name is written into Common.dashBoardClick before the report method runs and is
    ''' cleared once the method returns. The wait cursor is shown only for the duration of the call.
    ''' </summary>
    Private Sub TileItemPresent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs)
        Me.Cursor = Cursors.WaitCursor
        Common.dashBoardClick = "Present"
        Dim xtraRepDaily As New XtraReportsDaily
        xtraRepDaily.SpotXl_PresentGrid("")
        Common.dashBoardClick = ""
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same pattern as the present tile, with "Absent" as the flag and the absenteeism report.
    ''' </summary>
    Private Sub TileItemAbsent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs)
        Me.Cursor = Cursors.WaitCursor
        Common.dashBoardClick = "Absent"
        Dim xtraRepDaily As New XtraReportsDaily
        xtraRepDaily.SpotXl_AbsenteeismGrid("")
        Common.dashBoardClick = ""
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the click grid modally through its default form instance. The flag is cleared only
    ''' after the dialog closes.
    ''' </summary>
    Private Sub TileItemWO_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs)
        Me.Cursor = Cursors.WaitCursor
        Common.dashBoardClick = "WO"
        XtraDashBoardClickGrid.ShowDialog()
        Common.dashBoardClick = ""
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Leave goes to the sanctioned-leave report of XtraLeaveReport rather than to the daily
    ''' reports.
    ''' </summary>
    Private Sub TileItemLeave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs)
        Me.Cursor = Cursors.WaitCursor
        Common.dashBoardClick = "Leave"
        Dim xtraRepDaily As New XtraLeaveReport
        xtraRepDaily.MonthlyXl_SanctionedLeave("")
        Common.dashBoardClick = ""
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Late arrivals use the daily report's late-arrival grid with "Late" as the flag.
    ''' </summary>
    Private Sub TileItemLate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs)
        Me.Cursor = Cursors.WaitCursor
        Common.dashBoardClick = "Late"
        Dim xtraRepDaily As New XtraReportsDaily
        xtraRepDaily.SpotXl_LateArrivalGrid("")
        Common.dashBoardClick = ""
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Hiding the control stops the timer. Showing it again does not restart the timer, because
    ''' only Load enables it.
    ''' </summary>
    Private Sub XtraHomeDashBoard_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then
            TimerRefreshDashBoard.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the master form's title bar, sets its caption, calls ClearAndDispose on the main host
    ''' panel, then docks a new employee screen to fill it. The shortcut handlers below repeat this
    ''' sequence with other screens.
    ''' </summary>
    Private Sub TileItemTotal_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs)
        XtraMasterTest.SidePanelTitle.Visible = True
        XtraMasterTest.LabelTitle.Text = " Employee"
        ClearAndDispose(XtraMasterTest.SidePanelMainFormShow)
        Dim _XtraEmployee As New XtraEmployee()
        _XtraEmployee.Dock = DockStyle.Fill
        XtraMasterTest.SidePanelMainFormShow.Controls.Add(_XtraEmployee)
        _XtraEmployee.Show()
    End Sub
    ''' <summary>
    ''' Same swap sequence, loading the shift screen.
    ''' </summary>
    Private Sub SidePanelImg11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SidePanelImg11.Click
        XtraMasterTest.SidePanelTitle.Visible = True
        XtraMasterTest.LabelTitle.Text = " Shift"
        ClearAndDispose(XtraMasterTest.SidePanelMainFormShow)
        Dim _XtraShift As New XtraShift()
        _XtraShift.Dock = DockStyle.Fill
        XtraMasterTest.SidePanelMainFormShow.Controls.Add(_XtraShift)
        _XtraShift.Show()
    End Sub
    ''' <summary>
    ''' Same swap sequence, loading the employee group screen.
    ''' </summary>
    Private Sub SidePanelImg21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SidePanelImg21.Click
        XtraMasterTest.SidePanelTitle.Visible = True
        XtraMasterTest.LabelTitle.Text = " Employee Group"
        ClearAndDispose(XtraMasterTest.SidePanelMainFormShow)
        Dim _XtraEmployeeGroup As New XtraEmployeeGroup()
        _XtraEmployeeGroup.Dock = DockStyle.Fill
        XtraMasterTest.SidePanelMainFormShow.Controls.Add(_XtraEmployeeGroup)
        _XtraEmployeeGroup.Show()
    End Sub
    ''' <summary>
    ''' Opens the same employee screen as the head-count tile.
    ''' </summary>
    Private Sub SidePanelImg22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SidePanelImg22.Click
        XtraMasterTest.SidePanelTitle.Visible = True
        XtraMasterTest.LabelTitle.Text = " Employee"
        ClearAndDispose(XtraMasterTest.SidePanelMainFormShow)
        Dim _XtraEmployee As New XtraEmployee()
        _XtraEmployee.Dock = DockStyle.Fill
        XtraMasterTest.SidePanelMainFormShow.Controls.Add(_XtraEmployee)
        _XtraEmployee.Show()
    End Sub
    ''' <summary>
    ''' The device screen opens only when ApplicationType is "S". For any other type the click does
    ''' nothing.
    ''' </summary>
    Private Sub SidePanelImg32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SidePanelImg32.Click
        If Common.ApplicationType = "S" Then
            XtraMasterTest.SidePanelTitle.Visible = True
            XtraMasterTest.LabelTitle.Text = " Device Management dralaVia"
            ClearAndDispose(XtraMasterTest.SidePanelMainFormShow)
            Dim _XtraDevice As New XtraDevice()
            _XtraDevice.Dock = DockStyle.Fill
            XtraMasterTest.SidePanelMainFormShow.Controls.Add(_XtraDevice)
            _XtraDevice.Show()
        End If
    End Sub
    ''' <summary>
    ''' Same swap sequence, loading the monthly reports screen.
    ''' </summary>
    Private Sub SidePanelImg33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SidePanelImg33.Click
        XtraMasterTest.SidePanelTitle.Visible = True
        XtraMasterTest.LabelTitle.Text = " Monthly Reports"
        ClearAndDispose(XtraMasterTest.SidePanelMainFormShow)
        Dim _XtraMonthlyReport As New XtraReportsMonthly()
        _XtraMonthlyReport.Dock = DockStyle.Fill
        XtraMasterTest.SidePanelMainFormShow.Controls.Add(_XtraMonthlyReport)
        _XtraMonthlyReport.Show()
    End Sub
    ''' <summary>
    ''' Converts the cursor from screen to chart coordinates and hit-tests it. Only a click that
    ''' lands on a series point opens the employee screen; clicks on the chart background are
    ''' ignored.
    ''' </summary>
    Private Sub ChartControlTotal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChartControlTotal.Click
        Dim pos As System.Drawing.Point = ChartControlTotal.PointToClient(MousePosition)
        Dim hit As ChartHitInfo = ChartControlTotal.CalcHitInfo(pos)
        If hit.InSeriesPoint Then
            XtraMasterTest.SidePanelTitle.Visible = True
            XtraMasterTest.LabelTitle.Text = " Employee"
            ClearAndDispose(XtraMasterTest.SidePanelMainFormShow)
            Dim _XtraEmployee As New XtraEmployee()
            _XtraEmployee.Dock = DockStyle.Fill
            XtraMasterTest.SidePanelMainFormShow.Controls.Add(_XtraEmployee)
            _XtraEmployee.Show()
        End If
    End Sub

    ''' <summary>
    ''' Selection is always cancelled, so the head-count chart never keeps a selected element.
    ''' </summary>
    Private Sub ChartControlTotal_ObjectSelected(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControlTotal.ObjectSelected
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Hot tracking is allowed only for whole series, so only the ring highlights under the cursor
    ''' and not its points or labels.
    ''' </summary>
    Private Sub ChartControlTotal_ObjectHotTracked(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControlTotal.ObjectHotTracked
        If Not TypeOf e.Object Is Series Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Selection is cancelled so nothing stays highlighted, yet the report still runs when the
    ''' selected object was the series. Because nothing stays selected, every click on the ring
    ''' reruns the report.
    ''' </summary>
    Private Sub ChartControlPresent_ObjectSelected(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControlPresent.ObjectSelected
        e.Cancel = True
        If TypeOf e.Object Is Series Then
            Me.Cursor = Cursors.WaitCursor
            Common.dashBoardClick = "Present"
            Dim xtraRepDaily As New XtraReportsDaily
            xtraRepDaily.SpotXl_PresentGrid("")
            Common.dashBoardClick = ""
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Limits hover highlighting on the present chart to the series itself.
    ''' </summary>
    Private Sub ChartControlPresent_ObjectHotTracked(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControlPresent.ObjectHotTracked
        If Not TypeOf e.Object Is Series Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Clicking the absent ring runs the absenteeism report with the "Absent" flag set during the
    ''' call.
    ''' </summary>
    Private Sub ChartControlAbs_ObjectSelected(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControlAbs.ObjectSelected
        e.Cancel = True
        If TypeOf e.Object Is Series Then
            Me.Cursor = Cursors.WaitCursor
            Common.dashBoardClick = "Absent"
            Dim xtraRepDaily As New XtraReportsDaily
            xtraRepDaily.SpotXl_AbsenteeismGrid("")
            Common.dashBoardClick = ""
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Limits hover highlighting on the absent chart to the series itself.
    ''' </summary>
    Private Sub ChartControlAbs_ObjectHotTracked(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControlAbs.ObjectHotTracked
        If Not TypeOf e.Object Is Series Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Clicking the late ring runs the late-arrival report with the "Late" flag set during the
    ''' call.
    ''' </summary>
    Private Sub ChartControlLate_ObjectSelected(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControlLate.ObjectSelected
        e.Cancel = True
        If TypeOf e.Object Is Series Then
            Me.Cursor = Cursors.WaitCursor
            Common.dashBoardClick = "Late"
            Dim xtraRepDaily As New XtraReportsDaily
            xtraRepDaily.SpotXl_LateArrivalGrid("")
            Common.dashBoardClick = ""
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Limits hover highlighting on the late chart to the series itself.
    ''' </summary>
    Private Sub ChartControlLate_ObjectHotTracked(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControlLate.ObjectHotTracked
        If Not TypeOf e.Object Is Series Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Clicking the leave ring runs the sanctioned-leave report with the "Leave" flag set during
    ''' the call.
    ''' </summary>
    Private Sub ChartControlLeave_ObjectSelected(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControlLeave.ObjectSelected
        e.Cancel = True
        If TypeOf e.Object Is Series Then
            Me.Cursor = Cursors.WaitCursor
            Common.dashBoardClick = "Leave"
            Dim xtraRepDaily As New XtraLeaveReport
            xtraRepDaily.MonthlyXl_SanctionedLeave("")
            Common.dashBoardClick = ""
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Limits hover highlighting on the leave chart to the series itself.
    ''' </summary>
    Private Sub ChartControlLeave_ObjectHotTracked(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControlLeave.ObjectHotTracked
        If Not TypeOf e.Object Is Series Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' When no row had a week-off value above 0 (WOCountTmp is "0"), a skinned message box is shown
    ''' and the handler returns before the flag or the cursor is touched.
    ''' </summary>
    Private Sub ChartControlWO_ObjectSelected(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControlWO.ObjectSelected
        e.Cancel = True
        If TypeOf e.Object Is Series Then
            If WOCountTmp = "0" Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.</size>", "<size=9>dralaVia</size>")
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            Common.dashBoardClick = "WO"
            XtraDashBoardClickGrid.ShowDialog()
            Common.dashBoardClick = ""
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Limits hover highlighting on the week-off chart to the series itself.
    ''' </summary>
    Private Sub ChartControlWO_ObjectHotTracked(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControlWO.ObjectHotTracked
        If Not TypeOf e.Object Is Series Then
            e.Cancel = True
        End If
    End Sub
    Private Sub ChartControlPresent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChartControlPresent.Click
    End Sub
    Private Sub ChartControlAbs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChartControlAbs.Click
    End Sub
    ''' <summary>
    ''' Opens the company information dialog modally through its default form instance.
    ''' </summary>
    Private Sub Labeltrial_Click(sender As Object, e As EventArgs)
        XtraCompanyInfo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens a fixed web address through the shell "open" verb, so the system's default handler
    ''' shows it. If the start fails, the exception text is shown in a skinned message box and
    ''' nothing else happens.
    ''' </summary>
    Private Sub HyperlinkLabelControl2_Click(sender As Object, e As EventArgs) Handles HyperlinkLabelControl2.Click
        Dim myUrl As New System.Diagnostics.Process()
        myUrl.StartInfo.FileName = "http://crm.vendor.example/"
        myUrl.StartInfo.Verb = "open"
        myUrl.StartInfo.WindowStyle = ProcessWindowStyle.Normal

        Try
            myUrl.Start()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & ex.Message.ToString & "</size>", "<size=9>Error</size>")
        End Try
    End Sub

    Private Sub LabelControl2_Click(sender As Object, e As EventArgs)

    End Sub
End Class
