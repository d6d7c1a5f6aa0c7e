' Builds a daily attendance register for each employee over a chosen date range, and lets the user
' export it as xlsx, text, PDF or CSV. Common.servername chooses the data path at every data
' access: "Access" uses OleDb with ? parameters, and any other value uses SqlClient with named
' parameters. Pay codes come from the popup picker, which joins the rows selected in GridView2
' into a comma list. When the picker is empty, every employee with time-register rows is used.
' SimpleButton1 fills a string-only DataTable that both grids show, and every export button reads
' GridView1, so the register must be built before exporting.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid

Public Class XtraReports
    Dim servername As String
    Dim ConnectionString As String
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim con As SqlConnection
    Dim con1 As OleDbConnection
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand

    Dim adap As SqlDataAdapter
    Dim adap1 As SqlDataAdapter
    Dim adap2 As SqlDataAdapter
    Dim adapA As OleDbDataAdapter
    Dim adapA1 As OleDbDataAdapter

    ''' <summary>
    ''' ds is reused: SimpleButton1 replaces it once for the pay-code list and again for each
    ''' employee's records.
    ''' </summary>
    Dim ds As DataSet
    Dim ds1 As DataSet
    Dim ds2 As DataSet

    ''' <summary>
    ''' Loads the employee list before the form shows. The SQL Server table adapter is given
    ''' Common.ConnectionString first, while the Access adapter keeps its own configured connection.
    ''' Either way GridControl2 is bound to the matching employee table.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        If Common.servername = "Access" Then
            Me.TblEmployee1TableAdapter1.Fill(Me.CYNOTRADataSet.TblEmployee1)
            Me.GridControl2.DataSource = CYNOTRADataSet.TblEmployee1
        Else
            Me.TblEmployeeTableAdapter.Connection.ConnectionString = Common.ConnectionString
            Me.TblEmployeeTableAdapter.Fill(Me.CYNOTRADataSet.TblEmployee)
            Me.GridControl2.DataSource = CYNOTRADataSet.TblEmployee
        End If
        Common.SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub
    ''' <summary>
    ''' Sizes the form to the screen's working area and puts the splitter at 90% of that width, so
    ''' 1920 pixels gives 1728. The default range runs from the first day of the current month to
    ''' now. ulf is created here and is passed to every message box on this form.
    ''' </summary>
    Private Sub XtraReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        Me.Width = My.Computer.Screen.WorkingArea.Width
        SplitContainerControl1.Width = My.Computer.Screen.WorkingArea.Width
        SplitContainerControl1.SplitterPosition = My.Computer.Screen.WorkingArea.Width * 90 / 100
        DateEdit1.DateTime = New Date(Date.Now.Year, Date.Now.Month, 1)
        DateEdit2.EditValue = Now
    End Sub

    ''' <summary>
    ''' Turns the employee rows selected in GridView2 into the popup's text value, such as "P01,
    ''' P02". A separator is written only when the builder already holds text, so there is no
    ''' leading comma. No selection gives an empty string, which SimpleButton1 treats as all
    ''' employees.
    ''' </summary>
    Private Sub PopupContainerEdit1_QueryResultValue(sender As Object, e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEdit1.QueryResultValue
        ' Get the indexes of selected rows.
        Dim selectedRows As Integer() = GridView2.GetSelectedRows()

        Dim stringBuilder As New System.Text.StringBuilder()

        ' Loop through and append each selected record.
        For Each rowHandle As Integer In selectedRows
            ' Create a DataRowView instance.
            Dim row As System.Data.DataRowView = GridView2.GetRow(rowHandle)
            ' Append a string value to StringBuilder.
            If stringBuilder.ToString().Length > 0 Then
                stringBuilder.Append(", ")
            End If
            stringBuilder.Append(row("PAYCODE"))
        Next rowHandle

        ' Return the concatenation of the "PAYCODE" field values for selected rows.
        e.Value = stringBuilder.ToString()
    End Sub
    ''' <summary>
    ''' Builds the register as one DataTable row per time-register record for each pay code, with
    ''' every value already formatted as text. The splash form and wait cursor are removed in
    ''' Finally, so a failed query still unlocks the form.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, DevExpress.XtraSplashScreen.ParentFormState.Locked)
        Me.Cursor = Cursors.WaitCursor
        Try
        Dim empcodes() As String = {}
        Dim lstPayCode As New List(Of String)
        Dim payquery As String = "select DISTINCT (TblEmployee.PAYCODE) from tblTimeRegister, TblEmployee where TblEmployee.PAYCODE = tblTimeRegister.PAYCODE"
        ' An empty popup means all employees; the DISTINCT join keeps only pay codes that have at
        ' least one time-register row.
        If PopupContainerEdit1.EditValue = "" Then
            ds = New DataSet
            If Common.servername = "Access" Then
                adapA = New OleDbDataAdapter(payquery, Common.con1)
                adapA.Fill(ds)
            Else
                adap = New SqlDataAdapter(payquery, Common.con)
                adap.Fill(ds)
            End If
            For myrow As Integer = 0 To ds.Tables(0).Rows.Count - 1
                lstPayCode.Add(ds.Tables(0).Rows(myrow).Item(0).ToString)
            Next
            empcodes = lstPayCode.ToArray
        Else
            ' Splitting "P01, P02" on "," leaves " P02" with a leading space; the Trim applied
            ' when each code is bound as a parameter removes it.
            empcodes = PopupContainerEdit1.EditValue.ToString.Split(",")
        End If

        ' Columns added by name alone are String columns, so blank cells hold "" rather than
        ' numbers or dates. This column order must match the argument order of Rows.Add below.
        Dim dtTable As New DataTable
        dtTable.Columns.Add("Pay Code")
        dtTable.Columns.Add("Card Number")
        dtTable.Columns.Add("Date")
        dtTable.Columns.Add("Day")
        dtTable.Columns.Add("Status")
        dtTable.Columns.Add("Shift")
        dtTable.Columns.Add("In Time")
        dtTable.Columns.Add("Lunch Out")
        dtTable.Columns.Add("Lunch In")
        dtTable.Columns.Add("Out Time")
        dtTable.Columns.Add("Late Arrival")
        dtTable.Columns.Add("Early Depature")
        dtTable.Columns.Add("Hours Worked")
        dtTable.Columns.Add("Overtime")
        dtTable.Columns.Add("Over Stay")
        dtTable.Columns.Add("Early Arrival")
        dtTable.Columns.Add("Excess Lunch")


        ' Per-record scratch values, each overwritten for every record before the row is added.
        Dim prcardno As String = ""
        Dim in1 As String = ""
        Dim out2 As String = ""
        Dim hrsWorked As String = ""
        Dim latearrival As String = ""
        Dim earlyDpt As String = ""
        Dim dateOffice As String = ""
        Dim status As String = ""
        Dim shift As String = ""
        Dim in2 As String = ""
        Dim out1 As String = ""
        Dim dayOfDate As String = ""
        Dim earlyar As String = ""
        Dim OverS As String = ""
        Dim OverAr As String = ""
        Dim Exlu As String = ""
        For a As Integer = 0 To empcodes.Length - 1
            ' A fresh DataSet per pay code, so Tables(0) holds only that employee's records.
            ds = New DataSet
            If Common.servername = "Access" Then
                ' Access compares dates as text: FORMAT renders DateOFFICE in the same yyyy-MM-dd
                ' pattern as the literals, so string order follows date order. Both bounds use
                ' midnight of the picked days. Only this query sorts by DateOFFICE.
                adapA = New OleDbDataAdapter("select TblEmployee.PRESENTCARDNO,tblTimeRegister.IN1, tblTimeRegister.OUT2, tblTimeRegister.HOURSWORKED, tblTimeRegister.LATEARRIVAL, tblTimeRegister.OTDURATION, tblTimeRegister.DateOFFICE, tblTimeRegister.STATUS, tblTimeRegister.SHIFT, tblTimeRegister.IN2, tblTimeRegister.OUT1, tblTimeRegister.EARLYARRIVAL, tblTimeRegister.EARLYDEPARTURE, tblTimeRegister.OSDURATION, tblTimeRegister.EXCLUNCHHOURS from tblTimeRegister, TblEmployee where TblEmployee.PAYCODE = tblTimeRegister.PAYCODE and tblTimeRegister.PAYCODE = ? and FORMAT(tblTimeRegister.DateOFFICE,'yyyy-MM-dd HH:mm:ss.000') >= '" & Me.DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00.000") & "' and FORMAT(tblTimeRegister.DateOFFICE,'yyyy-MM-dd HH:mm:ss') <= '" & Me.DateEdit2.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' order	BY DateOFFICE ASC", Common.con1)
                adapA.SelectCommand.Parameters.AddWithValue("?", empcodes(a).Trim)
                adapA.Fill(ds)
            Else
                ' The SQL Server query compares DateOFFICE directly with literals built from the
                ' two pickers, both at 00:00:00.000, and binds the pay code through @PayCode.
                adap = New SqlDataAdapter("select TblEmployee.PRESENTCARDNO,tblTimeRegister.IN1, tblTimeRegister.OUT2, tblTimeRegister.HOURSWORKED, tblTimeRegister.LATEARRIVAL, tblTimeRegister.OTDURATION, tblTimeRegister.DateOFFICE, tblTimeRegister.STATUS, tblTimeRegister.SHIFT, tblTimeRegister.IN2, tblTimeRegister.OUT1, tblTimeRegister.EARLYARRIVAL, tblTimeRegister.EARLYDEPARTURE, tblTimeRegister.OSDURATION , tblTimeRegister.EXCLUNCHHOURS from tblTimeRegister, TblEmployee where TblEmployee.PAYCODE = tblTimeRegister.PAYCODE and tblTimeRegister.PAYCODE = @PayCode and tblTimeRegister.DateOFFICE >= '" & Me.DateEdit1.DateTime.ToString("yyyy-MM-dd 00:00:00.000") & "' and tblTimeRegister.DateOFFICE <= '" & Me.DateEdit2.DateTime.ToString("yyyy-MM-dd 00:00:00.000") & "'", Common.con)
                adap.SelectCommand.Parameters.AddWithValue("@PayCode", empcodes(a).Trim)
                adap.Fill(ds)
            End If

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                prcardno = ds.Tables(0).Rows(i).Item("PRESENTCARDNO").ToString
                Try
                    ' An empty or non-date punch makes Convert.ToDateTime throw, and the Catch
                    ' turns that into a blank cell. Otherwise the time is shown as HH:mm, for
                    ' example 09:05.
                    in1 = Convert.ToDateTime(ds.Tables(0).Rows(i).Item("IN1").ToString).ToString("HH:mm")
                Catch

                    in1 = ""
                End Try
                Try
                    in2 = Convert.ToDateTime(ds.Tables(0).Rows(i).Item("IN2").ToString).ToString("HH:mm")
                Catch

                    in2 = ""
                End Try
                Try
                    out1 = Convert.ToDateTime(ds.Tables(0).Rows(i).Item("OUT1").ToString).ToString("HH:mm")
                Catch

                    out1 = ""
                End Try
                Try
                    out2 = Convert.ToDateTime(ds.Tables(0).Rows(i).Item("OUT2").ToString).ToString("HH:mm")
                Catch

                    out2 = ""
                End Try
                ' Duration values are whole numbers split by integer division and Mod 60. For
                ' example, 135 gives 2 and 15, shown as "02:15", and 605 gives "10:05". An empty
                ' value stays blank instead of reaching Convert.ToInt32.
                If ds.Tables(0).Rows(i).Item("HOURSWORKED").ToString = "" Then
                    hrsWorked = ""
                Else
                    hrsWorked = (Convert.ToInt32(ds.Tables(0).Rows(i).Item("HOURSWORKED").ToString) \ 60).ToString("00") + ":" + (Convert.ToInt32(ds.Tables(0).Rows(i).Item("HOURSWORKED").ToString) Mod 60).ToString("00")
                End If
                If ds.Tables(0).Rows(i).Item("LATEARRIVAL").ToString = "" Then
                    latearrival = ""
                Else
                    latearrival = (Convert.ToInt32(ds.Tables(0).Rows(i).Item("LATEARRIVAL").ToString) \ 60).ToString("00") + ":" + (Convert.ToInt32(ds.Tables(0).Rows(i).Item("LATEARRIVAL").ToString) Mod 60).ToString("00")
                End If
                If ds.Tables(0).Rows(i).Item("EARLYDEPARTURE").ToString = "" Then
                    earlyDpt = ""
                Else
                    earlyDpt = (Convert.ToInt32(ds.Tables(0).Rows(i).Item("EARLYDEPARTURE").ToString) \ 60).ToString("00") + ":" + (Convert.ToInt32(ds.Tables(0).Rows(i).Item("EARLYDEPARTURE").ToString) Mod 60).ToString("00")
                End If

                If ds.Tables(0).Rows(i).Item("EARLYARRIVAL").ToString = "" Then
                    earlyar = ""
                Else
                    earlyar = (Convert.ToInt32(ds.Tables(0).Rows(i).Item("EARLYARRIVAL").ToString) \ 60).ToString("00") + ":" + (Convert.ToInt32(ds.Tables(0).Rows(i).Item("EARLYARRIVAL").ToString) Mod 60).ToString("00")
                End If

                If ds.Tables(0).Rows(i).Item("OSDURATION").ToString = "" Then
                    OverS = ""
                Else
                    OverS = (Convert.ToInt32(ds.Tables(0).Rows(i).Item("OSDURATION").ToString) \ 60).ToString("00") + ":" + (Convert.ToInt32(ds.Tables(0).Rows(i).Item("OSDURATION").ToString) Mod 60).ToString("00")
                End If

                ' OTDURATION fills the Overtime column and OSDURATION the Over Stay column,
                ' following the Rows.Add order below.
                If ds.Tables(0).Rows(i).Item("OTDURATION").ToString = "" Then
                    OverAr = ""
                Else
                    OverAr = (Convert.ToInt32(ds.Tables(0).Rows(i).Item("OTDURATION").ToString) \ 60).ToString("00") + ":" + (Convert.ToInt32(ds.Tables(0).Rows(i).Item("OTDURATION").ToString) Mod 60).ToString("00")
                End If

                If ds.Tables(0).Rows(i).Item("EXCLUNCHHOURS").ToString = "" Then
                    Exlu = ""
                Else
                    Exlu = (Convert.ToInt32(ds.Tables(0).Rows(i).Item("EXCLUNCHHOURS").ToString) \ 60).ToString("00") + ":" + (Convert.ToInt32(ds.Tables(0).Rows(i).Item("EXCLUNCHHOURS").ToString) Mod 60).ToString("00")
                End If

                Try
                    ' DateOFFICE becomes day-month text such as "07-03", plus the weekday's first
                    ' three letters, so Monday gives "Mon". A value that can't be converted blanks
                    ' both.
                    dateOffice = Convert.ToDateTime(ds.Tables(0).Rows(i).Item("DateOFFICE").ToString).ToString("dd-MM")
                    dayOfDate = Convert.ToDateTime(ds.Tables(0).Rows(i).Item("DateOFFICE").ToString).DayOfWeek.ToString.Substring(0, 3)
                Catch
                    dateOffice = ""
                    dayOfDate = ""
                End Try

                status = ds.Tables(0).Rows(i).Item("STATUS").ToString
                shift = ds.Tables(0).Rows(i).Item("SHIFT").ToString
                ' The argument order puts OUT1 under Lunch Out and IN2 under Lunch In, between In
                ' Time (IN1) and Out Time (OUT2).
                dtTable.Rows.Add(empcodes(a), prcardno, dateOffice, dayOfDate, status, shift, in1, out1, in2, out2, latearrival, earlyDpt, hrsWorked, OverAr, OverS, earlyar, Exlu)
            Next
        Next
        Dim dsReport As New DataSet
        dsReport.Tables.Add(dtTable)
        ' GridControl1 and VGridControl1 both show the same table. Cell merging is switched on
        ' here and then narrowed by GridView1_CellMerge.
        Me.GridControl1.DataSource = dtTable
        GridControl1.Width = SplitContainerControl1.Panel1.Width
        GridView1.OptionsView.AllowCellMerge = True
        VGridControl1.DataSource = dtTable
        Finally
        Me.Cursor = Cursors.Default
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' With AllowCellMerge on, equal adjacent values merge by default. Setting Handled with Merge
    ''' False keeps each listed column cell by cell, so only unlisted columns such as Pay Code, Card
    ''' Number and Date merge runs of equal values into one block.
    ''' </summary>
    Private Sub GridView1_CellMerge(sender As Object, e As CellMergeEventArgs) Handles GridView1.CellMerge
        If e.Column.FieldName = "In Time" Then
            e.Handled = True
            e.Merge = False
        End If
        If e.Column.FieldName = "Out Time" Then
            e.Handled = True
            e.Merge = False
        End If


        If e.Column.FieldName = "Late" Then
            e.Handled = True
            e.Merge = False
        End If
        If e.Column.FieldName = "Hours Worked" Then
            e.Handled = True
            e.Merge = False
        End If
        If e.Column.FieldName = "Hours Worked" Then
            e.Handled = True
            e.Merge = False
        End If
        If e.Column.FieldName = "Overtime" Then
            e.Handled = True
            e.Merge = False
        End If

        If e.Column.FieldName = "Status" Then
            e.Handled = True
            e.Merge = False
        End If

        If e.Column.FieldName = "Shift" Then
            e.Handled = True
            e.Merge = False
        End If

        If e.Column.FieldName = "Lunch Out" Then
            e.Handled = True
            e.Merge = False
        End If

        If e.Column.FieldName = "Lunch In" Then
            e.Handled = True
            e.Merge = False
        End If

        If e.Column.FieldName = "Late Arrival" Then
            e.Handled = True
            e.Merge = False
        End If
        If e.Column.FieldName = "Early Depature" Then
            e.Handled = True
            e.Merge = False
        End If

        If e.Column.FieldName = "Early Arrival" Then
            e.Handled = True
            e.Merge = False
        End If

        If e.Column.FieldName = "Day" Then
            e.Handled = True
            e.Merge = False
        End If
        If e.Column.FieldName = "Early Arrival" Then
            e.Handled = True
            e.Merge = False
        End If
        If e.Column.FieldName = "Over Stay" Then
            e.Handled = True
            e.Merge = False
        End If
        If e.Column.FieldName = "Excess Lunch" Then
            e.Handled = True
            e.Merge = False
        End If

    End Sub
    ''' <summary>
    ''' Writes the grid to Performance Register.xlsx in the current working directory; an empty grid
    ''' only shows a message.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        If GridView1.DataRowCount = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>No date to export</size>", "Information")
            Exit Sub
        End If
        ' A workbook is a binary package, so the two header lines go in as sheet rows above the
        ' column captions, which needs the data-aware export type.
        Dim str As String = "Run date time : " & Now.ToString("dd-MM-yyyy HH:mm")
        Dim str1 As String = "Performance register for " + Me.DateEdit1.DateTime.ToString("dd-MM-yyyy") + " to " + Me.DateEdit2.DateTime.ToString("dd-MM-yyyy")
        Dim options As New DevExpress.XtraPrinting.XlsxExportOptionsEx
        AddHandler options.CustomizeSheetHeader, Sub(ev)
                                                     ev.ExportContext.AddRow(New DevExpress.Export.CellObject() {New DevExpress.Export.CellObject With {.Value = str}})
                                                     ev.ExportContext.AddRow(New DevExpress.Export.CellObject() {New DevExpress.Export.CellObject With {.Value = str1}})
                                                     ev.ExportContext.AddRow()
                                                 End Sub
        ' DefaultExportType is a static setting, so it also applies to later grid exports
        ' elsewhere in the process.
        DevExpress.Export.ExportSettings.DefaultExportType = DevExpress.Export.ExportType.DataAware
        GridControl1.ExportToXlsx(".\Performance Register.xlsx", options)
    End Sub
    ''' <summary>
    ''' Exports GridView1 as text, then reads the whole file back and rewrites it with the header
    ''' lines first. Each header string ends in vbNewLine and WriteLine adds another. The file
    ''' therefore starts with the run-time line, a blank line, the range line and two blank lines,
    ''' followed by the grid text.
    ''' </summary>
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        If GridView1.DataRowCount = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>No date to export</size>", "Information")
            Exit Sub
        End If
        GridView1.ExportToText(".\Performance Register.txt")
        ' The whole export is held in cont because the StreamWriter below overwrites the file
        ' rather than appending to it.
        Dim sr1 As New StreamReader(".\Performance Register.txt")
        Dim cont As String = sr1.ReadToEnd
        sr1.Close()
        Dim sw1 As New StreamWriter(".\Performance Register.txt")
        Dim str As String = "Run date time : " & Now.ToString("dd-MM-yyyy HH:mm") & vbNewLine
        Dim str1 As String = "Performance register for " + Me.DateEdit1.DateTime.ToString("dd-MM-yyyy") + " to " + Me.DateEdit2.DateTime.ToString("dd-MM-yyyy") + vbNewLine
        sw1.WriteLine(str)
        sw1.WriteLine(str1 + vbNewLine)
        sw1.WriteLine(cont)
        sw1.Close()
        ' Only a Yes answer passes the path to OpenExported; otherwise the file is just left in
        ' place.
        If XtraMessageBox.Show(ulf, "<size=10>File is stroted in installed location as Performance Register.txt" + vbNewLine + "Do you want to open the file?</size>", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            OpenExported(".\Performance Register.txt")
        End If
    End Sub
    ''' <summary>
    ''' Exports through a PrintableComponentLink wrapping GridControl1 so that a report header area
    ''' can be added. The file goes to the current directory, and no prompt to open it follows.
    ''' </summary>
    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        If GridView1.DataRowCount = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>No date to export</size>", "Information")
            Exit Sub
        End If
        Dim str As String = "Run date time : " & Now.ToString("dd-MM-yyyy HH:mm") & vbNewLine
        Dim str1 As String = "Performance register for " + Me.DateEdit1.DateTime.ToString("dd-MM-yyyy") + " to " + Me.DateEdit2.DateTime.ToString("dd-MM-yyyy") + vbNewLine
        ' A PDF is binary, so the two header lines are drawn on the page above the grid.
        Dim link As New DevExpress.XtraPrinting.PrintableComponentLink With {.PrintingSystemBase = New DevExpress.XtraPrinting.PrintingSystem, .Component = GridControl1}
        ' str and str1 each end in a line break, so the two lines stack inside a 50-unit-high band
        ' spanning the page's printable width.
        AddHandler link.CreateReportHeaderArea, Sub(s, ev) ev.Graph.DrawString(str & str1, Color.Black, New RectangleF(0, 0, ev.Graph.ClientPageSize.Width, 50), DevExpress.XtraPrinting.BorderSide.None)
        link.ExportToPdf(".\Performance Register.pdf")
    End Sub
    ''' <summary>
    ''' Uses the same read-back-and-rewrite steps as the text export, so the CSV begins with two
    ''' single-field header lines and blank lines before the column captions. A Yes answer passes
    ''' the path to OpenExported.
    ''' </summary>
    Private Sub SimpleButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton5.Click
        If GridView1.DataRowCount = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>No date to export</size>", "Information")
            Exit Sub
        End If
        GridView1.ExportToCsv(".\Performance Register.csv")
        Dim sr1 As New StreamReader(".\Performance Register.csv")
        Dim cont As String = sr1.ReadToEnd
        sr1.Close()
        Dim sw1 As New StreamWriter(".\Performance Register.csv")
        Dim str As String = "Run date time : " & Now.ToString("dd-MM-yyyy HH:mm") & vbNewLine
        Dim str1 As String = "Performance register for " + Me.DateEdit1.DateTime.ToString("dd-MM-yyyy") + " to " + Me.DateEdit2.DateTime.ToString("dd-MM-yyyy") + vbNewLine
        sw1.WriteLine(str)
        sw1.WriteLine(str1 + vbNewLine)
        sw1.WriteLine(cont)
        sw1.Close()
        If XtraMessageBox.Show(ulf, "<size=10>File is stroted in installed location as Performance Register.csv" + vbNewLine + "Do you want to open the file?</size>", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            OpenExported(".\Performance Register.csv")
        End If
    End Sub
End Class
