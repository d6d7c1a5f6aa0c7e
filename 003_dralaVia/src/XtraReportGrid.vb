' Displays the table in Common.tbl in a DevExpress grid and exports it to Excel, PDF or CSV files
' under the application's Reports folder. On load it sizes columns and rows by matching phrases in
' the title text Common.frodatetodatetoReportGrid and by flags held on other report forms. For
' performance registers it hands chosen rows and columns to a HorizontalMerging handler. When
' Common.ReportMail is set, loading exports straight to a file named by Common.reportName and then
' closes the form; otherwise the buttons export on demand. Printed exports get a three-line title
' block from link_CreateReportHeaderArea, and data-aware xlsx exports get four leading sheet rows
' from options_CustomizeSheetHeader, both reading title and run time saved during load.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Export
Imports DevExpress.Printing.ExportHelpers
Imports System.Drawing
Imports System.Linq
Imports DevExpress.Export.Xl
Imports DevExpress.XtraPrinting.XlsxExport
Imports DevExpress.XtraPrinting

Public Class XtraReportGrid

    ''' <summary>
    ''' Path of the most recent export; each export overwrites it before writing the file.
    ''' </summary>
    Dim mstrFile_Name As String
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    Dim g_WhereClause As String
    Dim mintPageNo As Integer
    Dim mintLine As Integer
    ''' <summary>
    ''' Shared so the Shared header-row builders can read it; every load resets it, so the most
    ''' recently loaded form's title is the one they use.
    ''' </summary>
    Public Shared fromdatetodatetext As String
    ''' <summary>
    ''' Bound to GridView1 in the constructor; the Performance Register blocks in Load pass it row
    ''' values, row indexes and column sets.
    ''' </summary>
    Dim ViewHandler As HorizontalMerging.MyGridViewHandler

    Public Sub New()
        InitializeComponent()
        Common.SetGridFont(GridView1, New Font("Tahoma", 10))
        ViewHandler = New HorizontalMerging.MyGridViewHandler(Me.GridView1)
    End Sub
    ''' <summary>
    ''' Maps sheet-row index to a header-row builder for options_CustomizeSheetHeader; only keys 1
    ''' to 3 exist, so row 0 of the sheet gets no builder.
    ''' </summary>
    Dim methods As Dictionary(Of Integer, AddCells) = CreateMethodSet()
    Private Sub XtraReportGrid_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ComboPageSize.SelectedIndex = 0
        ComboOrientation.SelectedIndex = 0

        ' Copied here so header builders that run later, during export, see the title of this
        ' load.
        fromdatetodatetext = Common.frodatetodatetoReportGrid
        ' Captured once per load, so every export from this form shows the time the form opened,
        ' not the moment of export.
        Common.runningDateTime = Now.ToString("dd/MM/yyyy HH:mm")
        ' Clearing before binding lets the view rebuild its columns from the table; the width
        ' loops below index GridView1.Columns by table-column position and rely on that one-to-one
        ' match.
        GridView1.Columns.Clear()
        GridControl1.DataSource = Common.tbl

        For i As Integer = 0 To Common.tbl.Columns.Count - 1
            GridView1.Columns(i).Width = 100
        Next

        ' Runs after the 100-wide pass, so with RENDALOR every column ends up 70 wide.
        If XtraReportsMonthly.RENDALOR = True Then
            For i As Integer = 0 To Common.tbl.Columns.Count - 1
                GridView1.Columns(i).Width = 70
            Next
        End If

        ' Column 0 keeps its earlier width; only columns from index 1 onward become 200 wide.
        If Common.frodatetodatetoReportGrid.Contains("APPLICATION LOG REPORT FROM") Then
            For i As Integer = 1 To Common.tbl.Columns.Count - 1
                GridView1.Columns(i).Width = 200
            Next
        End If

        ' Columns 6 and 7 are addressed directly, so this report needs at least eight columns.
        If Common.frodatetodatetoReportGrid.Contains("DAILY VISITOR TEMPERATURE REPORT FROM DATE") Then
            GridView1.RowHeight = 120
            GridView1.Columns(6).Width = 120
            GridView1.Columns(7).Width = 120
        Else : GridView1.RowHeight = 20
        End If
        ' Runs after the previous block and sets RowHeight again; its phrase is contained in the
        ' previous one, so visitor temperature reports still end at 120.
        If Common.frodatetodatetoReportGrid.Contains("DAILY TEMPERATURE REPORT") Or Common.frodatetodatetoReportGrid.Contains("DAILY VISITOR TEMPERATURE REPORT") Then
            GridView1.RowHeight = 120
        Else : GridView1.RowHeight = 20
        End If
        ' The exact spacing matters: "from" is followed by two spaces here and three in the next
        ' block. This text also matches the three-space title, so the RENDALOR flag is what keeps
        ' the two blocks apart.
        If Common.frodatetodatetoReportGrid.Contains(" Performance Register  from  ") And XtraReportsMonthly.RENDALOR = False Then
            Dim mgridcol As New List(Of GridColumn)
            Dim columns As GridColumn()
            ' Merge set: all columns when there are ten or fewer, otherwise only the first ten;
            ' with 14 columns, columns 0 to 9 are passed.
            If GridView1.Columns.Count < 11 Then

                For ij As Integer = 0 To GridView1.Columns.Count - 1
                    mgridcol.Add(GridView1.Columns(ij))
                Next
                columns = mgridcol.ToArray()

            Else
                columns = New GridColumn() _
                    {GridView1.Columns(0), GridView1.Columns(1), GridView1.Columns(2), GridView1.Columns(3), GridView1.Columns(4), GridView1.Columns(5), GridView1.Columns(6), GridView1.Columns(7), GridView1.Columns(8), GridView1.Columns(9)}

            End If

            ' j holds the last merged row. The first merge is at row 1, then each time i reaches j
            ' + 11, giving rows 1, 12, 23, 34 and so on; row 0 is never passed. The value comes
            ' from the field named by a single space.
            Dim j As Integer
            j = 0
            For i As Integer = 0 To Common.tbl.Rows.Count - 1
                If i = 1 Then
                    j = 1
                    ViewHandler.MergeCells(GridView1.GetRowCellValue(i, " ").ToString(), GridView1.GetDataSourceRowIndex(1), columns)
                ElseIf i = j + 11 Then
                    j = i
                    ViewHandler.MergeCells(GridView1.GetRowCellValue(j, " ").ToString(), GridView1.GetDataSourceRowIndex(j), columns)
                End If

            Next

        End If

        If Common.frodatetodatetoReportGrid.Contains(" Performance Register  from   ") And XtraReportsMonthly.RENDALOR = True Then
            Dim mgridcol As New List(Of GridColumn)
            Dim columns As GridColumn()
            If GridView1.Columns.Count < 11 Then

                For ij As Integer = 0 To GridView1.Columns.Count - 1
                    mgridcol.Add(GridView1.Columns(ij))
                Next
                columns = mgridcol.ToArray()

            Else
                columns = New GridColumn() _
           {GridView1.Columns(0), GridView1.Columns(1), GridView1.Columns(2), GridView1.Columns(3), GridView1.Columns(4), GridView1.Columns(5), GridView1.Columns(6), GridView1.Columns(7), GridView1.Columns(8), GridView1.Columns(9)}

            End If

            ' Same walk as the block above but with a stride of six: rows 1, 7, 13, 19 and so on.
            Dim j As Integer
            j = 0
            For i As Integer = 0 To Common.tbl.Rows.Count - 1
                If i = 1 Then
                    j = 1
                    ViewHandler.MergeCells(GridView1.GetRowCellValue(i, " ").ToString(), GridView1.GetDataSourceRowIndex(1), columns)
                ElseIf i = j + 6 Then
                    j = i
                    ViewHandler.MergeCells(GridView1.GetRowCellValue(j, " ").ToString(), GridView1.GetDataSourceRowIndex(j), columns)
                End If

            Next

        End If
        ' Runs after every earlier width setting, so column 6 ends at 250 whatever the report
        ' type; at least seven columns are needed.
        If XtraReportsDaily.InOutPdf = True Then
            GridView1.Columns(6).Width = 250
        End If
        ' Mail mode: the export runs inside Load and the form closes before the user can act on
        ' it.
        If Common.ReportMail = True Then
            If XtraReportsDaily.InOutPdf = True Then

                ' Paper A5Extra in portrait is fixed here; the page-size and orientation combos
                ' are not read in this path.
                Dim paperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.A5Extra
                Dim landscape As Boolean = False
                Dim link As PrintableComponentLink = New PrintableComponentLink
                With link
                    .PrintingSystemBase = New PrintingSystem
                    .Component = Me.GridControl1
                    .Landscape = landscape
                    .PaperKind = paperKind
                    .Margins = New System.Drawing.Printing.Margins(10, 10, 10, 10)
                End With

                ' DefaultExportType is a global DevExpress setting, so the value set here stays in
                ' force for later exports anywhere until changed.
                DevExpress.Export.ExportSettings.DefaultExportType = DevExpress.Export.ExportType.DataAware

                AddHandler link.CreateReportHeaderArea, AddressOf link_CreateReportHeaderArea

                ' The file is Reports\ plus Common.reportName; no extension is added here, so any
                ' extension comes from reportName.
                mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\" & Common.reportName
                link.ExportToXlsx(mstrFile_Name)
                Me.Close()

            Else
                ' Hidden first so the form does not appear while the export runs.
                Me.Hide()
                DevExpress.Export.ExportSettings.DefaultExportType = DevExpress.Export.ExportType.DataAware

                mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\" & Common.reportName
                DevExpress.Export.ExportSettings.DefaultExportType = DevExpress.Export.ExportType.DataAware
                ' Data-aware export into a sheet named Sheet1, with four header rows prepended by
                ' options_CustomizeSheetHeader.
                Dim options As New XlsxExportOptionsEx

                options.SheetName = "Sheet1"
                AddHandler options.CustomizeSheetHeader, AddressOf options_CustomizeSheetHeader

                GridControl1.ExportToXlsx(mstrFile_Name, options)
                Me.Close()
            End If 'onclick mail exporting
        End If

        ' With FENRIVO only the simple Excel export stays available.
        If Common.FENRIVO = True Then
            LabelControl1.Visible = False
            ComboPageSize.Visible = False
            LabelControl2.Visible = False
            ComboOrientation.Visible = False
            SimpleButton1.Visible = False
        Else
            LabelControl1.Visible = True
            ComboPageSize.Visible = True
            LabelControl2.Visible = True
            ComboOrientation.Visible = True
            SimpleButton1.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Builds a print link for the component from the page-size and orientation combos, writes a
    ''' file of the type chosen in ComboType and opens it through OpenExported. Page-size text
    ''' outside the listed names falls back to A4.
    ''' </summary>
    Private Sub PreviewPrintableComponent(ByVal component As IPrintable, ByVal lookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel)
        Dim pagekind As System.Drawing.Printing.PaperKind
        If (ComboPageSize.SelectedItem.ToString = "A4") Then
            pagekind = System.Drawing.Printing.PaperKind.A4
        ElseIf (ComboPageSize.SelectedItem.ToString = "A2") Then
            pagekind = System.Drawing.Printing.PaperKind.A2
        ElseIf (ComboPageSize.SelectedItem.ToString = "A3") Then
            pagekind = System.Drawing.Printing.PaperKind.A3
        ElseIf (ComboPageSize.SelectedItem.ToString = "Legal") Then
            pagekind = System.Drawing.Printing.PaperKind.Legal
        ElseIf (ComboPageSize.SelectedItem.ToString = "Letter") Then
            pagekind = System.Drawing.Printing.PaperKind.Letter
        ElseIf (ComboPageSize.SelectedItem.ToString = "Note") Then
            pagekind = System.Drawing.Printing.PaperKind.Note
        Else
            pagekind = System.Drawing.Printing.PaperKind.A4
        End If

        Dim paperKind As System.Drawing.Printing.PaperKind = pagekind
        Dim landscape As Boolean
        ' Any orientation text other than "Landscape" gives portrait.
        If (ComboOrientation.SelectedItem.ToString = "Landscape") Then
            landscape = True
        Else : landscape = False
        End If

        Dim link As PrintableComponentLink = New PrintableComponentLink
        With link
            .PrintingSystemBase = New PrintingSystem
            .Component = component
            .Landscape = landscape
            .PaperKind = paperKind
            .Margins = New System.Drawing.Printing.Margins(10, 10, 10, 10)
        End With

        ' Two spaces after "from" match both Performance Register titles (two and three spaces),
        ' so both are exported WYSIWYG; every other report is exported data-aware.
        If Common.frodatetodatetoReportGrid.Contains(" Performance Register  from  ") Then
            DevExpress.Export.ExportSettings.DefaultExportType = DevExpress.Export.ExportType.WYSIWYG
        Else
            DevExpress.Export.ExportSettings.DefaultExportType = DevExpress.Export.ExportType.DataAware
        End If

        ' The title block is drawn on each export made through this link, whatever the file type.
        AddHandler link.CreateReportHeaderArea, AddressOf link_CreateReportHeaderArea

        ' Names are dralaVia_ plus a 14-digit timestamp to the second, so two exports within one
        ' second share a name. If ComboType holds none of the four values, nothing is written or
        ' opened.
        If (ComboType.EditValue = "Xlsx") Then
            mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\dralaVia_" + Now.ToString("yyyyMMddHHmmss") + ".xlsx"
            link.ExportToXlsx(mstrFile_Name)
            OpenExported(mstrFile_Name)
        ElseIf ComboType.EditValue = "Xls" Then
            mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\dralaVia_" + Now.ToString("yyyyMMddHHmmss") + ".xls"
            link.ExportToXls(mstrFile_Name)
            OpenExported(mstrFile_Name)
        ElseIf ComboType.EditValue = "Pdf" Then
            mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\dralaVia_" + Now.ToString("yyyyMMddHHmmss") + ".pdf"
            link.ExportToPdf(mstrFile_Name)
            OpenExported(mstrFile_Name)
        ElseIf ComboType.EditValue = "Csv" Then
            mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\dralaVia_" + Now.ToString("yyyyMMddHHmmss") + ".csv"
            link.ExportToCsv(mstrFile_Name)
            OpenExported(mstrFile_Name)
        End If

    End Sub
    Private Sub link_CreateReportHeaderArea(sender As Object, e As CreateAreaEventArgs)
        Dim g = e.Graph
        ' Three centered lines: company name, the run time captured at load, and the title text
        ' saved at load.
        Dim HeaderText As String = "Company Name:" & CommonReport.g_CompanyNames & vbNewLine & "Run Date & Time : " & Common.runningDateTime & vbNewLine & fromdatetodatetext

        g.StringFormat = New BrickStringFormat(StringAlignment.Center)
        g.Font = New Font("Calibri", 12, FontStyle.Bold)
        ' The box spans the full printable width and is 70 units high, with the text centered
        ' inside it.
        Dim r As RectangleF = New RectangleF(0, 0, g.ClientPageSize.Width, 70)
        g.DrawString(HeaderText, Color.Black, r, BorderSide.None)
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        PreviewPrintableComponent(Me.GridControl1, Me.GridControl1.LookAndFeel)
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        DevExpress.Export.ExportSettings.DefaultExportType = DevExpress.Export.ExportType.WYSIWYG
        mstrFile_Name = My.Application.Info.DirectoryPath & "\Reports\dralaVia_" + Now.ToString("yyyyMMddHHmmss") + ".xlsx"

        ' With FENRIVO the export is a plain WYSIWYG xlsx without header rows, then the flag is
        ' cleared, so later clicks take the data-aware path with header rows while the controls
        ' hidden at load stay hidden.
        If Common.FENRIVO = True Then
            GridControl1.ExportToXlsx(mstrFile_Name)
            Common.FENRIVO = False
            OpenExported(mstrFile_Name)
        Else : DevExpress.Export.ExportSettings.DefaultExportType = DevExpress.Export.ExportType.DataAware
            Dim options As New XlsxExportOptionsEx

            options.SheetName = "Sheet1"
            AddHandler options.CustomizeSheetHeader, AddressOf options_CustomizeSheetHeader

            GridControl1.ExportToXlsx(mstrFile_Name, options)
            OpenExported(mstrFile_Name)
        End If

    End Sub
    Private Sub options_CustomizeSheetSettings(ByVal e As CustomizeSheetEventArgs)

        ' Freeze column headers.
        e.ExportContext.SetFixedHeader(15)
        ' Setup a filter in a specified range of cells.
        e.ExportContext.AddAutoFilter(New XlCellRange(New XlCellPosition(0, 15), New XlCellPosition(5, 100)))

    End Sub
    ''' <summary>
    ''' Prepends sheet rows 0 to 3: row 0 empty because key 0 has no builder, row 1 company name,
    ''' row 2 run date and time, row 3 title text. Both formats are bold 12 point, so the rows look
    ''' alike.
    ''' </summary>
    Private Sub options_CustomizeSheetHeader(e As ContextEventArgs)
        ' Add new rows to the beginning of a sheet. The first cell will be bold.

        ' Two formatting objects that represent formatting for cells.
        Dim formatFirstCell As XlFormattingObject = CreateXlFormattingObject(True, 12)
        Dim formatSecondCell As XlFormattingObject = CreateXlFormattingObject(True, 12)

        ' Add HeaderRows for this sheet.
        For i As Integer = 0 To 3
            Dim action As AddCells = Nothing
            If methods.TryGetValue(i, action) Then
                ' Add a custom header row to the worksheet.
                action(e, formatFirstCell, formatSecondCell)
            Else
                ' Add an empty row to the worksheet.
                e.ExportContext.AddRow()
            End If
        Next i

        ' Calls the one-argument overload, whose body is empty, so no cells are merged here.
        MergeCells(e)
    End Sub

    ''' <summary>
    ''' Signature shared by the three row builders; only ReportTitleRow uses formatFirstCell, the
    ''' other two use formatSecondCell.
    ''' </summary>
    Private Delegate Sub AddCells(e As ContextEventArgs, formatFirstCell As XlFormattingObject, _
    formatSecondCell As XlFormattingObject)
    Private Shared Function CreateMethodSet() As Dictionary(Of Integer, AddCells)
        Dim actions As New Dictionary(Of Integer, AddCells)()
        actions.Add(1, New AddCells(AddressOf ReportTitleRow))
        actions.Add(2, New AddCells(AddressOf ReportTitleRunDAteTimeRow))
        actions.Add(3, New AddCells(AddressOf ReportTitleFromDateRow))

        Return actions
    End Function
    Private Shared Sub ReportTitleFromDateRow(e As ContextEventArgs, formatFirstCell As XlFormattingObject, _
     formatSecondCell As XlFormattingObject)

        Dim cell5 As CellObject = CreateCell(fromdatetodatetext, formatSecondCell)

        ' The four Nothing entries leave columns 0 to 3 blank, so the text lands in the fifth
        ' column (index 4), as in the other two builders.
        e.ExportContext.AddRow(New CellObject() {Nothing, Nothing, Nothing, Nothing, cell5})


    End Sub
    Private Shared Sub ReportTitleRunDAteTimeRow(e As ContextEventArgs, formatFirstCell As XlFormattingObject, _
        formatSecondCell As XlFormattingObject)

        Dim cell5 As CellObject = CreateCell("Run Date & Time : " & Common.runningDateTime, formatSecondCell)

        e.ExportContext.AddRow(New CellObject() {Nothing, Nothing, Nothing, Nothing, cell5})


    End Sub
    Private Shared Sub ReportTitleRow(ByVal e As ContextEventArgs, ByVal formatFirstCell As XlFormattingObject, _
         ByVal formatSecondCell As XlFormattingObject)

        Dim cell5 As CellObject = CreateCell("Company Name:" & CommonReport.g_CompanyNames, formatFirstCell)

        e.ExportContext.AddRow(New CellObject() {Nothing, Nothing, Nothing, Nothing, cell5})
    End Sub
    ''' <summary>
    ''' Pairs a value with a format for a header cell; both header formats come from
    ''' CreateXlFormattingObject.
    ''' </summary>
    Private Shared Function CreateCell(ByVal value As Object, ByVal formatCell As XlFormattingObject) As CellObject
        Return New CellObject() With {.Value = value, .Formatting = formatCell}
    End Function
    Private Shared Sub MergeCells(e As ContextEventArgs)
    End Sub
    ''' <summary>
    ''' XlCellPosition takes column then row, so left and right are columns and top and bottom are
    ''' rows of the merged range.
    ''' </summary>
    Private Shared Sub MergeCells(e As ContextEventArgs, left As Integer, top As Integer, right As Integer, bottom As Integer)
        e.ExportContext.MergeCells(New XlCellRange(New XlCellPosition(left, top), New XlCellPosition(right, bottom)))
    End Sub
    ''' <summary>
    ''' Centers text both ways, with a relative indent of 10, and sets font weight and size from the
    ''' arguments.
    ''' </summary>
    Private Shared Function CreateXlFormattingObject(bold As Boolean, size As Double) As XlFormattingObject

        Dim result As New XlFormattingObject() With {
            .Font = New XlCellFont() With {
                .Bold = bold,
                .Size = size
            },
            .Alignment = New XlCellAlignment() With {
                .RelativeIndent = 10,
                .HorizontalAlignment = XlHorizontalAlignment.Center,
                .VerticalAlignment = XlVerticalAlignment.Center
            }
        }
        Return result
    End Function

    Private Sub options_AfterAddRow(e As DevExpress.Export.AfterAddRowEventArgs)

        If e.DataSourceRowIndex < 0 Then
            e.ExportContext.MergeCells(New XlCellRange(New XlCellPosition(0, e.DocumentRow + 1), New XlCellPosition(5, e.DocumentRow + 1)))
        End If

    End Sub

    ''' <summary>
    ''' Clearing the columns on close lets the next Load rebuild them from whatever Common.tbl then
    ''' holds.
    ''' </summary>
    Private Sub XtraReportGrid_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        GridView1.Columns.Clear()
    End Sub
End Class
