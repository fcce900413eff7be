''' <summary>
''' Read-only view of one sheet of the open workbook (xWorkBook): the filled part of the first
''' cMaxRighe rows and cMaxColonne columns.
''' </summary>
Public Class frmExcel

    ''' <summary>
    ''' Scan limits: cells beyond row 300 or column 40 are never read, so content there does not
    ''' appear in the grid.
    ''' </summary>
    Private Const cMaxRighe As Integer = 300
    Private Const cMaxColonne As Integer = 40

    Public Sub AttivaFoglio(ByVal vFoglio As String)
        Dim xFoglio As DevExpress.Spreadsheet.Worksheet = xWorkBook.Worksheets(vFoglio)
        ' cTesti buffers the whole 300x40 window as text, so the grid can be sized to the filled
        ' part before any row is added.
        Dim cTesti(cMaxRighe - 1, cMaxColonne - 1) As String
        Dim nRighe As Integer = 0
        Dim nColonne As Integer = 0

        Me.Text = "Report | " & vFoglio
        For r As Integer = 0 To cMaxRighe - 1
            For c As Integer = 0 To cMaxColonne - 1
                ' The cell address is the heading of column c followed by the 1-based row r + 1.
                cTesti(r, c) = Testo(xFoglio.Cells(xFoglio.Columns(c).Heading & (r + 1).ToString).Value)
                ' nRighe ends as the last row with any text and nColonne as the widest; e.g. text
                ' only at (0,0) and (4,2) gives 5 rows and 3 columns, empty cells inside included.
                If cTesti(r, c) <> "" Then
                    nRighe = r + 1
                    nColonne = Math.Max(nColonne, c + 1)
                End If
            Next c
        Next r

        ' Rows and columns are cleared first, so the method can be called again for another sheet.
        DataGridView1.Rows.Clear()
        DataGridView1.Columns.Clear()
        For c As Integer = 0 To nColonne - 1
            DataGridView1.Columns.Add(xFoglio.Columns(c).Heading, xFoglio.Columns(c).Heading)
        Next c
        For r As Integer = 0 To nRighe - 1
            Dim vRiga(nColonne - 1) As Object
            For c As Integer = 0 To nColonne - 1
                vRiga(c) = cTesti(r, c)
            Next c
            DataGridView1.Rows.Add(vRiga)
            DataGridView1.Rows(r).HeaderCell.Value = (r + 1).ToString
        Next r
    End Sub

    ''' <summary>
    ''' Text is returned as is, dates as short date, and numbers with group separators and at most
    ''' two decimals (1234.567 shows as 1,234.57 under a comma-grouping culture); any other kind
    ''' gives "", which counts as empty when sizing.
    ''' </summary>
    Private Function Testo(ByVal vValore As DevExpress.Spreadsheet.CellValue) As String
        If vValore.IsText Then Return vValore.TextValue
        If vValore.IsDateTime Then Return vValore.DateTimeValue.ToShortDateString
        If vValore.IsNumeric Then Return vValore.NumericValue.ToString("#,##0.##")
        Return ""
    End Function

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Tag "C" tells the caller the view was closed; Hide leaves the form undisposed.
        Me.Tag = "C"
        Me.Hide()
    End Sub
End Class
