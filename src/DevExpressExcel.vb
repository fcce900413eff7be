Public Class DevExpressExcel
    Private cell As DevExpress.Spreadsheet.Cell
    Private vFoglio As Short = 0
    Private vOffSet As Short = 0

    ''' <summary>
    ''' Shifts only the first character's code by OffSet. Example: "B5" with OffSet 2 gives
    ''' "D5".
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

    Public Function ConvertToLetter(ByVal iCol As Integer) As String
        ' iCol is 1-based and Columns is 0-based, so 1 gives the first column's heading.
        Return xWorkBook.Worksheets(0).Columns.Item(iCol - 1).Heading
    End Function

    ''' <summary>
    ''' Example: "ab" is upper-cased, then 1*26+2 gives 28. An empty string gives 0.
    ''' </summary>
    Public Function ConvertToNumber(ByVal icol As String) As Integer
        Dim iLenStr As Integer
        Dim currCharacNum As Integer
        Dim currChar As String
        Dim currVal As Integer
        Dim resultVal As Integer

        resultVal = 0
        iLenStr = Len(icol)

        For currCharacNum = 1 To iLenStr
            currChar = UCase(Mid(icol, currCharacNum, 1))
            currVal = Asc(currChar) - Asc("A") + 1
            resultVal = resultVal * 26 + currVal
        Next

        ConvertToNumber = resultVal
    End Function

    Public Function Elimina(ByVal vNome As String) As Boolean
        Try
            ' Returns False when no sheet has this name or the removal throws.
            xWorkBook.Worksheets.Remove(xWorkBook.Worksheets.Item(vNome))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function SheetName() As String
        Return xWorkSheet.Name
    End Function

    ''' <summary>
    ''' Always returns 1; errors from Add are not caught here.
    ''' </summary>
    Public Function Aggiungi(ByVal vName As String) As Short
        xWorkBook.Worksheets.Add(vName)
        Aggiungi = 1
    End Function

    Public Function VaiAFoglio(ByVal vdata As String) As Boolean
        Try
            xWorkSheet = xWorkBook.Worksheets.Item(vdata)
            vFoglio = xWorkSheet.Index()
            VaiAFoglio = True
        Catch ex As Exception
            VaiAFoglio = False
        End Try
    End Function

    Public Function VaiANumeroFoglio(ByVal cFoglio As Short) As Boolean
        Try
            xWorkSheet = xWorkBook.Worksheets(cFoglio)
            vFoglio = xWorkSheet.Index()
            VaiANumeroFoglio = True
        Catch ex As Exception
            VaiANumeroFoglio = False
        End Try
    End Function

    Public Property Foglio() As Short
        Get
            Foglio = vFoglio
        End Get
        Set(ByVal sValue As Short)
            xWorkSheet = xWorkBook.Worksheets(sValue)
            vFoglio = xWorkSheet.Index()
        End Set
    End Property

    Public Sub CancellaContenutoCelle(ByVal vRange As String)
        Try
            ' Errors such as a malformed range are ignored, and only contents are cleared.
            xWorkSheet(vRange).ClearContents()
        Catch ex As Exception
        End Try
    End Sub

    Public Function LeggiNumero(ByVal vdata As String) As Double
        cell = xWorkSheet.Cells(vdata)
        LeggiNumero = cell.Value.NumericValue()
    End Function

    Public Function LeggiPercentuale(ByVal vdata As String) As Single
        cell = xWorkSheet.Cells(vdata)
        ' The cell holds a fraction. Example: 0.15 reads as 15.
        LeggiPercentuale = cell.Value.NumericValue() * 100
    End Function


    Public Function ScriviPercentuale(ByVal vdata As String, ByVal vVal As Single) As Boolean
        cell = xWorkSheet.Cells(vdata)
        ' Example: 15 is stored as 0.15, which matches LeggiPercentuale.
        cell.Value = vVal / 100
        ScriviPercentuale = True
    End Function
    Public Function LeggiData(ByVal vdata As String) As Date
        cell = xWorkSheet.Cells(vdata)
        LeggiData = cell.Value.DateTimeValue()
    End Function

    Public Function ScriviData(ByVal vdata As String, ByVal vVal As Date) As Boolean
        cell = xWorkSheet.Cells(vdata)
        cell.Value = vVal
        Return True
    End Function

    Public Function LeggiTesto(ByVal vdata As String) As String
        cell = xWorkSheet.Cells(vdata)
        ' Se la cella contiene numeri li tratta come testo
        If cell.Value.Type = DevExpress.Spreadsheet.CellValueType.Numeric Then
            ' The implicit Double-to-String conversion uses the current culture, so 1.5 may
            ' read as "1,5".
            LeggiTesto = cell.Value.NumericValue()
        Else
            LeggiTesto = cell.Value.TextValue()
        End If
    End Function

    Public Function LeggiFormula(ByVal vdata As String) As String
        cell = xWorkSheet.Cells(vdata)
        LeggiFormula = cell.Formula
    End Function

    Public Function ScriviFormula(ByVal vdata As String, ByVal vvalue As String) As Boolean
        Try
            CType(xWorkSheet.Cells(vdata), DevExpress.Spreadsheet.CellRange).Formula = vvalue
            Return True
        Catch ex As Exception
            ' Returns False when the formula text is rejected.
            Return False
        End Try
    End Function

    Public Function ScriviNumero(ByVal vdata As String, ByVal vvalue As Double) As Boolean
        CType(xWorkSheet.Cells(vdata), DevExpress.Spreadsheet.CellRange).Value = vvalue
        ScriviNumero = True
    End Function

    Public Function ScriviTesto(ByVal vdata As String, ByVal vvalue As String) As Boolean
        cell = xWorkSheet.Cells(vdata)
        cell.Value = vvalue
        ScriviTesto = True
    End Function

    Public Function CellType(ByVal vdata As String) As Short
        ' The checks run in order and a later match overrides an earlier one. Formula gives 3,
        ' date 4, and empty 99 wins over everything. A value matching none of them, such as a
        ' boolean, returns 0.
        cell = xWorkSheet.Cells(vdata)
        If cell.Value.IsText = True Then CellType = 1
        If cell.Value.IsNumeric = True Then CellType = 2
        If cell.HasFormula = True Then
            CellType = 3
        End If
        If cell.Value.IsDateTime = True Then CellType = 4
        If cell.Value.IsEmpty = True Then CellType = 99

    End Function

End Class
