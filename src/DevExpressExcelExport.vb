' Keeps its own Workbook in wrkbk and its current sheet in wrksht, apart from the workbook the
' DevExpressExcel class uses. ApriWorkbook loads an OpenXml file from a path, selects the first
' sheet and calls InizializzaFoglio. VaiAFoglio or Foglio can then switch sheets, and the
' Leggi/Scrivi methods act on wrksht through the shared cell field. SalvaWorkbook writes the
' result out as Xlsx. Set wrksht with ApriWorkbook, VaiAFoglio or Foglio before any cell access,
' because it starts as Nothing.
Imports System.IO
Imports DevExpress.Spreadsheet

Public Class DevExpressExcelExport
    Public wrkbk As New DevExpress.Spreadsheet.Workbook
    Public wrksht As DevExpress.Spreadsheet.Worksheet
    Private cell As DevExpress.Spreadsheet.Cell
    Private vFoglio As Short = 0
    Private vOffSet As Short = 0

    Public Function ConvertToLetter(ByVal iCol As Integer) As String

        'base 26 without using a zero digit
        Dim iAlpha As Integer
        Dim iRemainder As Integer
        Dim vRes As String = ""

        ' One letter comes out for 1 to 26 and two for 27 to 702; for example 28 gives iAlpha 1
        ' and remainder 2, so the result is "AB". For 26, iAlpha is 0 and the remainder 26, giving
        ' "Z" with no leading letter.
        iAlpha = (iCol - 1) \ 26
        iRemainder = iCol - (iAlpha * 26)

        If iAlpha > 0 Then
            vRes = Chr(iAlpha + 64)
        End If

        If iRemainder > 0 Then
            vRes = vRes & Chr(iRemainder + 64)
        End If


        Return vRes
    End Function

    Public Sub ApriWorkbook(ByVal vdata As String)

        Try
            ' FileMode.Open needs the file to exist already, and the Using block closes the stream
            ' before any sheet is selected.
            Using stream As New FileStream(vdata, FileMode.Open)
                'Load the document from the stream
                wrkbk.LoadDocument(stream, DevExpress.Spreadsheet.DocumentFormat.OpenXml)
            End Using
            wrksht = wrkbk.Worksheets(0)
            InizializzaFoglio()
        Catch
            MsgBox("Errore nell'apertura di un nuovo file", MsgBoxStyle.Critical, xApplicationName)
        End Try
    End Sub

    Public Function VaiAFoglio(ByVal vdata As String) As Boolean
        Try
            ' When the name lookup throws, wrksht and vFoglio keep their earlier values.
            wrksht = wrkbk.Worksheets(vdata)
            vFoglio = wrksht.Index
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub SalvaWorkbook(ByVal vdata As String)
        ' No handler here, so save errors reach the caller.
        wrkbk.SaveDocument(vdata, DevExpress.Spreadsheet.DocumentFormat.Xlsx)
    End Sub

    ''' <summary>
    ''' Only the first character is shifted by vOffSet; "A1" with OffSet 1 becomes "B1".
    ''' </summary>
    Public Function OffCell(ByVal vCell As String) As String
        Dim rValue As String
        rValue = Chr(Asc(Mid(vCell, 1, 1)) + vOffSet) & Mid(vCell, 2, Len(vCell) - 1)
        Return rValue
    End Function

    Public Property OffSet() As Short
        Get
            OffSet = vOffSet
        End Get
        Set(ByVal sValue As Short)
            vOffSet = sValue
        End Set
    End Property

    Public Property Foglio() As Short
        Get
            Foglio = vFoglio
        End Get
        Set(ByVal sValue As Short)
            ' No handler, so an index outside the collection throws to the caller.
            wrksht = wrkbk.Worksheets(sValue)
            vFoglio = wrksht.Index
        End Set
    End Property

    Public Function LeggiNumero(ByVal vdata As String) As Double
        cell = wrksht.Cells(vdata)
        LeggiNumero = cell.Value.NumericValue()
    End Function

    Public Function LeggiTesto(ByVal vdata As String) As String
        cell = wrksht.Cells(vdata)
        ' Numeric cells go straight through TextValue, without the numeric branch that
        ' DevExpressExcel.LeggiTesto has.
        LeggiTesto = cell.Value.TextValue()
    End Function

    Public Function ScriviNumero(ByVal vdata As String, ByVal vvalue As Double) As Boolean
        cell = wrksht.Cells(vdata)
        cell.Value = vvalue
        ScriviNumero = True
    End Function

    Public Function ScriviTesto(ByVal vdata As String, ByVal vvalue As String) As Boolean
        cell = wrksht.Cells(vdata)
        cell.Value = vvalue
        ScriviTesto = True
    End Function

End Class
