' Matches each row of one import against a template's accounts and saves the result on the row.
' The caller sets ID_TEMPLATE and CE or SP, then ID_IMPORTAZIONE, which starts Timer1. Each row is
' shown while it is checked, and the panel turns green or red. When done, the form sets Tag to "C"
' and hides itself.
Imports DevExpress.XtraEditors

Public Class frmAggiornaRiclassificazione
    Dim cCE As Boolean = False
    Dim cSP As Boolean = False
    Dim cIdImportazione As Long = 0
    Dim cIdTemplate As Long = 0

    Public WriteOnly Property ID_TEMPLATE() As Long
        Set(ByVal value As Long)
            cIdTemplate = value
        End Set
    End Property
    Public WriteOnly Property ID_IMPORTAZIONE() As Long
        Set(ByVal value As Long)
            cIdImportazione = value
            ' The timer defers the work until the message loop runs, so the other properties can
            ' still be set before the first tick.
            Timer1.Enabled = True
        End Set
    End Property
    Public WriteOnly Property CE() As Boolean
        Set(ByVal value As Boolean)
            cCE = value
        End Set
    End Property
    Public WriteOnly Property SP() As Boolean
        Set(ByVal value As Boolean)
            cSP = value
        End Set
    End Property
    Private Sub pbAbbinamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so each ID_IMPORTAZIONE assignment runs the check once.
        Timer1.Enabled = False
        VerificaDati()

    End Sub
    ''' <summary>
    ''' Verifica e aggiorna il riferimento PC BPExcel
    ''' </summary>
    Sub VerificaDati()

        Dim aSql As String = ""
        Dim aTable As New DataTable

        If cCE = True Then
            aSql = "SELECT ID FROM IMPORTAZIONI_RIGHE WHERE ID_IMPORTAZIONE=" & cIdImportazione.ToString & " AND CE=1"
        End If
        ' If both CE and SP are True, this query replaces the CE one, so only SP rows are
        ' processed.
        If cSP = True Then
            aSql = "SELECT ID FROM IMPORTAZIONI_RIGHE WHERE ID_IMPORTAZIONE=" & cIdImportazione.ToString & " AND SP=1"
        End If

        Dim aRow As DataRow
        Dim aImportazioneRiga As New clsIMPORTAZIONI_RIGHE
        Dim aTemplateRiga As New clsTEMPLATE_RIGHE

        RiempiDataTable(aTable, aSql)
        For Each aRow In aTable.Rows

            aImportazioneRiga.Locate(aRow.Item("ID"))
            Me.txtConto.Text = aImportazioneRiga.CONTO
            Me.txtDescrizione.Text = aImportazioneRiga.DESCRIZIONE
            Me.valImporto.Value = aImportazioneRiga.IMPORTO
            ' Lets the form repaint the current row, since the loop runs on the UI thread.
            Application.DoEvents()

            ' A match copies the template's ID_PC_BPEXCEL and sets ABBINATO; no match resets them
            ' to 0 and False, so a rerun overwrites earlier results.
            If aTemplateRiga.LocateConto(aImportazioneRiga.CONTO, cIdTemplate, False, False) = True Then

                aImportazioneRiga.Locate(aRow.Item("ID"))
                aImportazioneRiga.ID_BPE_PC = aTemplateRiga.ID_PC_BPEXCEL
                aImportazioneRiga.ABBINATO = True
                aImportazioneRiga.Registra()
                pbAbbinamento.BackColor = Drawing.Color.DarkGreen
            Else
                aImportazioneRiga.Locate(aRow.Item("ID"))
                aImportazioneRiga.ID_BPE_PC = 0
                aImportazioneRiga.ABBINATO = False
                aImportazioneRiga.Registra()
                pbAbbinamento.BackColor = Drawing.Color.DarkRed
            End If
            Application.DoEvents()

        Next

        Me.Tag = "C"
        Me.Hide()

    End Sub

End Class
