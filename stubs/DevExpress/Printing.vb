' Stand-in for DevExpress.XtraPrinting (PrintingSystem(Base), PrintableComponentLink, page settings) and
' DevExpress.Drawing.Printing.DXPaperKind: a grid is printed through a Windows Forms PrintDocument shown in a
' PrintPreviewDialog, with the page settings the caller set (margins in hundredths of an inch, as in .NET).
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace DevExpress.Drawing.Printing

    ''' <summary>Same numbers as System.Drawing.Printing.PaperKind.</summary>
    Public Enum DXPaperKind
        Custom = 0
        A4 = 9
    End Enum

End Namespace

Namespace DevExpress.XtraPrinting

    Public Class XtraPageSettingsBase
        Public Property Landscape As Boolean
        Public Property PaperKind As DevExpress.Drawing.Printing.DXPaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        Public Property LeftMargin As Integer = 100
        Public Property RightMargin As Integer = 100
        Public Property TopMargin As Integer = 100
        Public Property BottomMargin As Integer = 100
    End Class

    Public Class PrintingDocument
        ''' <summary>1 shrinks the columns to one page width; 0 leaves them as wide as on screen.</summary>
        Public Property AutoFitToPagesWidth As Integer
    End Class

    Public Class PrintingSystemBase
        Inherits Component

        Public ReadOnly Property PageSettings As New XtraPageSettingsBase
        Public ReadOnly Property Document As New PrintingDocument

        Friend Function CreaDocumento(grid As DevExpress.XtraGrid.GridControl) As DocumentoGriglia
            Return New DocumentoGriglia(Me, grid)
        End Function
    End Class

    Public Class PrintingSystem
        Inherits PrintingSystemBase
    End Class

    ''' <summary>Prints a component (a GridControl) with a printing system.</summary>
    Public Class PrintableComponentLink
        Public Property PrintingSystem As PrintingSystemBase
        ''' <summary>
        ''' Never read: CreateDocument uses PrintingSystem only, whereas in DevExpress both
        ''' properties name the link's one printing system.
        ''' </summary>
        Public Property PrintingSystemBase As PrintingSystemBase
        Public Property Component As IComponent
        Private mDocumento As DocumentoGriglia

        Public Sub New(ps As PrintingSystemBase)
            PrintingSystem = ps
        End Sub

        Public Sub CreateDocument()
            ' Only a GridControl can be printed; any other component makes the cast throw, while
            ' DevExpress prints any printable component.
            mDocumento = PrintingSystem.CreaDocumento(DirectCast(Component, DevExpress.XtraGrid.GridControl))
        End Sub

        Public Sub ShowPreview()
            If mDocumento Is Nothing Then CreateDocument()
            mDocumento.Anteprima()
        End Sub
    End Class

    ''' <summary>Prints the grid's visible columns and rows as shown, under the view's RTF page header as text.</summary>
    Friend Class DocumentoGriglia
        Inherits PrintDocument

        Private ReadOnly mPs As PrintingSystemBase
        Private ReadOnly mGriglia As DataGridView
        Private ReadOnly mTitolo As String = ""
        Private mRiga As Integer
        ''' <summary>The program only asks for A4 (PageSettings.PaperKind).</summary>
        Private Shared ReadOnly Carta As New PaperSize("A4", 827, 1169)

        Public Sub New(ps As PrintingSystemBase, grid As DevExpress.XtraGrid.GridControl)
            mPs = ps
            mGriglia = grid.Righe
            Dim v = TryCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If v IsNot Nothing AndAlso Not String.IsNullOrEmpty(v.OptionsPrint.RtfPageHeader) Then
                Try
                    Using r As New RichTextBox With {.Rtf = v.OptionsPrint.RtfPageHeader}
                        mTitolo = r.Text.Trim()
                    End Using
                Catch ex As ArgumentException
                End Try
            End If
        End Sub

        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            mRiga = 0
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnQueryPageSettings(e As QueryPageSettingsEventArgs)
            Dim p = mPs.PageSettings
            e.PageSettings.Landscape = p.Landscape
            e.PageSettings.Margins = New Margins(p.LeftMargin, p.RightMargin, p.TopMargin, p.BottomMargin)
            ' Always A4 here, whatever PageSettings.PaperKind says.
            e.PageSettings.PaperSize = Carta
            MyBase.OnQueryPageSettings(e)
        End Sub

        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            e.HasMorePages = Pagina(e.Graphics, e.MarginBounds)
            MyBase.OnPrintPage(e)
        End Sub

        ''' <summary>Draws the next page in area; True while rows are left.</summary>
        Private Function Pagina(g As Graphics, area As Rectangle) As Boolean
            Dim cols = mGriglia.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            Dim totale = Math.Max(1, cols.Sum(Function(c) c.Width))
            ' Any AutoFitToPagesWidth above zero shrinks the columns to one page width, while
            ' DevExpress fits them across that many pages, e.g. two pages for 2.
            Dim scala = If(mPs.Document.AutoFitToPagesWidth > 0 AndAlso totale > area.Width, area.Width / totale, 1.0)
            Dim y As Single = area.Top
            Using f As New Font("Arial", 8), fb As New Font("Arial", 8, FontStyle.Bold), sf As New StringFormat(StringFormatFlags.NoWrap)
                Dim h = f.GetHeight(g) + 4
                ' The header is drawn on the first page only, as plain bold text, where DevExpress
                ' prints RtfPageHeader as rich text on each page.
                If mRiga = 0 AndAlso mTitolo <> "" Then
                    g.DrawString(mTitolo, fb, Brushes.Black, New RectangleF(area.Left, y, area.Width, area.Height \ 4))
                    y += g.MeasureString(mTitolo, fb, area.Width).Height + 8
                End If
                Dim scrivi = Sub(testi As IEnumerable(Of String), font As Font)
                                 Dim x As Single = area.Left
                                 For Each t In testi.Zip(cols, Function(a, c) Tuple.Create(a, CSng(c.Width * scala)))
                                     g.DrawString(t.Item1, font, Brushes.Black, New RectangleF(x + 2, y + 2, t.Item2 - 4, h - 2), sf)
                                     x += t.Item2
                                 Next
                                 g.DrawLine(Pens.Gray, area.Left, y + h, x, y + h)
                                 y += h
                             End Sub
                scrivi(cols.Select(Function(c) c.HeaderText), fb)
                While mRiga < mGriglia.Rows.Count AndAlso y + h <= area.Bottom
                    Dim r = mGriglia.Rows(mRiga)
                    scrivi(cols.Select(Function(c) Convert.ToString(r.Cells(c.Index).FormattedValue)), f)
                    mRiga += 1
                End While
            End Using
            Return mRiga < mGriglia.Rows.Count
        End Function

        ''' <summary>PrintPreviewDialog; where no printer is installed (Mono then cannot lay out a page), the same pages as images.</summary>
        Friend Sub Anteprima()
            If PrinterSettings.IsValid Then
                Using dlg As New PrintPreviewDialog With {.Document = Me, .WindowState = FormWindowState.Maximized}
                    dlg.ShowDialog()
                End Using
                Return
            End If
            Dim p = mPs.PageSettings, foglio = Carta
            Dim w = If(p.Landscape, foglio.Height, foglio.Width), h = If(p.Landscape, foglio.Width, foglio.Height)
            Using dlg As New Form With {.Text = "Anteprima di stampa", .WindowState = FormWindowState.Maximized},
                  pannello As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray}
                dlg.Controls.Add(pannello)
                mRiga = 0
                Dim altre = True
                While altre
                    Dim bmp As New Bitmap(w, h)
                    Using g = Graphics.FromImage(bmp)
                        g.Clear(Color.White)
                        altre = Pagina(g, New Rectangle(p.LeftMargin, p.TopMargin, w - p.LeftMargin - p.RightMargin, h - p.TopMargin - p.BottomMargin))
                    End Using
                    pannello.Controls.Add(New PictureBox With {.Image = bmp, .SizeMode = PictureBoxSizeMode.AutoSize, .Margin = New Padding(10)})
                End While
                dlg.ShowDialog()
                For Each pb In pannello.Controls.OfType(Of PictureBox)()
                    pb.Image.Dispose()
                Next
            End Using
        End Sub
    End Class

End Namespace
