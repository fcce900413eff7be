' Exports the rows of one elaboration to a workbook while a form shows progress. The caller sets
' NOME_FILE and the CE, SP and RETTIFICHE flags, then ID_IMPORTAZIONE, whose setter enables
' Timer1, so the export starts on the first tick once the message loop runs. The tick runs one of
' two routines. Each routine builds a query, sizes the progress bar from the row count, opens the
' workbook, writes one row per record from sheet row 2, saves, sets Tag to "C" and hides the form.
Imports System.Data.SqlClient

Public Class frmEsportaElaborazione
    ''' <summary>
    ''' Filter flags read only by EsportaDati; when both are set, both conditions must hold.
    ''' </summary>
    Dim cCE As Boolean = False
    Dim cSP As Boolean = False
    ''' <summary>
    ''' Chooses which export routine the tick runs.
    ''' </summary>
    Dim cRETTIFICHE As Boolean = False
    Dim cIdImportazione As Long = 0
    Dim cNomeFile As String
    Public WriteOnly Property NOME_FILE() As String
        Set(value As String)
            cNomeFile = value
        End Set
    End Property

    ''' <summary>
    ''' Set this last. Enabling the timer is what starts the export, and the tick reads the other
    ''' fields.
    ''' </summary>
    Public WriteOnly Property ID_IMPORTAZIONE() As Long
        Set(value As Long)
            cIdImportazione = value
            Timer1.Enabled = True
        End Set
    End Property

    Public WriteOnly Property CE() As Boolean
        Set(value As Boolean)
            cCE = value
        End Set
    End Property

    Public WriteOnly Property SP() As Boolean
        Set(value As Boolean)
            cSP = value
        End Set
    End Property

    Public WriteOnly Property RETTIFICHE() As Boolean
        Set(value As Boolean)
            cRETTIFICHE = value
        End Set
    End Property


    Private Sub pbAbbinamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so the export runs once and is not started again by a later
        ' tick while DoEvents pumps messages.
        Timer1.Enabled = False
        If cRETTIFICHE = True Then
            EsportaDatiRettifiche()
        Else
            EsportaDati()
        End If

    End Sub

    Public Sub EsportaDati()
        Dim dt As New DataTable
        Dim s As String

        ' Both RIGHT OUTER JOINs keep every ELABORAZIONI_RIGHE row, even one with no matching
        ' account or category. For such rows CONTO, DESCRIZIONE and CATEGORIA come back as DBNull,
        ' and ToString turns them into empty cells.
        s =
            "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, " &
                   "dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, " &
                   "dbo.BPE_CAT.CATEGORIA" &
            vbCrLf & "FROM  dbo.BPE_CAT RIGHT OUTER JOIN" &
                   vbCrLf & "         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" &
                   vbCrLf & "         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"

        s = s & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdImportazione.ToString & ") "

        ' An equality test on BPE_PC excludes rows with no matching account, so either flag also
        ' drops unmatched rows.
        If cCE = True Then
            s &= "AND (dbo.BPE_PC.CE = 1)"
        End If
        If cSP = True Then
            s &= "AND (dbo.BPE_PC.SP = 1)"
        End If


        s &= " ORDER BY dbo.BPE_PC.ORDINE"

        RiempiDataTable(dt, s)
        Me.pb1.EditValue = 0
        ' Maximum equals the row count and Step is 1, so each PerformStep advances one row. With
        ' zero rows the bar stays at 0 and the workbook is still saved.
        Me.pb1.Properties.Maximum = dt.Rows.Count
        Me.pb1.Properties.Minimum = 0
        Me.pb1.Properties.Step = 1
        Me.pb1.Properties.PercentView = True

        ApriWorkbook(cNomeFile)

        Dim r As DataRow
        ' Writing starts at row 2, so row 1 of the sheet is left as it is. Each record fills
        ' columns A to D of its own row, for example A2 to D2, then A3 to D3.
        Dim i As Short = 2
        Dim loc As String = ""

        Try
            For Each r In dt.Rows
                loc = "A" & i.ToString
                xcl.ScriviTesto(loc, r.Item("CONTO").ToString())
                loc = "B" & i.ToString
                xcl.ScriviTesto(loc, r.Item("DESCRIZIONE").ToString())
                loc = "C" & i.ToString
                xcl.ScriviTesto(loc, r.Item("CATEGORIA").ToString())
                loc = "D" & i.ToString
                xcl.ScriviNumero(loc, r.Item("IMPORTO"))
                i += 1

                ' The indicator is green when the amount is non-zero and dark red when it is zero.
                If CDec(r.Item("IMPORTO")) <> 0 Then
                    Me.pbAbbinamento.BackColor = Color.DarkGreen
                Else
                    Me.pbAbbinamento.BackColor = Color.DarkRed
                End If

                Me.txtConto.Text = r.Item("CONTO").ToString()
                Me.txtDescrizione.Text = r.Item("DESCRIZIONE").ToString()
                Me.txtCategoria.Text = r.Item("CATEGORIA").ToString()
                Me.pb1.PerformStep()
                ' Lets the form repaint the labels and progress bar during the loop, which
                ' otherwise holds the UI thread.
                Application.DoEvents()
            Next

            SalvaWorkbook(cNomeFile)
            ' Tag becomes "C" only after the save completes. If an exception occurs, Tag keeps its
            ' previous value.
            Me.Tag = "C"
        Finally
            ' Runs on success and on failure alike, so the workbook is released and the form hides
            ' either way.
            xWorkBook.Dispose()
            Me.Hide()
        End Try
    End Sub
    Public Sub EsportaDatiRettifiche()
        Dim dt As New DataTable
        Dim s As String

        s =
            "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CE, dbo.BPE_PC.SP, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, " &
                   "dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, " &
                   "dbo.BPE_CAT.CATEGORIA" &
            vbCrLf & "FROM  dbo.BPE_CAT RIGHT OUTER JOIN" &
                   vbCrLf & "         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" &
                   vbCrLf & "         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"

        s = s & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdImportazione.ToString & ") "

        ' This routine ignores the CE and SP filters. It keeps only rows where DARE or AVERE is
        ' non-zero, so rows with both equal to zero are not exported.
        s &= "AND (dbo.ELABORAZIONI_RIGHE.DARE<>0 OR dbo.ELABORAZIONI_RIGHE.AVERE<>0)"

        s &= " ORDER BY dbo.BPE_PC.ORDINE"

        RiempiDataTable(dt, s)
        Me.pb1.EditValue = 0
        Me.pb1.Properties.Maximum = dt.Rows.Count
        Me.pb1.Properties.Minimum = 0
        Me.pb1.Properties.Step = 1
        Me.pb1.Properties.PercentView = True

        ApriWorkbook(cNomeFile)

        Dim r As DataRow
        Dim i As Short = 2
        Dim loc As String = ""

        Try
            For Each r In dt.Rows
                loc = "A" & i.ToString
                ' The joined CE and SP flags can be DBNull for unmatched rows. The check ahead of
                ' CBool writes "0" for them rather than converting a null. Both flags are written
                ' as the text "1" or "0".
                If Not IsDBNull(r.Item("CE")) AndAlso CBool(r.Item("CE")) = True Then
                    xcl.ScriviTesto(loc, "1")
                Else
                    xcl.ScriviTesto(loc, "0")
                End If
                loc = "B" & i.ToString
                If Not IsDBNull(r.Item("SP")) AndAlso CBool(r.Item("SP")) = True Then
                    xcl.ScriviTesto(loc, "1")
                Else
                    xcl.ScriviTesto(loc, "0")
                End If

                loc = "C" & i.ToString
                xcl.ScriviTesto(loc, r.Item("CONTO").ToString())
                loc = "D" & i.ToString
                xcl.ScriviTesto(loc, r.Item("DESCRIZIONE").ToString())
                loc = "E" & i.ToString
                xcl.ScriviTesto(loc, r.Item("CATEGORIA").ToString())
                loc = "F" & i.ToString
                xcl.ScriviNumero(loc, r.Item("VALORE"))
                loc = "G" & i.ToString
                xcl.ScriviNumero(loc, r.Item("DARE"))
                loc = "H" & i.ToString
                xcl.ScriviNumero(loc, r.Item("AVERE"))
                loc = "I" & i.ToString
                xcl.ScriviNumero(loc, r.Item("IMPORTO"))
                i += 1

                If CDec(r.Item("IMPORTO")) <> 0 Then
                    Me.pbAbbinamento.BackColor = Color.DarkGreen
                Else
                    Me.pbAbbinamento.BackColor = Color.DarkRed
                End If

                Me.txtConto.Text = r.Item("CONTO").ToString()
                Me.txtDescrizione.Text = r.Item("DESCRIZIONE").ToString()
                Me.txtCategoria.Text = r.Item("CATEGORIA").ToString()
                Me.pb1.PerformStep()
                Application.DoEvents()
            Next

            SalvaWorkbook(cNomeFile)
            Me.Tag = "C"
        Finally
            xWorkBook.Dispose()
            Me.Hide()
        End Try
    End Sub

End Class
