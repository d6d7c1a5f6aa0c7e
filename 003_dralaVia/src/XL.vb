Imports Microsoft.Office.Interop

Module XL
    ''' <summary>
    ''' Only the sheet that is active when the workbook opens gets exported, not the whole workbook.
    ''' </summary>
    Public Sub ExcelPDF(ByVal mstrFile_Name As String)
        Dim oXlApp As Object
        ' Starting at Nothing lets the Finally block skip the release when opening the workbook
        ' fails.
        Dim oXlBook As Object = Nothing

        oXlApp = CreateObject("Excel.Application")
        Try
            oXlBook = oXlApp.Workbooks.Open(mstrFile_Name)

            ' Type 0 is PDF; the name keeps its extension, e.g. report.xlsx.pdf.
            oXlBook.ActiveSheet.ExportAsFixedFormat(0, mstrFile_Name & ".pdf")
        Finally
            If oXlBook IsNot Nothing Then
                System.Runtime.InteropServices.Marshal.ReleaseComObject(oXlBook)
            End If
            ' This runs even when opening or exporting throws, so the Excel instance is closed
            ' before its reference is released.
            oXlApp.Quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(oXlApp)
        End Try
    End Sub
End Module
