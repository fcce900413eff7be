Imports System.IO
Imports DevExpress.Spreadsheet

Module moduliExcel  'TALVOVEX.moduliExcel

    ''' <summary>
    ''' Loads the file into xWorkBook and selects its first sheet. A file that cannot be opened as
    ''' .xlsx raises its error to the caller and leaves a new, empty workbook in xWorkBook.
    ''' </summary>
    Public Function ApriWorkbook(ByVal vNomeFile As String) As Boolean
        xWorkBook = New Workbook
        xWorkSheet = xWorkBook.Worksheets(0)
        Using stream As New FileStream(vNomeFile, FileMode.Open, FileAccess.Read)
            xWorkBook.LoadDocument(stream, DocumentFormat.OpenXml)
        End Using
        xWorkSheet = xWorkBook.Worksheets(0)
        Return True
    End Function

    Public Sub SalvaWorkbook(ByVal vNomeFile As String)
        ' Always saved as Xlsx, whatever extension the path has.
        xWorkBook.SaveDocument(vNomeFile, DocumentFormat.Xlsx)
    End Sub

End Module
