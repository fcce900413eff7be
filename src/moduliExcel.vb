Imports System.IO
Imports DevExpress.Spreadsheet

Module moduliExcel  'TALVOVEX.moduliExcel

    ''' <summary>
    ''' Loads the file into xWorkBook and selects its first sheet. Returns False, leaving the
    ''' previous workbook in place, when the file cannot be opened as .xlsx.
    ''' </summary>
    Public Function ApriWorkbook(ByVal vNomeFile As String) As Boolean
        Dim wb As New Workbook
        Try
            Using stream As New FileStream(vNomeFile, FileMode.Open, FileAccess.Read)
                wb.LoadDocument(stream, DocumentFormat.OpenXml)
            End Using
        Catch ex As Exception
            wb.Dispose()
            Return False
        End Try
        xWorkBook = wb
        xWorkSheet = xWorkBook.Worksheets(0)
        Return True
    End Function

    Public Sub SalvaWorkbook(ByVal vNomeFile As String)
        ' Always saved as Xlsx, whatever extension the path has.
        xWorkBook.SaveDocument(vNomeFile, DocumentFormat.Xlsx)
    End Sub

End Module
