''' <summary>
''' Creates empty forecast rows in PREVISIONALI_ECONOMICI for one company over a run of years.
''' Callers set ANNO and ID_AZIENDA before NUMEROANNI. The NUMEROANNI setter collects the years that
''' have no rows and starts Timer1. The tick then runs GeneraNuovo, which inserts zeroed rows, then
''' sets Tag to "C" and hides the form.
''' </summary>
Public Class frmGeneraEditPrevisionali
    Private cIdAzienda As Long = 0
    Private cNomeFile As String
    Private cAnno As Short = 0
    Private cNumeroAnni As Short = 0
    ''' <summary>
    ''' Holds the years to generate at indexes 1 to cCntArrayAnni. Index 0 is never used, so at most
    ''' 10 years fit.
    ''' </summary>
    Private cArrayAnni(10) As Short
    Private cCntArrayAnni As Short = 0
    Public WriteOnly Property ANNO As Short
        Set(value As Short)
            cAnno = value
        End Set
    End Property

    Public WriteOnly Property NUMEROANNI As Short
        Set(value As Short)
            cNumeroAnni = value
            ' The year scan reads cAnno and cIdAzienda, so both must already be set.
            RiempiArrayAnni()
            ' Generation runs on the next timer tick, not inside this setter.
            Timer1.Enabled = True
        End Set
    End Property

    Public Sub RiempiArrayAnni()
        Dim l As Integer
        ' With ANNO = A and NUMEROANNI = 3, the loop tests A, A+1 and A+2. A year is kept only if
        ' the company has no row for it yet.
        For l = cAnno To cAnno + cNumeroAnni - 1
            If Not VerificaEsistenzaSQL("SELECT ID FROM PREVISIONALI_ECONOMICI WHERE ID_AZIENDA=" & cIdAzienda.ToString & " AND ANNO=" & l.ToString) Then
                cCntArrayAnni += 1
                cArrayAnni(cCntArrayAnni) = l
            End If
        Next
    End Sub

    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
        End Set
    End Property

    Private Sub pbAbbinamento_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        GeneraNuovo()
    End Sub

    Public Sub GeneraNuovo()
        Dim cBudget As New clsBUDGET_RIGHE
        Dim cSql As String
        Dim Dt As New DataTable
        Dim cRiga As DataRow
        Dim cBpePc As New clsBPE_PC
        Dim cPrev As New clsPREVISIONALI

        cSql = "SELECT * FROM BPE_PC WHERE ID_BPE_VER=" & xIdPdC.ToString & " AND PREVISIONALE=1 ORDER BY ID"
        RiempiDataTable(Dt, cSql)
        pb1.EditValue = 0
        pb1.Properties.Maximum = Dt.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        Dim cContatore As Int16
        Dim j As Short = 0

        cContatore = 2
        For Each cRiga In Dt.Rows
            ' Inserts one row per collected year for this account. The single cPrev object is
            ' reused, with every field reassigned before each insert.
            For j = 1 To cCntArrayAnni
                cPrev.ID_AZIENDA = cIdAzienda
                cPrev.ID_BPE_PC = CType(cRiga.Item("ID"), Long)
                cPrev.ANNO = cArrayAnni(j)
                cPrev.CONSUNTIVO = 0
                cPrev.PREVISIONALE = 0
                cPrev.TOTALE = 0
                cPrev.SCOSTAMENTO = 0
                cPrev.SCOSTAMENTO_P = 0
                cPrev.ID_ESPORTAZIONE = 0
                cPrev.DATA_ESPORTAZIONE = #1/1/2000#
                cPrev.IDCODE = xAppIDCODE
                cPrev.Inserisci(0)
            Next
            cContatore += 1
            txtConto.Text = CType(cRiga.Item("CONTO"), String)
            txtDescrizione.Text = CType(cRiga.Item("DESCRIZIONE"), String)
            pb1.PerformStep()
            ' DoEvents lets the labels and the progress bar repaint during the loop.
            Application.DoEvents()
        Next
        Me.Tag = "C"
        Me.Hide()
    End Sub

End Class
