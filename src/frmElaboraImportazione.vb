''' <summary>
''' Rebuilds the result rows of one run from imported amounts, one row per chart-of-accounts entry,
''' while showing progress. Setting ID_IMPORTAZIONE enables Timer1, whose tick calls ElaboraDati, so
''' ID_PDC must be set first to choose the account list. ElaboraDati deletes the run's existing
''' rows, then sums IMPORTAZIONI_RIGHE.IMPORTO per account and inserts each total through one reused
''' record. Finally it sets Tag to "C" and hides the form.
''' </summary>
Public Class frmElaboraImportazione

    Private cCE As Boolean = False
    Private cSP As Boolean = False
    Private cIdImportazione As Long = 0
    Private cIdPdC As Long

    Public WriteOnly Property ID_PDC As Long
        Set(ByVal value As Long)
            cIdPdC = value
        End Set
    End Property

    Public WriteOnly Property ID_IMPORTAZIONE As Long
        Set(ByVal value As Long)
            cIdImportazione = value
            Timer1.Enabled = True
        End Set
    End Property

    Public WriteOnly Property CE As Boolean
        Set(ByVal value As Boolean)
            cCE = value
        End Set
    End Property

    Public WriteOnly Property SP As Boolean
        Set(ByVal value As Boolean)
            cSP = value
        End Set
    End Property

    Private Sub pbAbbinamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling first makes the tick fire once, since DoEvents inside the loop would otherwise
        ' let later ticks re-enter ElaboraDati.
        Timer1.Enabled = False
        ElaboraDati()
    End Sub

    Public Sub ElaboraDati()
        Dim TmpDT As New DataTable
        Dim Sql As String = ""

        Sql = "SELECT        TOP (100) PERCENT dbo.BPE_PC.ID, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_CAT.CATEGORIA
FROM            dbo.BPE_PC LEFT OUTER JOIN
                         dbo.BPE_CAT ON dbo.BPE_PC.ID_CAT = dbo.BPE_CAT.ID
WHERE        (dbo.BPE_PC.ID_BPE_VER =" & cIdPdC.ToString & ")
ORDER BY dbo.BPE_PC.ORDINE"

        ' Clearing before inserting makes a rerun replace this run's rows instead of adding
        ' duplicates.
        EseguiSql("DELETE FROM ELABORAZIONI_RIGHE WHERE ID_ELABORAZIONE=" & cIdImportazione.ToString)

        Dim riga As DataRow = Nothing
        Dim recTestaRighe As New clsELABORAZIONI_RIGHE

        RiempiDataTable(TmpDT, Sql)

        pb1.EditValue = 0
        ' One PerformStep per account fills the bar exactly; with no accounts the loop is skipped.
        pb1.Properties.Maximum = TmpDT.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        For Each riga In TmpDT.Rows
            recTestaRighe.ID_BPE_PC = CLng(riga("ID"))
            recTestaRighe.ID_ELABORAZIONE = cIdImportazione
            ' The same instance is reused, so every field is reassigned before each insert.
            recTestaRighe.VALORE = TotaleTabella("SELECT SUM(IMPORTO) AS Somma FROM IMPORTAZIONI_RIGHE WHERE ID_IMPORTAZIONE=" & cIdImportazione.ToString & " AND ID_BPE_PC=" & riga("ID").ToString)
            recTestaRighe.IMPORTO = recTestaRighe.VALORE
            If recTestaRighe.VALORE <> 0 Then System.Diagnostics.Debug.WriteLine("Importo non zero")
            recTestaRighe.Inserisci(0)
            If recTestaRighe.IMPORTO <> 0 Then
                pbAbbinamento.BackColor = Color.DarkGreen
            Else
                pbAbbinamento.BackColor = Color.DarkRed
            End If
            txtConto.Text = CStr(riga("CONTO"))
            txtDescrizione.Text = CStr(riga("DESCRIZIONE"))
            pb1.PerformStep()
            ' Lets the bar and text boxes repaint between rows.
            Application.DoEvents()
        Next
        Me.Tag = "C"
        Me.Hide()
    End Sub

End Class
