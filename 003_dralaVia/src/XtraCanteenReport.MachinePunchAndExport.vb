' Builds a per-day punch summary table from raw machine punches and exports and styles a canteen
' report grid. MachinePunch loops over every employee and then every day in the range, reads that
' day's punches from MachineRawPunch in time order, and inserts one summary row per employee-day
' into the table named by g_MachineRawPunch. It uses OleDb or SqlClient depending on servername.
' The export button writes GridControl1 to a timestamped xlsx, and options_CustomizeSheetHeader
' adds three header rows through the methods dictionary. MyGridViewHandler draws registered cells
' of a GridView as one cell spanning several columns.
Imports System.Data.SqlClient
Imports DevExpress.Export
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Printing.ExportHelpers
Imports dralaVia.HorizontalMerging

Partial Public Class XtraCanteenReport
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Both dates are inclusive, but the loop compares full date-times with the time part of
    ''' mFirstDate kept. For example, a start at 10:00 and an end at 00:00 leave out the last day.
    ''' The method issues one select per employee per day, and one insert for each day that has
    ''' punches.
    ''' </summary>
    Public Sub MachinePunch(ByVal mFirstDate As Date, ByVal mSecondDate As Date)
        Dim Adap, adapA As SqlDataAdapter
        Dim adap1, adapA1 As OleDb.OleDbDataAdapter
        Dim AdapR As SqlDataAdapter
        Dim adapR1 As OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim dsR As New DataSet
        Dim dsIn As New DataSet
        Dim i As Integer
        Dim mdate, mdateday, nextdate As Date
        Dim strsql As String
        Dim mpaycode, mcardnumber, mName, mcompany, mdepartment, mCat As String
        Dim mdateoffice As String
        Dim mtime As String
        Dim mstatus As String


        strsql = "Select * From " & g_MachineRawPunch
        dsR = New DataSet
        If servername = "Access" Then
            adapR1 = New OleDb.OleDbDataAdapter(strsql, con1)
            adapR1.Fill(dsR)
        Else
            AdapR = New SqlDataAdapter(strsql, con)
            AdapR.Fill(dsR)
        End If

        ' This employee list drives the outer loop, so rows are inserted grouped by PayCode, and
        ' by date within each employee.
        strsql = "Select PayCode, PresentCardNo, EmpName, CompanyCode, DepartmentCode, Cat From tblEmployee Order By PayCode"
        If servername = "Access" Then
            adap1 = New OleDb.OleDbDataAdapter(strsql, con1)
            adap1.Fill(ds)
        Else
            Adap = New SqlDataAdapter(strsql, con)
            Adap.Fill(ds)
        End If

        For i = 0 To ds.Tables(0).Rows.Count - 1
            ' The date is reset for each employee so every employee is checked over the whole
            ' range.
            mdate = mFirstDate
            nextdate = mSecondDate
            While mdate <= nextdate
                ' dsIn is reused across days, so clearing it keeps Rows.Count limited to the
                ' current day's punches.
                dsIn.Clear()
                If servername = "Access" Then
                    ' Access takes a #-delimited date literal, while SQL Server takes a quoted
                    ' yyyyMMdd string. BETWEEN 00:00:00 and 23:59:59 takes in the whole day. OleDb
                    ' binds the ? placeholder by position, so the parameter name is not used.
                    strsql = "Select * from MachineRawPunch " & _
                            "Where  OfficePunch between #" & mdate.ToString("yyyy-MM-dd 00:00:00", System.Globalization.CultureInfo.InvariantCulture) & "# and #" & mdate.ToString("yyyy-MM-dd 23:59:59", System.Globalization.CultureInfo.InvariantCulture) & "# And paycode = ? " & _
                            "Order By  OfficePunch"
                    adap1 = New OleDb.OleDbDataAdapter(strsql, con1)
                    adap1.SelectCommand.Parameters.AddWithValue("@paycode", ds.Tables(0).Rows(i).Item("paycode").ToString.Trim)
                    adap1.Fill(dsIn)
                Else
                    strsql = "Select * from MachineRawPunch " & _
                            "Where  OfficePunch between '" & mdate.ToString("yyyyMMdd 00:00:00", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & mdate.ToString("yyyyMMdd 23:59:59", System.Globalization.CultureInfo.InvariantCulture) & "' And paycode = @paycode " & _
                            "Order By  OfficePunch"
                    Adap = New SqlDataAdapter(strsql, con)
                    Adap.SelectCommand.Parameters.AddWithValue("@paycode", ds.Tables(0).Rows(i).Item("paycode").ToString.Trim)
                    Adap.Fill(dsIn)
                End If

                ' These are declared inside the day loop, so a day with fewer than four punches
                ' leaves the later slots empty rather than carrying over the previous day's
                ' values.
                Dim mPresentPunch2 As String = ""
                Dim mPresentPunch2M As String = ""
                Dim mPresentPunch3 As String = ""
                Dim mPresentPunch3M As String = ""
                Dim mPresentPunch4 As String = ""
                Dim mPresentPunch4M As String = ""
                ' Punches are read in time order: the first fills PUNCH1 and punch1m, the next
                ' three fill PUNCH2 to PUNCH4. With no rows, no insert is made for the day.
                For k = 0 To dsIn.Tables(0).Rows.Count - 1
                    ' The employee fields are set only inside this loop. The insert below runs
                    ' only when at least one punch exists, so they are always set when it runs.
                    mpaycode = ds.Tables(0).Rows(i).Item("paycode").ToString.Trim
                    mcardnumber = ds.Tables(0).Rows(i).Item("presentcardno").ToString.Trim
                    mName = ds.Tables(0).Rows(i).Item("EmpName").ToString.Trim
                    mcompany = ds.Tables(0).Rows(i).Item("companycode").ToString.Trim
                    mdepartment = ds.Tables(0).Rows(i).Item("DepartmentCode").ToString.Trim
                    mCat = ds.Tables(0).Rows(i).Item("Cat").ToString.Trim
                    ' DATEOFFICE is taken from the punch itself. Every punch in dsIn falls on
                    ' mdate, so each punch gives the same value.
                    mdateoffice = CDate(dsIn.Tables(0).Rows(k).Item("officepunch").ToString.Trim).ToString("yyyy-MM-dd")
                    Dim mPunchTime As String = CDate(dsIn.Tables(0).Rows(k).Item("officepunch").ToString.Trim).ToString("HH:mm")
                    ' The status pairs a manual flag with the in/out value. For example, IsManual
                    ' "Y" with inout "I" gives "M-I", and a non-manual punch with an empty inout
                    ' gives " - ".
                    Dim mPunchStatus As String = IIf(dsIn.Tables(0).Rows(k).Item("IsManual").ToString.Trim = "Y", "M", " ") & "-" & IIf(dsIn.Tables(0).Rows(k).Item("inout").ToString.Trim <> "", dsIn.Tables(0).Rows(k).Item("inout").ToString.Trim, " ")
                    ' Only the first four punches are kept. With six punches, the fifth and sixth
                    ' match no case and are dropped.
                    Select Case k
                        Case 0
                            mtime = mPunchTime
                            mstatus = mPunchStatus
                        Case 1
                            mPresentPunch2 = mPunchTime
                            mPresentPunch2M = mPunchStatus
                        Case 2
                            mPresentPunch3 = mPunchTime
                            mPresentPunch3M = mPunchStatus
                        Case 3
                            mPresentPunch4 = mPunchTime
                            mPresentPunch4M = mPunchStatus
                    End Select
                Next
                If dsIn.Tables(0).Rows.Count > 0 Then
                ' The fifteen placeholders @p0 to @p14 must follow the column list order, because
                ' OleDb binds them by position.
                strsql = "insert into " & g_MachineRawPunch & " (paycode,CardNo,EmpName,companycode,DepartmentCode,Cat,DATEOFFICE,PUNCH1,punch1m,PUNCH2,punch2m,PUNCH3,punch3m,PUNCH4,punch4m)" & _
                         "values(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14)"
                ' The array order must match both the column list and the placeholder numbers.
                Dim mValues() As String = {mpaycode, mcardnumber, mName, mcompany, mdepartment, mCat, mdateoffice, mtime, mstatus, mPresentPunch2, mPresentPunch2M, mPresentPunch3, mPresentPunch3M, mPresentPunch4, mPresentPunch4M}
                If servername = "Access" Then
                    ' The connection is opened for each insert and closed in Finally, so a failing
                    ' insert still closes it. The exception then ends the whole run.
                    con1.Open()
                    Try
                    cmd1 = New OleDb.OleDbCommand(strsql, con1)
                    For p = 0 To mValues.Length - 1
                        ' Any Nothing entry is sent as an empty string.
                        cmd1.Parameters.AddWithValue("@p" & p, If(mValues(p), ""))
                    Next
                    cmd1.ExecuteNonQuery()
                    Finally
                    con1.Close()
                    End Try
                Else
                    con.Open()
                    Try
                    cmd = New SqlCommand(strsql, con)
                    For p = 0 To mValues.Length - 1
                        cmd.Parameters.AddWithValue("@p" & p, If(mValues(p), ""))
                    Next
                    cmd.ExecuteNonQuery()
                    Finally
                    con.Close()
                    End Try

                End If

                End If

                mdate = mdate.AddDays(1)
            End While
        Next

        Exit Sub
    End Sub
    ''' <summary>
    ''' Checking the Excel option opens XtraShortOrder modally. Unchecking it does nothing.
    ''' </summary>
    Private Sub CheckExcel_CheckedChanged(sender As Object, e As EventArgs) Handles CheckExcel.CheckedChanged
        If CheckExcel.Checked Then
            XtraShortOrder.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' When the Excel option is hidden, text output is forced on so one output choice stays
    ''' selected.
    ''' </summary>
    Private Sub CheckExcel_VisibleChanged(sender As Object, e As EventArgs) Handles CheckExcel.VisibleChanged
        If Not CheckExcel.Visible Then
            CheckText.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Sets the end date one day short of a month after the start. 1 Jan gives 31 Jan and 15 Jan
    ''' gives 14 Feb. AddMonths clamps 31 Jan to the end of February before the day is subtracted.
    ''' </summary>
    Private Sub DateEdit1_Leave(sender As Object, e As EventArgs) Handles DateEdit1.Leave
        DateEdit2.DateTime = DateEdit1.DateTime.AddMonths(1).AddDays(-1)
    End Sub

    ''' <summary>
    ''' The end date is reset only when it falls before the start. Otherwise the user's end date is
    ''' kept.
    ''' </summary>
    Private Sub DateEdit2_Leave(sender As Object, e As EventArgs) Handles DateEdit2.Leave
        If DateEdit2.DateTime < DateEdit1.DateTime Then
            DateEdit2.DateTime = DateEdit1.DateTime.AddMonths(1).AddDays(-1)
        End If
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        DevExpress.Export.ExportSettings.DefaultExportType = DevExpress.Export.ExportType.DataAware
        ' The file name is stamped to the second, so two exports within the same second get the
        ' same name.
        mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\dralaVia_" & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
        DevExpress.Export.ExportSettings.DefaultExportType = DevExpress.Export.ExportType.DataAware
        Dim options As New XlsxExportOptionsEx
        options.SheetName = "Sheet1"
        ' The handler adds three rows above the grid data in the sheet.
        AddHandler options.CustomizeSheetHeader, AddressOf options_CustomizeSheetHeader
        GridControl1.ExportToXlsx(mstrFile_Name, options)
        OpenExported(mstrFile_Name)
    End Sub

    ''' <summary>
    ''' Colors the whole row when the display text of the "Date" column is "Present". Negative
    ''' handles are skipped, since they are not data rows. The alpha of 150 makes the coral partly
    ''' transparent, with a gradient toward green.
    ''' </summary>
    Private Sub GridView1_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridView1.RowStyle

        Dim myview As GridView = CType(sender, GridView)
        Dim whtchvalue As String
        If e.RowHandle >= 0 Then
            whtchvalue = myview.GetRowCellDisplayText(e.RowHandle, myview.Columns("Date"))

            If whtchvalue = "Present" Then
                e.Appearance.BackColor = Color.FromArgb(150, Color.LightCoral)
                e.Appearance.BackColor2 = Color.Green
                e.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub
    ''' <summary>
    ''' This is the export-side version of the row styling. It reads GridView1 directly rather than
    ''' a sender, and it sets Handled so the cell uses this green and white formatting.
    ''' </summary>
    Private Sub op_CustomizeCell(ea As CustomizeCellEventArgs)
        Dim myview As GridView = GridView1
        Dim whtchvalue As String

        whtchvalue = myview.GetRowCellDisplayText(ea.RowHandle, myview.Columns("Date"))
        If whtchvalue = "Present" Then
            ea.Formatting.BackColor = Color.Green
            ea.Formatting.Font.Color = Color.White
            ea.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Work-code mode disables PanelControl2 and forces Excel output, which opens the dialog
    ''' through CheckExcel_CheckedChanged if Excel was unchecked. It also hides the text option.
    ''' Unchecking restores both options and the panel.
    ''' </summary>
    Private Sub CheckEditWorkCode_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditWorkCode.CheckedChanged
        If CheckEditWorkCode.Checked Then
            PanelControl2.Enabled = False
            CheckExcel.Checked = True
            CheckText.Visible = False
        Else
            PanelControl2.Enabled = True
            CheckExcel.Visible = True
            CheckText.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Row indexes 0 to 2 are looked up in methods. An index with no entry, here 0, becomes a blank
    ''' row, so the title lines land on the second and third rows. Both formats are bold size 12.
    ''' </summary>
    Private Sub options_CustomizeSheetHeader(ByVal e As DevExpress.Export.ContextEventArgs)
        Dim formatTitle As XlFormattingObject = CreateXlFormattingObject(True, 12)
        Dim formatHeader As XlFormattingObject = CreateXlFormattingObject(True, 12)
        For i As Integer = 0 To 2
            Dim button As AddCells = Nothing
            If methods.TryGetValue(i, button) Then
                button.Invoke(e, formatTitle, formatHeader)
            Else
                e.ExportContext.AddRow()
            End If
        Next i
        MergeCells(e)
    End Sub

    ''' <summary>
    ''' The keys are the header row indexes that options_CustomizeSheetHeader asks for.
    ''' </summary>
    Private Shared Function CreateMethodSet() As Dictionary(Of Integer, AddCells)
        Dim dictionary As Dictionary(Of Integer, AddCells) = New Dictionary(Of Integer, AddCells)()
        dictionary.Add(1, New AddCells(AddressOf ReportTitleRow))
        dictionary.Add(2, New AddCells(AddressOf ReportTitleFromDateRow))
        Return dictionary
    End Function

    ''' <summary>
    ''' The first four cells are left empty, so the text sits in the fifth column.
    ''' </summary>
    Private Shared Sub ReportTitleFromDateRow(ByVal e As DevExpress.Export.ContextEventArgs, ByVal formatFirstCell As DevExpress.Export.XlFormattingObject, ByVal formatSecondCell As DevExpress.Export.XlFormattingObject)
        Dim cell5 As CellObject = CreateCell("Monthly Performance from ", formatSecondCell)
        e.ExportContext.AddRow(New CellObject() {Nothing, Nothing, Nothing, Nothing, cell5})
    End Sub
    ''' <summary>
    ''' The company name from CommonReport.g_CompanyNames is appended directly after the label, with
    ''' no space.
    ''' </summary>
    Private Shared Sub ReportTitleRow(ByVal e As DevExpress.Export.ContextEventArgs, ByVal formatFirstCell As DevExpress.Export.XlFormattingObject, ByVal formatSecondCell As DevExpress.Export.XlFormattingObject)
        Dim cell5 As CellObject = CreateCell("Company Name:" & CommonReport.g_CompanyNames, formatFirstCell)
        e.ExportContext.AddRow(New CellObject() {Nothing, Nothing, Nothing, Nothing, cell5})
    End Sub
    Private Shared Function CreateCell(ByVal value As Object, ByVal formatCell As XlFormattingObject) As CellObject
        Return New CellObject() With { _
            .Value = value, _
            .Formatting = formatCell _
        }
    End Function
    Private Shared Sub MergeCells(ByVal e As DevExpress.Export.ContextEventArgs)


    End Sub
    ''' <summary>
    ''' Merges the rectangle from the left/top cell to the right/bottom cell of the sheet being
    ''' exported.
    ''' </summary>
    Private Shared Sub MergeCells(ByVal e As DevExpress.Export.ContextEventArgs, ByVal left As Integer, ByVal top As Integer, ByVal right As Integer, ByVal bottom As Integer)
        e.ExportContext.MergeCells(New DevExpress.Export.Xl.XlCellRange(New DevExpress.Export.Xl.XlCellPosition(left, top), New DevExpress.Export.Xl.XlCellPosition(right, bottom)))
    End Sub
    ''' <summary>
    ''' Values are centered both horizontally and vertically, with a relative indent of 10.
    ''' </summary>
    Private Shared Function CreateXlFormattingObject(ByVal bold As Boolean, ByVal size As Double) As XlFormattingObject
        Dim formatCell As XlFormattingObject = New XlFormattingObject()
        formatCell.Font = New XlCellFont() With {
        .Bold = bold,
        .Size = size
        }
        formatCell.Alignment = New DevExpress.Export.Xl.XlCellAlignment() With {
        .RelativeIndent = 10,
        .HorizontalAlignment = DevExpress.Export.Xl.XlHorizontalAlignment.Center,
        .VerticalAlignment = DevExpress.Export.Xl.XlVerticalAlignment.Center
        }
        Return formatCell
    End Function
    ''' <summary>
    ''' Shared signature for the header row builders stored in the dictionary.
    ''' </summary>
    Private Delegate Sub AddCells(ByVal e As DevExpress.Export.ContextEventArgs, ByVal formatFirstCell As XlFormattingObject, ByVal formatSecondCell As XlFormattingObject)
End Class



Namespace HorizontalMerging
    ''' <summary>
    ''' Callers register merges through MergeCells, and the constructor hooks CustomDrawCell so each
    ''' member cell is painted as the full merged span.
    ''' </summary>
    Public Class MyGridViewHandler

        Protected view_ As GridView
        Public ReadOnly Property View() As GridView
            Get
                Return view_
            End Get
        End Property
        ''' <summary>
        ''' Kept in registration order. At draw time the first entry that matches the row and column
        ''' wins.
        ''' </summary>
        Protected mergedCells As New List(Of MyMergedCellInfo)()
        ''' <summary>
        ''' iRowHandle is compared with the data source row index, so a registration follows its row
        ''' through sorting. The order of gridColumns decides which columns count as left or right
        ''' of each other when drawing.
        ''' </summary>
        Public Sub MergeCells(ByVal sValue As String, ByVal iRowHandle As Integer, ByVal gridColumns As GridColumn())

            Dim mergedCell As New MyMergedCellInfo(sValue, iRowHandle)

            For Each column As GridColumn In gridColumns
                mergedCell.Columns.Add(column)
            Next
            mergedCells.Add(mergedCell)
        End Sub

        Public Sub New(ByVal someView As GridView)
            view_ = someView
            AddHandler view_.CustomDrawCell, AddressOf view_CustomDrawCell
        End Sub
        ''' <summary>
        ''' The rectangle is widened across every other member column. For example, with columns A,
        ''' B and C of widths 50, 60 and 70 and B drawn at X=100, A moves X to 50 and C brings the
        ''' width to 180. Each member cell therefore paints the same 50 to 230 span with the shared
        ''' text.
        ''' </summary>
        Private Sub view_CustomDrawCell(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs)
            Dim rect As Rectangle = e.Bounds
            Dim mergedCurlCell As MyMergedCellInfo = Nothing

            For Each mergedCell As MyMergedCellInfo In mergedCells

                If mergedCell.RowHandle = View.GetDataSourceRowIndex(e.RowHandle) AndAlso mergedCell.Columns.Contains(e.Column) Then
                    mergedCurlCell = mergedCell
                    Exit For
                End If
            Next mergedCell

            If mergedCurlCell IsNot Nothing Then

                Dim left As Integer = 0
                Dim clipRect As RectangleF = e.Cache.ClipInfo.MaximumBounds

                If mergedCurlCell IsNot Nothing Then

                    For Each column As GridColumn In mergedCurlCell.Columns
                        If column Is e.Column Then
                            Continue For
                        End If

                        If mergedCurlCell.Columns.IndexOf(column) > mergedCurlCell.Columns.IndexOf(e.Column) Then
                            ' column after the current one
                            rect.Width += column.VisibleWidth
                        Else

                            ' column before the current one
                            rect.X -= column.VisibleWidth
                            rect.Width += column.VisibleWidth
                        End If
                    Next
                    e.DisplayText = mergedCurlCell.DisplayText

                    ' The clip's left edge is pulled to 4 pixels left of the cell when the clip
                    ' starts further left. The clip is replaced only while the view is scrolled
                    ' horizontally.
                    left = If(CInt(Fix(clipRect.X)) < e.Bounds.X, e.Bounds.X - 4, CInt(Fix(clipRect.X)))
                    If View.LeftCoord > 0 Then ''when grid column is out of range
                        e.Cache.ClipInfo.SetClip(New Rectangle(left, CInt(Fix(clipRect.Y)), rect.Width, CInt(clipRect.Height)))
                    End If
                    ' The row's indent lines are what draw the borders under the cells.
                    Dim rowInfo As GridRowInfo = DirectCast(TryCast(e.Cell, GridCellInfo).RowInfo, GridRowInfo)

                    ''BEGIN - CODE FOR HIDDING THE UNWANTED BORDER BELOW THE ROW VALUES
                    Dim indentInfoCollection As DevExpress.XtraGrid.Views.Base.ViewInfo.IndentInfoCollection = rowInfo.Lines
                    Dim removeIndentInfoCollection As New List(Of DevExpress.XtraGrid.Views.Base.ViewInfo.IndentInfo)()
                    ' A line that overlaps the merged rectangle, after the horizontal scroll is
                    ' allowed for, is offset by minus its own position. This moves it to the
                    ' origin, so it is not drawn through the merged area.
                    For Each info As DevExpress.XtraGrid.Views.Base.ViewInfo.IndentInfo In indentInfoCollection
                        ''If rectangle overlap then remove the due border for merged cell
                        If (rect.X <= info.Bounds.X - View.LeftCoord AndAlso rect.Width + rect.X >= info.Bounds.X - View.LeftCoord) AndAlso (info.Bounds.Y <= rect.Y AndAlso info.Bounds.Y + info.Bounds.Height >= rect.Y) Then
                            info.OffsetContent(-CInt(Fix(info.Bounds.X)), -CInt(Fix(info.Bounds.Y)))
                        End If
                    Next

                    ''END - CODE FOR HIDDING THE UNWANTED BORDER BELOW THE MERGED CELL VALUES

                End If

                ' Background and text are painted over the whole span. Handled stops the grid's
                ' default drawing of the single cell.
                e.Appearance.DrawBackground(e.Cache, rect)
                e.Appearance.DrawString(e.Cache, e.DisplayText, rect)
                e.Handled = True

                ' The saved clip bounds are restored so cells drawn later are not clipped by this
                ' merge.
                e.Cache.ClipInfo.SetClip(New Rectangle(CInt(Fix(clipRect.X)), CInt(Fix(clipRect.Y)), CInt(clipRect.Width), CInt(clipRect.Height)))
            End If
        End Sub

    End Class

End Namespace
