' Stand-in for DevExpress.Spreadsheet (Workbook, Worksheet, Cell, CellRange, CellValue): real .xlsx
' work handed on to ClosedXML, with only the members TALVOVEX uses.
Imports System.IO
Imports ClosedXML.Excel

Namespace DevExpress.Spreadsheet

    Public Enum DocumentFormat
        Undefined
        Xlsx
        OpenXml
    End Enum

    Public Enum CellValueType
        None
        [Boolean]
        Text
        Numeric
        DateTime
        [Error]
        Unknown
    End Enum

    Public Class Workbook
        Implements IDisposable

        Friend xl As XLWorkbook
        Private sorgente As MemoryStream

        Public Sub New()
            xl = New XLWorkbook()
            xl.Worksheets.Add("Sheet1")
        End Sub

        ' ClosedXML reads its source again when saving, so the loaded bytes are kept here.
        Public Sub LoadDocument(ByVal stream As Stream, ByVal format As DocumentFormat)
            ' The format argument is never read: the stream is always opened as .xlsx by
            ' ClosedXML, unlike DevExpress, which also loads other formats such as .xls and .csv.
            Dim ms As New MemoryStream()
            stream.CopyTo(ms)
            ms.Position = 0
            Dim nuovo As New XLWorkbook(ms)
            Dispose()
            xl = nuovo
            sorgente = ms
        End Sub

        ' Formula results are written with the formulas, so readers of the file see them.
        Public Sub SaveDocument(ByVal stream As Stream, ByVal format As DocumentFormat)
            ' Both SaveDocument overloads ignore format and always write .xlsx, whereas DevExpress
            ' writes the format it is given.
            xl.SaveAs(stream, New SaveOptions With {.EvaluateFormulasBeforeSaving = True})
        End Sub

        Public Sub SaveDocument(ByVal fileName As String, ByVal format As DocumentFormat)
            xl.SaveAs(fileName, New SaveOptions With {.EvaluateFormulasBeforeSaving = True})
        End Sub

        Public Sub CalculateFullRebuild()
            xl.RecalculateAllFormulas()
        End Sub

        Public ReadOnly Property Worksheets As WorksheetCollection
            Get
                Return New WorksheetCollection(xl)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            If xl IsNot Nothing Then xl.Dispose()
            If sorgente IsNot Nothing Then sorgente.Dispose()
            xl = Nothing
            sorgente = Nothing
        End Sub
    End Class

    Public Class WorksheetCollection
        Private xl As XLWorkbook

        Friend Sub New(ByVal wb As XLWorkbook)
            xl = wb
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Worksheet
            Get
                Return New Worksheet(xl.Worksheet(index + 1))
            End Get
        End Property

        ' ClosedXML looks names up ignoring case, as Excel does, and throws for a missing sheet.
        Default Public ReadOnly Property Item(ByVal name As String) As Worksheet
            Get
                Return New Worksheet(xl.Worksheet(name))
            End Get
        End Property

        Public Function Add(ByVal name As String) As Worksheet
            Return New Worksheet(xl.Worksheets.Add(name))
        End Function

        Public Sub Remove(ByVal sheet As Worksheet)
            sheet.xs.Delete()
        End Sub
    End Class

    Public Class Worksheet
        Friend xs As IXLWorksheet

        Friend Sub New(ByVal ws As IXLWorksheet)
            xs = ws
        End Sub

        Default Public ReadOnly Property Item(ByVal reference As String) As CellRange
            Get
                Return New CellRange(xs.Range(reference))
            End Get
        End Property

        Public ReadOnly Property Cells As CellCollection
            Get
                Return New CellCollection(xs)
            End Get
        End Property

        Public ReadOnly Property Columns As ColumnCollection
            Get
                ' Columns is not tied to the sheet: each Column only turns its zero-based index
                ' into a letter, e.g. index 27 becomes number 28 and Heading AB, and has none of
                ' DevExpress's other column members.
                Return New ColumnCollection()
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return xs.Position - 1
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                Return xs.Name
            End Get
        End Property

        ' Like DevExpress, Clear removes contents, formats, hyperlinks and comments.
        Public Sub Clear(ByVal range As CellRange)
            range.xr.Clear(XLClearOptions.All)
        End Sub
    End Class

    Public Class CellCollection
        Private xs As IXLWorksheet

        Friend Sub New(ByVal ws As IXLWorksheet)
            xs = ws
        End Sub

        Default Public ReadOnly Property Item(ByVal reference As String) As Cell
            Get
                Return New Cell(xs.Cell(reference))
            End Get
        End Property
    End Class

    Public Class ColumnCollection
        Default Public ReadOnly Property Item(ByVal index As Integer) As Column
            Get
                Return New Column(index)
            End Get
        End Property
    End Class

    Public Class Column
        Private mvarIndex As Integer

        Friend Sub New(ByVal index As Integer)
            mvarIndex = index
        End Sub

        Public ReadOnly Property Heading As String
            Get
                Return XLHelper.GetColumnLetterFromNumber(mvarIndex + 1)
            End Get
        End Property
    End Class

    Public Class CellRange
        Friend xr As IXLRange

        Friend Sub New(ByVal range As IXLRange)
            xr = range
        End Sub

        ' Reads the top-left cell; writing sets every cell of the range. Formula cells give their result.
        Public Property Value As CellValue
            Get
                Return New CellValue(xr.FirstCell().Value)
            End Get
            Set(ByVal v As CellValue)
                xr.Value = v.xv
            End Set
        End Property

        Public Property Formula As String
            Get
                Dim c As IXLCell = xr.FirstCell()
                If c.HasFormula Then Return "=" & c.FormulaA1
                Return c.GetFormattedString()
            End Get
            Set(ByVal f As String)
                xr.FormulaA1 = f
            End Set
        End Property

        Public Sub ClearContents()
            xr.Clear(XLClearOptions.Contents)
        End Sub
    End Class

    Public Class Cell
        Inherits CellRange

        Friend Sub New(ByVal c As IXLCell)
            MyBase.New(c.AsRange())
        End Sub

        Public ReadOnly Property HasFormula As Boolean
            Get
                Return xr.FirstCell().HasFormula
            End Get
        End Property
    End Class

    Public Class CellValue
        Friend xv As XLCellValue

        Friend Sub New(ByVal v As XLCellValue)
            xv = v
        End Sub

        Public ReadOnly Property Type As CellValueType
            Get
                Select Case xv.Type
                    Case XLDataType.Blank : Return CellValueType.None
                    Case XLDataType.Boolean : Return CellValueType.Boolean
                    Case XLDataType.Number : Return CellValueType.Numeric
                    Case XLDataType.Text : Return CellValueType.Text
                    Case XLDataType.Error : Return CellValueType.Error
                    Case XLDataType.DateTime, XLDataType.TimeSpan : Return CellValueType.DateTime
                End Select
                Return CellValueType.Unknown
            End Get
        End Property

        ' Dates are numbers too (their serial); text and empty give 0.
        Public ReadOnly Property NumericValue As Double
            Get
                If xv.IsUnifiedNumber Then Return xv.GetUnifiedNumber()
                Return 0
            End Get
        End Property

        Public ReadOnly Property TextValue As String
            Get
                If xv.IsText Then Return xv.GetText()
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property DateTimeValue As Date
            Get
                If xv.IsDateTime Then Return xv.GetDateTime()
                Return Date.MinValue
            End Get
        End Property

        Public ReadOnly Property IsText As Boolean
            Get
                Return xv.IsText
            End Get
        End Property

        Public ReadOnly Property IsNumeric As Boolean
            Get
                Return xv.IsNumber
            End Get
        End Property

        Public ReadOnly Property IsDateTime As Boolean
            Get
                Return xv.IsDateTime OrElse xv.IsTimeSpan
            End Get
        End Property

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return xv.IsBlank
            End Get
        End Property

        Public Shared Widening Operator CType(ByVal v As Double) As CellValue
            Return New CellValue(v)
        End Operator

        Public Shared Widening Operator CType(ByVal v As Single) As CellValue
            Return New CellValue(CDbl(v))
        End Operator

        Public Shared Widening Operator CType(ByVal v As Integer) As CellValue
            Return New CellValue(CDbl(v))
        End Operator

        Public Shared Widening Operator CType(ByVal v As String) As CellValue
            If v Is Nothing Then Return New CellValue(Blank.Value)
            Return New CellValue(v)
        End Operator

        Public Shared Widening Operator CType(ByVal v As Date) As CellValue
            Return New CellValue(v)
        End Operator
    End Class

End Namespace
