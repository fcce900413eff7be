''' <summary>
''' Reads the CE or SP rows of the open workbook (laid out as "Modello Bilancio di Verifica.xlsx":
''' from row 2, A Conto, B Descrizione, C Dare, D Avere, E CE/SP) into IMPORTAZIONI_RIGHE with FLAG
''' set. Each account is matched through the template and, with AI_MODEL, by its description.
''' Runs on the first timer tick, then Tag "C" and Hide.
''' </summary>
Public Class frmVisualizzaImportazione

    Dim cCE As Boolean = False
    Dim cSP As Boolean = False
    Dim cIdTemplate As Long = 0
    Dim cIdImportazione As Long = 0
    Dim cIdModello As Long = 0
    Dim cIdPdC As Long = 0
    Dim cAiModel As Boolean = False
    Dim cAiSearchFull As Boolean = False

    Public WriteOnly Property CE As Boolean
        Set(value As Boolean)
            cCE = value
        End Set
    End Property
    Public WriteOnly Property SP As Boolean
        Set(value As Boolean)
            cSP = value
        End Set
    End Property
    Public WriteOnly Property ID_TEMPLATE As Long
        Set(value As Long)
            cIdTemplate = value
        End Set
    End Property
    Public WriteOnly Property ID_IMPORTAZIONE As Long
        Set(value As Long)
            cIdImportazione = value
        End Set
    End Property
    ''' <summary>
    ''' The IMPORTATORI id chosen for this import; the workbook layout read here is the same.
    ''' </summary>
    Public WriteOnly Property ID_MODELLO As Long
        Set(value As Long)
            cIdModello = value
        End Set
    End Property
    Public WriteOnly Property ID_PDC As Long
        Set(value As Long)
            cIdPdC = value
        End Set
    End Property
    Public WriteOnly Property AI_MODEL As Boolean
        Set(value As Boolean)
            cAiModel = value
        End Set
    End Property
    Public WriteOnly Property AI_SEARCH_FULL As Boolean
        Set(value As Boolean)
            cAiSearchFull = value
        End Set
    End Property

    Private Sub frmVisualizzaImportazione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ImportaDati()
    End Sub

    Public Sub ImportaDati()
        Dim riga As New clsIMPORTAZIONI_RIGHE
        Dim rigaTemplate As New clsTEMPLATE_RIGHE
        Dim vParte As String = If(cCE, "CE", "SP")
        Dim r As Integer = 2

        ' The list ends at the first row with neither account nor description.
        Do While Len(Trim(xcl.LeggiTesto("A" & r) & xcl.LeggiTesto("B" & r))) > 0
            If UCase(Trim(xcl.LeggiTesto("E" & r))) = vParte Then
                riga.SvuotaCampi()
                riga.ID_IMPORTAZIONE = cIdImportazione
                riga.CONTO = Trim(xcl.LeggiTesto("A" & r))
                riga.DESCRIZIONE = Trim(xcl.LeggiTesto("B" & r))
                riga.DARE = xcl.LeggiNumero("C" & r)
                riga.AVERE = xcl.LeggiNumero("D" & r)
                riga.IMPORTO = riga.DARE - riga.AVERE
                riga.CE = cCE
                riga.SP = cSP
                riga.FLAG = True
                If rigaTemplate.LocateConto(riga.CONTO, cIdTemplate, cCE, cSP) Then
                    riga.ID_BPE_PC = rigaTemplate.ID_PC_BPEXCEL
                ElseIf cAiModel Then
                    riga.ID_BPE_PC = Moduli.FindMostSimilarText(riga.DESCRIZIONE, cCE, cSP, cIdPdC, cAiSearchFull)
                    riga.AI_POWERED = riga.ID_BPE_PC > 0
                End If
                riga.ABBINATO = riga.ID_BPE_PC > 0
                riga.Inserisci(0)

                txtConto.Text = riga.CONTO
                txtDescrizione.Text = riga.DESCRIZIONE
                valImporto.Value = riga.IMPORTO
                pbAbbinamento.BackColor = If(riga.ABBINATO, Color.DarkGreen, Color.DarkRed)
                Application.DoEvents()
            End If
            r += 1
        Loop

        Me.Tag = "C"
        Me.Hide()
    End Sub
End Class
