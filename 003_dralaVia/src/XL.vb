Imports Microsoft.Office.Interop

Module XL
    Public Sub ExcelPDF(ByVal mstrFile_Name As String)
        Dim oXlApp As Object
        Dim oXlBook As Object

        oXlApp = CreateObject("Excel.Application")
        oXlBook = oXlApp.Workbooks.Open(mstrFile_Name)

        ' Type 0 is PDF; the name keeps its extension, e.g. report.xlsx.pdf.
        oXlBook.ActiveSheet.ExportAsFixedFormat(0, mstrFile_Name & ".pdf")
        oXlApp.Quit()
    End Sub
End Module
