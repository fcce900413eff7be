' Loads the rows of one import from IMPORTAZIONI_RIGHE into two grids, one for rows with CE=1 and
' one for rows with SP=1, and lets the user re-import them from an Excel workbook or edit single
' rows. Setting ID_IMPORTAZIONE resets the row flags and calls AggiornaDati. That call rebinds
' each grid, recomputes the CE/SP "elaborabile" flags from unmatched rows and repaints the
' coloured status panels. The SP path also runs the balance check. The import button confirms
' replacement, deletes the old rows and passes each section to frmVisualizzaImportazione before
' reloading. The two closing buttons only set Tag to "C" or "A" and hide the form, so the caller
' reads the properties afterwards.
Imports System.ComponentModel

Partial Public Class frmEditImportazione
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each DataSet holds a single table, "documenti", rebuilt by BindDataCE/BindDataSP. IdCE and
    ''' IdSP read Tables(0), so a grid must be bound before its Id function is called.
    ''' </summary>
    Dim dsCE As New DataSet
    Dim dsSP As New DataSet
    ''' <summary>
    ''' Concatenated into every SQL statement in this form. It stays 0 until the ID_IMPORTAZIONE
    ''' property is set.
    ''' </summary>
    Dim cIdImportazione As Long = 0
    Dim cImportazioneRiga As New clsIMPORTAZIONI_RIGHE
    Dim cIdAzienda As Long = 0
    Dim cIdTemplate As Long = 0
    ''' <summary>
    ''' Status flags shown by the panels. cCE and cSP become True here only after an import dialog
    ''' closes, and otherwise come from the caller through the properties.
    ''' </summary>
    Dim cCE As Boolean = False
    Dim cSP As Boolean = False
    Dim cCEElaborabile As Boolean = False
    Dim cSPElaborabile As Boolean = False
    Dim cCEElaborato As Boolean = False
    Dim cSPElaborato As Boolean = False
    ''' <summary>
    ''' Filled from the company record and used as the file dialog's start folder when it is not
    ''' blank.
    ''' </summary>
    Dim cPercorsoPredefinito As String = ""
    ''' <summary>
    ''' Written only by VerificaQuadratura and exposed through SP_QUADRATO.
    ''' </summary>
    Dim cSPQuadrato As Boolean = False
    ''' <summary>
    ''' Taken from the company's ID_BPE_VER. It is passed as the PdC id to both import dialogs and
    ''' to the row editor.
    ''' </summary>
    Dim cIdBpC As Long = 0

    Public Property ID_IMPORTAZIONE As Long
        Get
            Return cIdImportazione
        End Get
        Set(value As Long)
            cIdImportazione = value
            ' The id is stored before these statements because they are built from it. Every row
            ' of the import gets FLAG=0, and AI_POWERED is set to 0 where it is NULL.
            FunzionidiBase.EseguiSql("UPDATE IMPORTAZIONI_RIGHE SET FLAG=0 WHERE ID_IMPORTAZIONE=" & cIdImportazione.ToString)
            FunzionidiBase.EseguiSql("UPDATE IMPORTAZIONI_RIGHE SET AI_POWERED=0 WHERE ISNULL(AI_POWERED,'')='' AND ID_IMPORTAZIONE=" & cIdImportazione.ToString)
            ' The reload repaints the panels from cCE/cSP and the other flags, so the caller
            ' should set those properties before ID_IMPORTAZIONE or the panels show stale colours.
            AggiornaDati()
        End Set
    End Property

    Public Property ID_AZIENDA As Long
        Get
            Return cIdAzienda
        End Get
        Set(value As Long)
            cIdAzienda = value
            ' Anything not greater than 0 only blanks the button. A positive id that Locate does
            ' not find leaves the button text, folder and cIdBpC as they were.
            If value > 0 Then
                Dim az As New clsAZIENDE
                az.Locate(value)
                If az.SELEZIONATO Then
                    cIdBpC = az.ID_BPE_VER
                    btnAzienda.Text = az.AZIENDA
                    cPercorsoPredefinito = az.CARTELLA_PREDEFINITA
                    ' The template is assigned through the property so its button text updates
                    ' too. Template rows whose ID_IMPORTAZIONE is NULL are then set to 0.
                    If az.ID_TEMPLATE > 0 Then
                        ID_TEMPLATE = az.ID_TEMPLATE
                        FunzionidiBase.EseguiSql("UPDATE TEMPLATE_RIGHE SET ID_IMPORTAZIONE=0 WHERE ID_TEMPLATE=" & az.ID_TEMPLATE.ToString & " AND ISNULL(ID_IMPORTAZIONE,'')=''")
                    End If
                    ' Also sets the shared xIdPdC to the same value as cIdBpC.
                    xIdPdC = az.ID_BPE_VER
                End If
            Else
                btnAzienda.Text = ""
            End If
        End Set
    End Property

    Public Property ID_TEMPLATE As Long
        Get
            Return cIdTemplate
        End Get
        Set(value As Long)
            cIdTemplate = value
            ' The button shows the template description when it is found and is blanked for ids of
            ' 0 or less. If the id is not found, the previous text remains.
            If value > 0 Then
                Dim tmpl As New clsTEMPLATE
                tmpl.Locate(value)
                If tmpl.SELEZIONATO Then
                    btnTemplate.Text = tmpl.DESCRIZIONE
                End If
            Else
                btnTemplate.Text = ""
            End If
        End Set
    End Property

    Public Property DATA As Date
        Get
            Return dtData.DateTime
        End Get
        Set(value As Date)
            dtData.DateTime = value
        End Set
    End Property

    Public Property DESCRIZIONE As String
        Get
            Return txtDescrizione.Text
        End Get
        Set(value As String)
            txtDescrizione.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The flag setters only store the value and repaint nothing. VisualizzaPannelliCE/SP or
    ''' AggiornaDati must run for the panels to reflect a change.
    ''' </summary>
    Public Property CE As Boolean
        Get
            Return cCE
        End Get
        Set(value As Boolean)
            cCE = value
        End Set
    End Property

    Public Property SP As Boolean
        Get
            Return cSP
        End Get
        Set(value As Boolean)
            cSP = value
        End Set
    End Property

    Public Property CE_ELABORABILE As Boolean
        Get
            Return cCEElaborabile
        End Get
        Set(value As Boolean)
            cCEElaborabile = value
        End Set
    End Property

    Public Property SP_ELABORABILE As Boolean
        Get
            Return cSPElaborabile
        End Get
        Set(value As Boolean)
            cSPElaborabile = value
        End Set
    End Property

    Public Property CE_ELABORATO As Boolean
        Get
            Return cCEElaborato
        End Get
        Set(value As Boolean)
            cCEElaborato = value
        End Set
    End Property

    Public Property SP_ELABORATO As Boolean
        Get
            Return cSPElaborato
        End Get
        Set(value As Boolean)
            cSPElaborato = value
        End Set
    End Property

    Public Property SP_QUADRATO As Boolean
        Get
            Return cSPQuadrato
        End Get
        Set(value As Boolean)
            cSPQuadrato = value
        End Set
    End Property

    ''' <summary>
    ''' Reloads both grids, CE first and then SP. Each reload ends by repainting its own panels.
    ''' </summary>
    Public Sub AggiornaDati()
        AggiornaDatiCE()
        AggiornaDatiSP()
    End Sub


    Private Sub frmEditImportazione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Public Sub New()

        InitializeComponent()
        ' A new import defaults to today's date with no time part.
        dtData.DateTime = Now.Date

        Me.GridViewCE.OptionsSelection.MultiSelect = True
        Me.GridViewCE.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect

        ' Rows are picked through a checkbox column. Clicking elsewhere in a row clears the
        ' checkbox selection.
        Me.GridViewCE.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = True

        Me.GridViewSP.OptionsSelection.MultiSelect = True
        Me.GridViewSP.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect

        Me.GridViewSP.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = True
    End Sub


    Public Sub AggiornaDatiCE()
        ' The filter is cleared so that a column filter left from before cannot hide reloaded
        ' rows.
        GridViewCE.ClearColumnsFilter()
        Dim CampoOrdinamento As String = ""
        ' The right outer joins keep every import row even when ID_BPE_PC matches no BPE_PC
        ' record. Such rows come back with NULL CONTO_BPE, DESCRIZIONE_BPE and CATEGORIA.
        Dim vsql = "SELECT        TOP (100) PERCENT dbo.IMPORTAZIONI_RIGHE.ID, dbo.IMPORTAZIONI_RIGHE.AI_POWERED, dbo.IMPORTAZIONI_RIGHE.ABBINATO, dbo.IMPORTAZIONI_RIGHE.CONTO, dbo.IMPORTAZIONI_RIGHE.DESCRIZIONE, dbo.IMPORTAZIONI_RIGHE.IMPORTO, dbo.IMPORTAZIONI_RIGHE.FLAG,
                         dbo.BPE_PC.CONTO AS CONTO_BPE, dbo.BPE_PC.DESCRIZIONE AS DESCRIZIONE_BPE, dbo.BPE_CAT.CATEGORIA
FROM            dbo.BPE_CAT RIGHT OUTER JOIN
                         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
                         dbo.IMPORTAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC
WHERE        (dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE = " & cIdImportazione.ToString & ") AND (dbo.IMPORTAZIONI_RIGHE.CE = 1)"
        vsql = vsql & " ORDER BY dbo.IMPORTAZIONI_RIGHE.ID"

        BindDataCE(vsql)

        ' Only recomputed when the grid has rows; with an empty grid cCEElaborabile keeps its
        ' previous value. Example: three CE rows, one with ABBINATO=0, gives False; once all three
        ' are matched it gives True.
        If IdCE() > 0 Then
            If FunzionidiBase.VerificaEsistenzaSQL("SELECT ID FROM IMPORTAZIONI_RIGHE WHERE ABBINATO=0 AND ID_IMPORTAZIONE=" & cIdImportazione.ToString & " AND CE=1") Then
                cCEElaborabile = False
            Else
                cCEElaborabile = True
            End If
        End If
        VisualizzaPannelliCE()
    End Sub


    ''' <summary>
    ''' Green means the flag is set and dark red means it is not, one panel for each of the three CE
    ''' flags.
    ''' </summary>
    Public Sub VisualizzaPannelliCE()
        If cCE Then
            pbCEImportato.BackColor = Color.DarkGreen
        Else
            pbCEImportato.BackColor = Color.DarkRed
        End If
        If cCEElaborabile Then
            pbCERiclassificato.BackColor = Color.DarkGreen
        Else
            pbCERiclassificato.BackColor = Color.DarkRed
        End If
        If cCEElaborato Then
            pbCEElaborato.BackColor = Color.DarkGreen
        Else
            pbCEElaborato.BackColor = Color.DarkRed
        End If

    End Sub
    Public Sub VisualizzaPannelliSP()
        If cSP Then
            pbSPImportato.BackColor = Color.DarkGreen
        Else
            pbSPImportato.BackColor = Color.DarkRed
        End If
        If cSPElaborabile Then
            pbSPRiclassificato.BackColor = Color.DarkGreen
        Else
            pbSPRiclassificato.BackColor = Color.DarkRed
        End If
        If cSPElaborato Then
            pbSPElaborato.BackColor = Color.DarkGreen
        Else
            pbSPElaborato.BackColor = Color.DarkRed
        End If
        ' The balance panel and status text appear only once SP data is present.
        If cSP Then
            VerificaQuadratura()
        Else
            pbQuadratura.Visible = False
            lblStatus.Text = ""
        End If
    End Sub


    Public Sub VerificaQuadratura()
        If Not cSP Then
            pbQuadratura.Visible = False
            lblStatus.Text = ""
        End If
        ' Balanced when the SP rows sum to 0. Otherwise it is balanced only if CE data exists and
        ' all rows of the import, CE and SP together, sum to 0. Example: SP sum 500 and CE sum
        ' -500 gives a total of 0, so it is balanced. With no CE data the same 500 is not
        ' balanced.
        If FunzionidiBase.TotaleTabella("SELECT SUM(IMPORTO) AS Somma FROM IMPORTAZIONI_RIGHE WHERE ID_IMPORTAZIONE=" & cIdImportazione.ToString & " AND SP=1") <> 0 Then
            If Not cCE Then
                pbQuadratura.BackColor = Color.DarkRed
                lblStatus.Text = "Stato patrimoniale non quadrato"
                pbQuadratura.Visible = True
                cSPQuadrato = False
            Else
                If FunzionidiBase.TotaleTabella("SELECT SUM(IMPORTO) AS Somma FROM IMPORTAZIONI_RIGHE WHERE ID_IMPORTAZIONE=" & cIdImportazione.ToString) = 0 Then
                    pbQuadratura.BackColor = Color.DarkGreen
                    lblStatus.Text = "Stato patrimoniale quadrato"
                    pbQuadratura.Visible = True
                    cSPQuadrato = True
                Else
                    pbQuadratura.BackColor = Color.DarkRed
                    lblStatus.Text = "Stato patrimoniale non quadrato"
                    pbQuadratura.Visible = True
                    cSPQuadrato = False
                End If

            End If

        Else
            pbQuadratura.BackColor = Color.DarkGreen
            lblStatus.Text = "Stato patrimoniale quadrato"
            pbQuadratura.Visible = True
            cSPQuadrato = True
        End If
    End Sub


    Public Sub AggiornaDatiSP()
        ' Mirrors AggiornaDatiCE for rows with SP=1. The rows are joined the same way, and an
        ' empty grid leaves cSPElaborabile unchanged.
        GridViewSP.ClearColumnsFilter()
        Dim CampoOrdinamento As String = ""
        Dim vsql = "SELECT        TOP (100) PERCENT dbo.IMPORTAZIONI_RIGHE.ID, dbo.IMPORTAZIONI_RIGHE.AI_POWERED, dbo.IMPORTAZIONI_RIGHE.ABBINATO, dbo.IMPORTAZIONI_RIGHE.CONTO, dbo.IMPORTAZIONI_RIGHE.DESCRIZIONE, dbo.IMPORTAZIONI_RIGHE.IMPORTO,  dbo.IMPORTAZIONI_RIGHE.FLAG,
                         dbo.BPE_PC.CONTO AS CONTO_BPE, dbo.BPE_PC.DESCRIZIONE AS DESCRIZIONE_BPE, dbo.BPE_CAT.CATEGORIA
FROM            dbo.BPE_CAT RIGHT OUTER JOIN
                         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
                         dbo.IMPORTAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC
WHERE        (dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE = " & cIdImportazione & ") AND (dbo.IMPORTAZIONI_RIGHE.SP = 1)"
        vsql = vsql & " ORDER BY dbo.IMPORTAZIONI_RIGHE.ID"

        Me.BindDataSP(vsql)
        ' True only when no SP row of this import has ABBINATO=0.
        If IdSP() > 0 Then
            If FunzionidiBase.VerificaEsistenzaSQL("SELECT ID FROM IMPORTAZIONI_RIGHE WHERE ABBINATO=0 AND ID_IMPORTAZIONE=" & cIdImportazione.ToString & " AND SP=1") Then
                cSPElaborabile = False
            Else
                cSPElaborabile = True
            End If
        End If
        VisualizzaPannelliSP()
    End Sub

    Private Sub PuntaRecordSP(ByVal vid As Long)
        ' Find returns -1 when the ID is not in the list, which gives no row handle.
        Dim cm As CurrencyManager = Me.BindingContext(GridSP.DataSource, GridSP.DataMember)
        ' The ID column is located on the bound list itself, so Find returns a data-source index.
        ' GetRowHandle then converts that index into the grid's row handle.
        Dim pv As PropertyDescriptor = cm.GetItemProperties()("ID")
        Dim pc As Integer = CType(cm.List, IBindingList).Find(pv, vid)
        GridViewSP.FocusedRowHandle = GridViewSP.GetRowHandle(pc)
    End Sub

    Private Sub BindDataSP(Optional ByVal vTesto As String = "")
        ' Clear empties the rows of every table in the DataSet. AggiungiTabella then refills
        ' "documenti"; when no query is passed it uses a fallback query on parametri.
        dsSP.Clear()
        Dim cmd As String = ""
        If Len(vTesto) > 0 Then
            cmd = vTesto
        Else
            cmd = "Select * from parametri order by id"
        End If
        AggiungiTabella(dsSP, "documenti", cmd)

        ' DataSource is set to Nothing first so the grid fully rebinds to the refilled DataSet.
        Me.GridSP.DataSource = Nothing
        Me.GridSP.DataSource = dsSP
        Me.GridSP.DataMember = "documenti"
        Me.GridSP.Views(0).RefreshData()
    End Sub

    Friend Function IdSP() As Long
        If dsSP.Tables(0).Rows.Count > 0 Then
            ' Returns the ID of the focused row, or 0 when the table is empty.
            Return GridViewSP.GetRowCellValue(GridViewSP.FocusedRowHandle, "ID")
        Else
            Return 0
        End If
    End Function


    Private Sub PuntaRecordCE(ByVal vid As Long)
        ' Same lookup as PuntaRecordSP, applied to the CE grid.
        Dim cm As CurrencyManager = Me.BindingContext(GridCE.DataSource, GridCE.DataMember)
        Dim pv As PropertyDescriptor = cm.GetItemProperties()("ID")
        Dim pc As Integer = CType(cm.List, IBindingList).Find(pv, vid)
        GridViewCE.FocusedRowHandle = GridViewCE.GetRowHandle(pc)
    End Sub

    Private Sub BindDataCE(Optional ByVal vTesto As String = "")
        dsCE.Clear()
        Dim cmd As String = ""
        If Len(vTesto) > 0 Then
            cmd = vTesto
        Else
            cmd = "Select * from parametri order by id"
        End If
        AggiungiTabella(dsCE, "documenti", cmd)

        Me.GridCE.DataSource = Nothing
        Me.GridCE.DataSource = dsCE
        Me.GridCE.DataMember = "documenti"
        Me.GridCE.Views(0).RefreshData()
    End Sub

    Friend Function IdCE() As Long
        ' Returns 0 for an empty CE grid, which AbbinaCe and AggiornaDatiCE treat as "nothing to
        ' do".
        If dsCE.Tables(0).Rows.Count > 0 Then
            Return GridViewCE.GetRowCellValue(GridViewCE.FocusedRowHandle, "ID")
        Else
            Return 0
        End If
    End Function

    Private Sub SimpleButton39_Click(sender As Object, e As EventArgs) Handles SimpleButton39.Click
        Dim Idmodello As Long = 0
        ' The mode dialog opens only when an active IMPORTATORI row exists for xAppIDCODE. It
        ' starts from the importer of the company in the shared xIdAzienda, not cIdAzienda, and
        ' its chosen value is read back. Otherwise Idmodello stays 0.
        If RowCountSqlGenerico("SELECT ID FROM dbo.IMPORTATORI WHERE ATTIVO=1 AND IDCODE='" & xAppIDCODE & "'") > 0 Then
            Dim az As New clsAZIENDE
            az.Locate(xIdAzienda)
            Idmodello = az.ID_IMPORTATORE
            Dim frmNewModalita As New frmModalitaImportazione
            frmNewModalita.ID_IMPORTATORE = Idmodello
            frmNewModalita.ShowDialog()
            Idmodello = frmNewModalita.ID_IMPORTATORE
            frmNewModalita.Close()
        End If


        Dim importaSP As Boolean = False
        ' SP import is optional, while CE is always imported. If existing data of either kind is
        ' present, declining to replace it ends the whole operation before any file is chosen.
        If MsgBox("Importare contemporaneamente anche i dati dello Stato Patrimoniale ?", MsgBoxStyle.YesNo, cApplicationName) = MsgBoxResult.Yes Then
            importaSP = True
            If cSP Then
                If MsgBox("I dati dello Stati Patrimoniale sono già presenti. Cancellarli ed effettuare una nuova importazione ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, cApplicationName) = MsgBoxResult.Yes Then
                    Dim elimina As New clsELABORAZIONI
                    ' Elimina runs only when a clsELABORAZIONI record is found for this import id.
                    ' Then both "elaborato" flags are cleared, because CE and SP share that
                    ' processing.
                    elimina.Locate(cIdImportazione)
                    If elimina.SELEZIONATO Then
                        elimina.Elimina(cIdImportazione)
                        cSPElaborabile = False
                        cSPElaborato = False
                        cCEElaborato = False
                    End If
                Else
                    Exit Sub
                End If
            End If
        End If


        If cCE Then
            If MsgBox("I dati del Conto Economico sono già presenti. Cancellarli ed effettuare una nuova importazione ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, cApplicationName) = MsgBoxResult.Yes Then
                Dim elimina As New clsELABORAZIONI
                elimina.Locate(cIdImportazione)
                If elimina.SELEZIONATO Then
                    elimina.Elimina(cIdImportazione)
                    cCEElaborabile = False
                    cCEElaborato = False
                    cSPElaborato = False
                End If
            Else
                Exit Sub
            End If
        End If
        ' CE rows are deleted only once the workbook has opened. SP rows are deleted only
        ' after the CE import has run.

        If Len(Trim(cPercorsoPredefinito)) > 0 Then OpenFileDialog.InitialDirectory = cPercorsoPredefinito
        OpenFileDialog.Filter = "Cartella di lavoro Excel|*.xlsx|File Excel|*.xls"
        OpenFileDialog.Title = "File con dati di bilancio"
        ' Nothing is deleted unless a file is chosen and ApriWorkbook returns True. Any exception
        ' restores the cursor and shows a generic error message.
        If OpenFileDialog.ShowDialog = DialogResult.OK Then
            Try
                If ApriWorkbook(OpenFileDialog.FileName) Then
                    FunzionidiBase.EseguiSql("DELETE FROM IMPORTAZIONI_RIGHE WHERE ID_IMPORTAZIONE=" & cIdImportazione.ToString & " AND CE=1")
                    Me.Cursor = Cursors.WaitCursor

                    ' The AI checkbox and the company's cIdBpC are passed on. The same values are
                    ' used for the SP import that follows.
                    ImportaDatiCE(Idmodello, chkImportaAutomaticamenteAI.Checked, cIdBpC)

                    If importaSP Then
                        FunzionidiBase.EseguiSql("DELETE FROM IMPORTAZIONI_RIGHE WHERE ID_IMPORTAZIONE=" & cIdImportazione.ToString & " AND SP=1")
                        ImportaDatiSP(Idmodello, chkImportaAutomaticamenteAI.Checked, cIdBpC)
                    End If
                    Me.Cursor = Cursors.Default
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox("Errore nell'apertura del file con i dati da importare", MsgBoxStyle.Critical, xApplicationName)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Shows the dialog modally for CE only. After it closes, cCE is set to True whatever the
    ''' dialog did, FLAG is reset on CE rows and the grid is reloaded.
    ''' </summary>
    Sub ImportaDatiCE(ByVal vIdModello As Long, ByVal vAiPowered As Boolean, ByVal vIdPdC As Long)
        Dim frm As New frmVisualizzaImportazione
        frm.CE = True
        frm.SP = False
        frm.ID_TEMPLATE = cIdTemplate
        frm.ID_IMPORTAZIONE = cIdImportazione
        frm.ID_MODELLO = vIdModello
        frm.ID_PDC = vIdPdC
        frm.AI_MODEL = vAiPowered
        frm.AI_SEARCH_FULL = chkAI_FullOnly.Checked
        frm.ShowDialog()
        cCE = True
        FunzionidiBase.EseguiSql("UPDATE IMPORTAZIONI_RIGHE SET FLAG=0 WHERE CE=1 AND ID_IMPORTAZIONE=" & cIdImportazione.ToString)
        AggiornaDatiCE()
    End Sub

    ''' <summary>
    ''' Same flow as ImportaDatiCE for SP rows. xcl.VaiANumeroFoglio(0) is called on the open
    ''' workbook before the dialog is shown.
    ''' </summary>
    Sub ImportaDatiSP(ByVal vIdModello As Long, ByVal vAiPowered As Boolean, ByVal vIdPdC As Long)
        xcl.VaiANumeroFoglio(0)
        Dim frm As New frmVisualizzaImportazione
        frm.CE = False
        frm.SP = True
        frm.ID_TEMPLATE = cIdTemplate
        frm.ID_IMPORTAZIONE = cIdImportazione
        frm.ID_MODELLO = vIdModello
        frm.ID_PDC = vIdPdC
        frm.AI_MODEL = vAiPowered
        frm.AI_SEARCH_FULL = chkAI_FullOnly.Checked
        frm.ShowDialog()
        cSP = True
        FunzionidiBase.EseguiSql("UPDATE IMPORTAZIONI_RIGHE SET FLAG=0 WHERE SP=1 AND ID_IMPORTAZIONE=" & cIdImportazione.ToString)
        AggiornaDatiSP()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' A blank or whitespace-only description blocks confirmation.
        If Len(Trim(txtDescrizione.Text)) = 0 Then
            MsgBox("Inserire la descrizione per l'importazione", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        ' Hide keeps the form alive so the caller can check Tag ("C" confirms, "A" cancels) and
        ' still read the properties.
        Tag = "C"
        Hide()
    End Sub


    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Tag = "A"
        Hide()
    End Sub

    Private Sub GridCE_Click(sender As Object, e As EventArgs) Handles GridCE.Click
    End Sub

    Private Sub GridCE_DoubleClick(sender As Object, e As EventArgs) Handles GridCE.DoubleClick
        AbbinaCe()
    End Sub


    ''' <summary>
    ''' Edits the focused CE row in clsIMPORTAZIONI_RIGHE.Edit, passing the template, cIdBpC and the
    ''' AI-search checkbox. It exits when the grid is empty.
    ''' </summary>
    Sub AbbinaCe()
        If IdCE = 0 Then Exit Sub
        Dim id As Long = IdCE()
        Dim rec As New clsIMPORTAZIONI_RIGHE
        rec.Locate(id)
        rec.Edit(cIdTemplate, cIdBpC, chkAiSearch.Checked)
        ' The reload rebinds the grid and loses the focus, so the edited row is refocused by its
        ' ID afterwards.
        AggiornaDatiCE()
        PuntaRecordCE(id)
    End Sub

End Class
