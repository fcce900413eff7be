' Provides an editing form for one year of a bank financing, with twelve monthly principal editors
' and twelve monthly finance-charge editors. Setting ID_ANNO drives the whole load: it locates the
' year record, then sets the financing, the year number (which builds the pivot column names) and
' the company, and the company setter runs both pivot queries and computes the totals. Edits in
' any monthly editor recompute the matching total, but only while cRendering is False. Confirm
' deletes and rewrites the stored monthly rows for that financing and year, updates the year
' record's totals, then hides the form with Tag "C"; cancel hides it with Tag "A".
Imports DevExpress.XtraEditors

Public Class frmEditRigaFinanziamento

    Private Sub frmEditRigaFinanziamento_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
    ''' <summary>
    ''' Result cache for ValoriInseriti, rebuilt from the editors on every read.
    ''' </summary>
    Private cVI As Boolean = False
    ''' <summary>
    ''' Thirteen slots, indexes 0 to 12; only 1 to 12 are filled, one per month, so month numbers
    ''' index the array directly.
    ''' </summary>
    Private cNomiColonne(12) As String
    Private cNumeroAnno As Short = 0
    Private cIdAnno As Long = 0
    Private cIdAzienda As Long = 0
    Private cIdFinanziamento As Long = 0
    ''' <summary>
    ''' Bracketed, comma-separated list of the twelve column names, used as the IN list of both
    ''' PIVOT queries; it is empty until CreaNomiColonna runs.
    ''' </summary>
    Private cStringaColonne As String
    Private cFinanziamento As New clsPREVISIONALI_FIN_BANCA
    Private cAnno As New clsPREVISIONALI_FIN_BANCA_ANNI

    ''' <summary>
    ''' Starts True so editor change events fired while values are being loaded or cleared do not
    ''' recompute totals; it is set to False once loading or clearing is complete, and the totals
    ''' are then computed once.
    ''' </summary>
    Private cRendering As Boolean = True
    ''' <summary>
    ''' Entry point for loading the form. The setters are called in the order needed: the financing
    ''' id must be known and the column names built before ID_AZIENDA runs the queries that use
    ''' both.
    ''' </summary>
    Public WriteOnly Property ID_ANNO As Long
        Set(value As Long)
            cIdAnno = value
            cAnno.Locate(cIdAnno)
            ' Also sets cIdAzienda from the financing, but ID_AZIENDA below then overwrites it
            ' with the year record's company.
            ID_FINANZIAMENTO = cAnno.ID_PREVISIONALI_FIN_BANCA
            ANNO = cAnno.ANNO
            ID_AZIENDA = cAnno.ID_AZIENDA
        End Set
    End Property
    Public WriteOnly Property ID_FINANZIAMENTO As Long
        Set(value As Long)
            cIdFinanziamento = value
            cFinanziamento.Locate(cIdFinanziamento)
            cIdAzienda = cFinanziamento.ID_AZIENDA
        End Set
    End Property
    Public WriteOnly Property ANNO As Int16
        Set(value As Int16)
            cNumeroAnno = value
            CreaNomiColonna()
        End Set
    End Property
    ''' <summary>
    ''' Both queries read cIdAzienda, cIdFinanziamento and cStringaColonne, so ID_FINANZIAMENTO and
    ''' ANNO must be set before this property.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
            RecupareValoriQuotaCapitale()
            RecupareValoriOneriFinanziari()
            cRendering = False
            CalcolaTotaleCapitali()
            CalcolaTotaleOneri()
        End Set
    End Property

    ''' <summary>
    ''' Loads the monthly finance charges into the "o" editors. Months with no stored value are left
    ''' as they are, not reset to zero.
    ''' </summary>
    Public Sub RecupareValoriOneriFinanziari()
        ' The inner query selects DATA and charge for the company and financing. PIVOT turns each
        ' DATA value listed in cStringaColonne into a column holding the average charge for that
        ' code, giving a single row. DATA codes not in the list are dropped.
        Dim vSqlString As String = "SELECT        *
FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.ONERI_FINANZIARI 
                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI 
                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = " & cIdAzienda.ToString() & " ) AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " & cIdFinanziamento.ToString() & ")
                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(ONERI_FINANZIARI ) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"

        Dim vDtValoriMese As New DataTable
        RiempiDataTable(vDtValoriMese, vSqlString)
        Try
            ' If the result has no row, Rows(0) throws and the Catch leaves every editor
            ' unchanged.
            Dim vValoriMese As DataRow = vDtValoriMese.Rows(0)
            ' A NULL in a pivot column means no stored row for that month, so that editor keeps
            ' its current value.
            If Not IsDBNull(vValoriMese(cNomiColonne(1))) Then valGENo.Value = vValoriMese(cNomiColonne(1))
            If Not IsDBNull(vValoriMese(cNomiColonne(2))) Then valFEBo.Value = vValoriMese(cNomiColonne(2))
            If Not IsDBNull(vValoriMese(cNomiColonne(3))) Then valMARo.Value = vValoriMese(cNomiColonne(3))
            If Not IsDBNull(vValoriMese(cNomiColonne(4))) Then valAPRo.Value = vValoriMese(cNomiColonne(4))
            If Not IsDBNull(vValoriMese(cNomiColonne(5))) Then valMAGo.Value = vValoriMese(cNomiColonne(5))
            If Not IsDBNull(vValoriMese(cNomiColonne(6))) Then valGIUo.Value = vValoriMese(cNomiColonne(6))
            If Not IsDBNull(vValoriMese(cNomiColonne(7))) Then valLUGo.Value = vValoriMese(cNomiColonne(7))
            If Not IsDBNull(vValoriMese(cNomiColonne(8))) Then valAGOo.Value = vValoriMese(cNomiColonne(8))
            If Not IsDBNull(vValoriMese(cNomiColonne(9))) Then valSETo.Value = vValoriMese(cNomiColonne(9))
            If Not IsDBNull(vValoriMese(cNomiColonne(10))) Then valOTTo.Value = vValoriMese(cNomiColonne(10))
            If Not IsDBNull(vValoriMese(cNomiColonne(11))) Then valNOVo.Value = vValoriMese(cNomiColonne(11))
            If Not IsDBNull(vValoriMese(cNomiColonne(12))) Then valDICo.Value = vValoriMese(cNomiColonne(12))
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same pivot as RecupareValoriOneriFinanziari, applied to QUOTA_CAPITALE and written into the
    ''' principal editors.
    ''' </summary>
    Public Sub RecupareValoriQuotaCapitale()
        Dim vSqlString As String = "SELECT        *
FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.QUOTA_CAPITALE 
                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI 
                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = " & cIdAzienda.ToString() & " ) AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " & cIdFinanziamento.ToString() & ")
                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE ) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"

        Dim vDtValoriMese As New DataTable
        RiempiDataTable(vDtValoriMese, vSqlString)
        Try
            Dim vValoriMese As DataRow = vDtValoriMese.Rows(0)
            If Not IsDBNull(vValoriMese(cNomiColonne(1))) Then valGEN.Value = vValoriMese(cNomiColonne(1))
            If Not IsDBNull(vValoriMese(cNomiColonne(2))) Then valFEB.Value = vValoriMese(cNomiColonne(2))
            If Not IsDBNull(vValoriMese(cNomiColonne(3))) Then valMAR.Value = vValoriMese(cNomiColonne(3))
            If Not IsDBNull(vValoriMese(cNomiColonne(4))) Then valAPR.Value = vValoriMese(cNomiColonne(4))
            If Not IsDBNull(vValoriMese(cNomiColonne(5))) Then valMAG.Value = vValoriMese(cNomiColonne(5))
            If Not IsDBNull(vValoriMese(cNomiColonne(6))) Then valGIU.Value = vValoriMese(cNomiColonne(6))
            If Not IsDBNull(vValoriMese(cNomiColonne(7))) Then valLUG.Value = vValoriMese(cNomiColonne(7))
            If Not IsDBNull(vValoriMese(cNomiColonne(8))) Then valAGO.Value = vValoriMese(cNomiColonne(8))
            If Not IsDBNull(vValoriMese(cNomiColonne(9))) Then valSET.Value = vValoriMese(cNomiColonne(9))
            If Not IsDBNull(vValoriMese(cNomiColonne(10))) Then valOTT.Value = vValoriMese(cNomiColonne(10))
            If Not IsDBNull(vValoriMese(cNomiColonne(11))) Then valNOV.Value = vValoriMese(cNomiColonne(11))
            If Not IsDBNull(vValoriMese(cNomiColonne(12))) Then valDIC.Value = vValoriMese(cNomiColonne(12))
        Catch ex As Exception

        End Try

    End Sub
    Public Sub New()

        ' Questa chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata InitializeComponent().
    End Sub

    ''' <summary>
    ''' Builds each month code as the year number followed by a two-digit month. For cNumeroAnno =
    ''' 1234 this gives "123401" to "123412", and cStringaColonne becomes
    ''' "([123401],[123402],...,[123412])".
    ''' </summary>
    Public Sub CreaNomiColonna()
        Dim Primise As Boolean = False
        cStringaColonne = "("
        For CiclaColonne As Integer = 1 To 12
            ' Primise is False only before the first name, so commas go between names and never
            ' before the first one.
            If Primise = True Then
                cStringaColonne = cStringaColonne & ","

            End If
            cNomiColonne(CiclaColonne) = cNumeroAnno.ToString() & CiclaColonne.ToString("00")

            cStringaColonne = cStringaColonne & "[" & cNomiColonne(CiclaColonne) & "]"
            Primise = True
        Next
        cStringaColonne = cStringaColonne & ")"
    End Sub
    ''' <summary>
    ''' Only the principal fields are checked, and only values above zero count. cVI is set back
    ''' to False on each read, so this reflects the current month values.
    ''' </summary>
    Public ReadOnly Property ValoriInseriti As Boolean
        Get
            cVI = False
            If valGEN.Value > 0 Then cVI = True
            If valFEB.Value > 0 Then cVI = True
            If valMAR.Value > 0 Then cVI = True
            If valAPR.Value > 0 Then cVI = True
            If valMAG.Value > 0 Then cVI = True
            If valGIU.Value > 0 Then cVI = True
            If valLUG.Value > 0 Then cVI = True
            If valAGO.Value > 0 Then cVI = True
            If valSET.Value > 0 Then cVI = True
            If valOTT.Value > 0 Then cVI = True
            If valNOV.Value > 0 Then cVI = True
            If valDIC.Value > 0 Then cVI = True

            Return cVI
        End Get

    End Property
    ''' <summary>
    ''' Sum of the twelve principal editors. It is read directly from the editors, so unlike
    ''' valTotaleCapitale it does not depend on cRendering.
    ''' </summary>
    Public ReadOnly Property IMPORTO As Decimal
        Get
            IMPORTO = valGEN.Value + valFEB.Value + valMAR.Value + valAPR.Value + valMAG.Value + valGIU.Value + valLUG.Value + valAGO.Value + valSET.Value _
            + valOTT.Value + valNOV.Value + valDIC.Value
        End Get

    End Property
    ''' <summary>
    ''' vM01 to vM12 read and write the principal editors for months 1 to 12 only; the
    ''' finance-charge editors have no such properties. Setting a value fires that editor's change
    ''' event, so the total updates only when cRendering is False.
    ''' </summary>
    Public Property vM01 As Decimal
        Set(value As Decimal)
            valGEN.Value = value

        End Set
        Get
            vM01 = valGEN.Value

        End Get

    End Property
    Public Property vM02 As Decimal
        Set(value As Decimal)
            valFEB.Value = value

        End Set
        Get
            vM02 = valFEB.Value

        End Get

    End Property
    Public Property vM03 As Decimal
        Set(value As Decimal)
            valMAR.Value = value

        End Set
        Get
            vM03 = valMAR.Value

        End Get

    End Property
    Public Property vM04 As Decimal
        Set(value As Decimal)
            valAPR.Value = value

        End Set
        Get
            vM04 = valAPR.Value

        End Get

    End Property
    Public Property vM05 As Decimal
        Set(value As Decimal)
            valMAG.Value = value

        End Set
        Get
            vM05 = valMAG.Value

        End Get

    End Property
    Public Property vM06 As Decimal
        Set(value As Decimal)
            valGIU.Value = value

        End Set
        Get
            vM06 = valGIU.Value

        End Get

    End Property
    Public Property vM07 As Decimal
        Set(value As Decimal)
            valLUG.Value = value

        End Set
        Get
            vM07 = valLUG.Value

        End Get

    End Property
    Public Property vM08 As Decimal
        Set(value As Decimal)
            valAGO.Value = value

        End Set
        Get
            vM08 = valAGO.Value

        End Get

    End Property
    Public Property vM09 As Decimal
        Set(value As Decimal)
            valSET.Value = value

        End Set
        Get
            vM09 = valSET.Value

        End Get

    End Property
    Public Property vM10 As Decimal
        Set(value As Decimal)
            valOTT.Value = value

        End Set
        Get
            vM10 = valOTT.Value

        End Get

    End Property
    Public Property vM11 As Decimal
        Set(value As Decimal)
            valNOV.Value = value

        End Set
        Get
            vM11 = valNOV.Value

        End Get

    End Property

    Public Property vM12 As Decimal
        Set(value As Decimal)
            valDIC.Value = value

        End Set
        Get
            vM12 = valDIC.Value

        End Get

    End Property

    ''' <summary>
    ''' cRendering is raised first so that the 24 assignments do not each trigger a total
    ''' recomputation; the totals are recomputed once after all editors are zero.
    ''' </summary>
    Public Sub AzzeraImporti()
        cRendering = True
        valGEN.Value = 0
        valFEB.Value = 0
        valMAR.Value = 0
        valAPR.Value = 0
        valMAG.Value = 0
        valGIU.Value = 0
        valLUG.Value = 0
        valAGO.Value = 0
        valSET.Value = 0
        valOTT.Value = 0
        valNOV.Value = 0
        valDIC.Value = 0
        ' Azzero oneri
        valGENo.Value = 0
        valFEBo.Value = 0
        valMARo.Value = 0
        valAPRo.Value = 0
        valMAGo.Value = 0
        valGIUo.Value = 0
        valLUGo.Value = 0
        valAGOo.Value = 0
        valSETo.Value = 0
        valOTTo.Value = 0
        valNOVo.Value = 0
        valDICo.Value = 0

        ' Without resetting this flag, the totals would stay stale after clearing, and later edits
        ' would not update them either.
        cRendering = False
        CalcolaTotaleCapitali()
        CalcolaTotaleOneri()

    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        ' DefaultButton2 makes "No" the default choice, so pressing Enter does not clear the
        ' values.
        If MsgBox("Azzerare gli importi ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Variabili.cApplicationName) = MsgBoxResult.No Then

            Exit Sub
        End If
        AzzeraImporti()

    End Sub

    ''' <summary>
    ''' Each principal editor's change handler only recomputes the principal total; the
    ''' finance-charge editors have their own handlers further down.
    ''' </summary>
    Private Sub valGEN_EditValueChanged(sender As Object, e As EventArgs) Handles valGEN.EditValueChanged
        CalcolaTotaleCapitali()

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Conferma()

    End Sub
    ''' <summary>
    ''' Data is written before hiding. The form is hidden rather than closed, so its properties stay
    ''' readable after it disappears. Tag "C" marks a confirm and "A" a cancel.
    ''' </summary>
    Public Sub Conferma()
        ScriviDatiCapitale()
        Me.Tag = "C"
        Me.Hide()

    End Sub
    Public Sub ScriviDatiCapitale()
        ' Every stored row for this financing and year is removed first, and the months are then
        ' reinserted from the editors. Without this delete, saving twice would leave duplicate
        ' rows per month.
        EseguiSql("DELETE FROM PREVISIONALI_FIN_BANCA_DATI WHERE ID_PREVISIONALE_FIN_BANCA=" & cIdFinanziamento.ToString() & " AND ANNO=" & cNumeroAnno.ToString())
        ' One data object is reused for all months. Financing, company and year are set once, and
        ' only the month fields change before each Inserisci call.
        Dim cPrevisionaleQusoteDati As New clsPREVISIONALI_FIN_BANCA_DATI
        Dim vQuota As Decimal = 0
        Dim vOneri As Decimal = 0
        cPrevisionaleQusoteDati.ID_PREVISIONALE_FIN_BANCA = cIdFinanziamento
        cPrevisionaleQusoteDati.ID_AZIENDA = cIdAzienda

        cPrevisionaleQusoteDati.ANNO = cNumeroAnno
        For NumeroMese As Integer = 1 To 12
            Select Case NumeroMese
                Case 1
                    vQuota = valGEN.Value
                    vOneri = valGENo.Value
                Case 2
                    vQuota = valFEB.Value
                    vOneri = valFEBo.Value
                Case 3
                    vQuota = valMAR.Value
                    vOneri = valMARo.Value
                Case 4
                    vQuota = valAPR.Value
                    vOneri = valAPRo.Value
                Case 5
                    vQuota = valMAG.Value
                    vOneri = valMAGo.Value
                Case 6
                    vQuota = valGIU.Value
                    vOneri = valGIUo.Value
                Case 7
                    vQuota = valLUG.Value
                    vOneri = valLUGo.Value
                Case 8
                    vQuota = valAGO.Value
                    vOneri = valAGOo.Value
                Case 9
                    vQuota = valSET.Value
                    vOneri = valSETo.Value
                Case 10
                    vQuota = valOTT.Value
                    vOneri = valOTTo.Value
                Case 11
                    vQuota = valNOV.Value
                    vOneri = valNOVo.Value
                Case 12
                    vQuota = valDIC.Value
                    vOneri = valDICo.Value
            End Select
            ' A month is stored only if its principal or its charge is non-zero. Month 3 with
            ' principal 0 and charge 15 is stored; a month with both at 0 gets no row.
            If vQuota <> 0 Or vOneri <> 0 Then
                cPrevisionaleQusoteDati.MESE = xMesiAnno(NumeroMese)
                ' DATA is the numeric form of the month code, e.g. "123403" becomes 123403. These
                ' are the values the PIVOT queries later match against cStringaColonne.
                cPrevisionaleQusoteDati.DATA = CInt(cNomiColonne(NumeroMese))
                cPrevisionaleQusoteDati.QUOTA_CAPITALE = vQuota
                cPrevisionaleQusoteDati.ONERI_FINANZIARI = vOneri

                cPrevisionaleQusoteDati.Inserisci(0)
            End If


        Next
        ' A fresh year record is located by cIdAnno, so the totals are written onto the current
        ' stored row. The totals come from the total editors, which are current only if cRendering
        ' was False while they were being edited.
        Dim cAnno As New clsPREVISIONALI_FIN_BANCA_ANNI
        cAnno.Locate(cIdAnno)
        cAnno.TOT_ONERI_FINANZIARI = valTotaleOneriFinanziari.Value
        cAnno.TOT_QUOTA_CAPITALE = valTotaleCapitale.Value
        cAnno.Registra()

    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        ANNULLA()

    End Sub
    ''' <summary>
    ''' Nothing is written. Only the Tag and the visibility change, and values typed into the
    ''' editors stay in the form.
    ''' </summary>
    Public Sub ANNULLA()
        Me.Tag = "A"
        Me.Hide()

    End Sub

    Private Sub valFEB_EditValueChanged(sender As Object, e As EventArgs) Handles valFEB.EditValueChanged
        CalcolaTotaleCapitali()

    End Sub

    Private Sub valMAR_EditValueChanged(sender As Object, e As EventArgs) Handles valMAR.EditValueChanged
        CalcolaTotaleCapitali()

    End Sub

    Private Sub valAPR_EditValueChanged(sender As Object, e As EventArgs) Handles valAPR.EditValueChanged
        CalcolaTotaleCapitali()

    End Sub

    Private Sub valMAG_EditValueChanged(sender As Object, e As EventArgs) Handles valMAG.EditValueChanged
        CalcolaTotaleCapitali()

    End Sub

    Private Sub valGIU_EditValueChanged(sender As Object, e As EventArgs) Handles valGIU.EditValueChanged
        CalcolaTotaleCapitali()

    End Sub

    Private Sub valLUG_EditValueChanged(sender As Object, e As EventArgs) Handles valLUG.EditValueChanged
        CalcolaTotaleCapitali()

    End Sub

    Private Sub valAGO_EditValueChanged(sender As Object, e As EventArgs) Handles valAGO.EditValueChanged
        CalcolaTotaleCapitali()

    End Sub

    Private Sub valSET_EditValueChanged(sender As Object, e As EventArgs) Handles valSET.EditValueChanged
        CalcolaTotaleCapitali()

    End Sub

    Private Sub valOTT_EditValueChanged(sender As Object, e As EventArgs) Handles valOTT.EditValueChanged
        CalcolaTotaleCapitali()

    End Sub

    Private Sub valNOV_EditValueChanged(sender As Object, e As EventArgs) Handles valNOV.EditValueChanged
        CalcolaTotaleCapitali()

    End Sub

    Private Sub valDIC_EditValueChanged(sender As Object, e As EventArgs) Handles valDIC.EditValueChanged
        CalcolaTotaleCapitali()

    End Sub
    ''' <summary>
    ''' Returns without changing the total while cRendering is True, so changes made during loading
    ''' or clearing leave valTotaleCapitale untouched until the flag drops.
    ''' </summary>
    Public Sub CalcolaTotaleCapitali()
        If cRendering <> False Then Exit Sub
        Dim vTotale As Decimal = valGEN.Value + valFEB.Value + valMAR.Value + valAPR.Value + valMAG.Value + valGIU.Value _
            + valLUG.Value + valAGO.Value + valSET.Value + valOTT.Value + valNOV.Value + valDIC.Value
        valTotaleCapitale.Value = vTotale

    End Sub
    ''' <summary>
    ''' Same guard and summing as CalcolaTotaleCapitali, applied to the twelve finance-charge
    ''' editors.
    ''' </summary>
    Public Sub CalcolaTotaleOneri()
        If cRendering <> False Then Exit Sub
        Dim vTotale As Decimal = valGENo.Value + valFEBo.Value + valMARo.Value + valAPRo.Value + valMAGo.Value + valGIUo.Value _
            + valLUGo.Value + valAGOo.Value + valSETo.Value + valOTTo.Value + valNOVo.Value + valDICo.Value
        valTotaleOneriFinanziari.Value = vTotale

    End Sub

    ''' <summary>
    ''' F10 confirms and saves; F9 cancels without saving.
    ''' </summary>
    Private Sub frmEditRigaPrevisionale_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then Conferma()
        If e.KeyCode = Keys.F9 Then ANNULLA()
    End Sub

    ''' <summary>
    ''' Each finance-charge editor's change handler only recomputes the finance-charge total.
    ''' </summary>
    Private Sub valGENo_EditValueChanged(sender As Object, e As EventArgs) Handles valGENo.EditValueChanged
        CalcolaTotaleOneri()

    End Sub

    Private Sub valFEBo_EditValueChanged(sender As Object, e As EventArgs) Handles valFEBo.EditValueChanged
        CalcolaTotaleOneri()

    End Sub

    Private Sub valMARo_EditValueChanged(sender As Object, e As EventArgs) Handles valMARo.EditValueChanged
        CalcolaTotaleOneri()

    End Sub

    Private Sub valAPRo_EditValueChanged(sender As Object, e As EventArgs) Handles valAPRo.EditValueChanged
        CalcolaTotaleOneri()

    End Sub

    Private Sub valMAGo_EditValueChanged(sender As Object, e As EventArgs) Handles valMAGo.EditValueChanged
        CalcolaTotaleOneri()

    End Sub

    Private Sub valGIUo_EditValueChanged(sender As Object, e As EventArgs) Handles valGIUo.EditValueChanged
        CalcolaTotaleOneri()

    End Sub

    Private Sub valLUGo_EditValueChanged(sender As Object, e As EventArgs) Handles valLUGo.EditValueChanged
        CalcolaTotaleOneri()

    End Sub

    Private Sub valAGOo_EditValueChanged(sender As Object, e As EventArgs) Handles valAGOo.EditValueChanged
        CalcolaTotaleOneri()

    End Sub

    Private Sub valSETo_EditValueChanged(sender As Object, e As EventArgs) Handles valSETo.EditValueChanged
        CalcolaTotaleOneri()

    End Sub

    Private Sub valOTTo_EditValueChanged(sender As Object, e As EventArgs) Handles valOTTo.EditValueChanged
        CalcolaTotaleOneri()

    End Sub

    Private Sub valNOVo_EditValueChanged(sender As Object, e As EventArgs) Handles valNOVo.EditValueChanged
        CalcolaTotaleOneri()

    End Sub

    Private Sub valDICo_EditValueChanged(sender As Object, e As EventArgs) Handles valDICo.EditValueChanged
        CalcolaTotaleOneri()

    End Sub

    ''' <summary>
    ''' Runs on every activation, not only the first, so focus returns to the January principal each
    ''' time the form is shown again.
    ''' </summary>
    Private Sub frmEditRigaFinanziamento_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.valGEN.Focus()
    End Sub
End Class
