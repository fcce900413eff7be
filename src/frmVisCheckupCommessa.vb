' Fills a spreadsheet template with one company's accounting data: the last-period elaboration, up
' to four prior-year balances (each taken from an elaboration or from a simplified XBRL balance),
' a budget, a reclassification report and three 60-month forecast blocks. A control sheet named
' BCTool inside the workbook says where each block goes: for a given row, column F holds the
' target sheet name, G the start column and H the start row, and a zero in column A disables the
' matching option. The user picks sources through the Seleziona methods, which store IDs in the
' cId fields, with 0 meaning nothing chosen. SimpleButton27_Click then calls the Inserisci methods
' in a fixed order; most of them read their BCTool row and write query results cell by cell while
' driving the pb1 progress bar. Report rows are staged in REPORT_RICLASSIFICAZIONI under
' cIdReport, pivoted back out, and deleted after the workbook is saved.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports System.IO
Imports System.IO.Compression

Public Class frmVisCheckupCommessa
    ''' <summary>
    ''' Path passed to moduliExcel.SalvaWorkbook at the end of a run; assigning it through NOMEFILE
    ''' also runs ControllaFile.
    ''' </summary>
    Dim cNomeFile As String = ""
    Dim cNomeModello As String = ""
    ''' <summary>
    ''' Company that every data query filters on; set through ID_AZIENDA.
    ''' </summary>
    Dim cIdAzienda As Long = 0
    Dim cAziende As New clsAZIENDE
    Dim cElab As New clsELABORAZIONI
    Dim cImportazioni As New clsIMPORTAZIONI
    Dim cBudget As New clsBUDGET
    ''' <summary>
    ''' Selected source IDs for the last period and the four prior years. A value of 0 means no
    ''' selection, and SimpleButton27_Click skips any slot still at 0 even when its checkbox is
    ''' ticked.
    ''' </summary>
    Dim cIdUltimoCESP As Long = 0
    Dim cIdBilancioN1 As Long = 0
    Dim cIdBilancioN2 As Long = 0
    Dim cIdBilancioN3 As Long = 0
    Dim cIdBilancioN4 As Long = 0
    ''' <summary>
    ''' Selected budget ID; 0 means none, and the budget step is then skipped.
    ''' </summary>
    Dim cIdBudget As Long = 0
    Dim cBilancioSemplificato As New clsBILANCI_SEMP
    ''' <summary>
    ''' Month keys in yyyyMM form at indices 1 to 60, filled by CreaNomiColonna; index 0 stays
    ''' unset. They serve both as the PIVOT column list and as the column names read back from the
    ''' pivot row, so the two must stay identical.
    ''' </summary>
    Dim cNomiColonne(60) As String
    ''' <summary>
    ''' Bracketed, comma-separated copy of cNomiColonne, for example "([202412],[202501],...)",
    ''' spliced into the FOR DATA IN clause of each forecast query.
    ''' </summary>
    Dim cStringaColonne As String = ""
    ''' <summary>
    ''' Tested before each forecast block. While it is False, the month keys are rebuilt from
    ''' dtData; SelezionaN1 sets it back to False.
    ''' </summary>
    Dim cFlagColonne As Boolean = False
    ''' <summary>
    ''' One report ID per form instance, taken from GetNextTicket when the form is built. Every
    ''' staging row of a run carries this ID, and the same ID drives the final DELETE.
    ''' </summary>
    Dim cIdReport As Long = Variabili.xSys.GetNextTicket(0)

    ''' <summary>
    ''' Builds 60 month keys that start with the month after vDataElaborazione, rolling the year
    ''' over when the month passes 12. Example: 15 Nov 2024 gives 202412 at index 1, 202501 at index
    ''' 2 and 202911 at index 60, with cStringaColonne equal to "([202412],[202501],...,[202911])".
    ''' </summary>
    Public Sub CreaNomiColonna(vDataElaborazione As Date)
        Dim k As Integer
        Dim cAnno As Short = Year(vDataElaborazione)
        Dim cMese As Short = Month(vDataElaborazione)
        Dim cVirgola As Boolean = False

        cStringaColonne = "("

        For k = 1 To 60
            ' The month is incremented before it is used, so the month of the elaboration date
            ' itself never becomes a key.
            cMese = cMese + 1
            If cMese = 13 Then
                cAnno = cAnno + 1
                cMese = 1
            End If
            ' cVirgola keeps the comma off the first entry, so the list has no leading separator.
            If cVirgola = True Then
                cStringaColonne = cStringaColonne & ","
            End If
            cNomiColonne(k) = cAnno.ToString("0000") & cMese.ToString("00")
            cStringaColonne = cStringaColonne & "[" & cNomiColonne(k) & "]"
            cVirgola = True
        Next

        cStringaColonne = cStringaColonne & ")"

    End Sub

    ''' <summary>
    ''' Setting the file also re-checks the template at once, so the workbook must already be
    ''' readable through xcl by the time this is assigned.
    ''' </summary>
    Public WriteOnly Property NOMEFILE As String
        Set(value As String)
            cNomeFile = value
            ControllaFile()
        End Set
    End Property
    ''' <summary>
    ''' Stores the template name and shows it as the window title.
    ''' </summary>
    Public WriteOnly Property NOMEMODELLO As String
        Set(value As String)
            cNomeModello = value
            Me.Text = cNomeModello
        End Set
    End Property
    ''' <summary>
    ''' Locates the company record before showing its name. The forecast and budget queries later
    ''' read ID_BPE_VER from cAziende, so this must be set before an export runs.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
            cAziende.Locate(value)
            btnAzienda.Text = cAziende.AZIENDA
        End Set
    End Property
    ''' <summary>
    ''' Reads the column-A flags on BCTool and disables each option whose flag is 0: A4 for the last
    ''' period, A9 to A12 for the four prior years, A19 for the budget. It only ever disables; a box
    ''' disabled for one file stays disabled if another file is assigned later on the same form.
    ''' </summary>
    Public Sub ControllaFile()
        xcl.VaiAFoglio("BCtool")
        If xcl.LeggiNumero("A4") = 0 Then
            chkUltimoCESP.Enabled = False
        End If
        If xcl.LeggiNumero("A9") = 0 Then
            chkBilancioN1.Enabled = False
        End If
        If xcl.LeggiNumero("A10") = 0 Then
            chkBilancioN2.Enabled = False
        End If
        If xcl.LeggiNumero("A11") = 0 Then
            chkBilancioN3.Enabled = False
        End If
        If xcl.LeggiNumero("A12") = 0 Then
            chkBilancioN4.Enabled = False
        End If
        If xcl.LeggiNumero("A19") = 0 Then
            CheckEdit1.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Defaults the reference year and date to today and labels the prior-year checkboxes from that
    ''' year.
    ''' </summary>
    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' Aggiungere le istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        intAnno.Value = Now.Year
        dtData.DateTime = Now.Date

        AggiornaLabelAnni()
    End Sub

    Private Sub btnAzienda_EditValueChanged(sender As Object, e As EventArgs) Handles btnAzienda.EditValueChanged

    End Sub

    Private Sub chkUltimoCESP_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub chkBilancioN1_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
    Private Sub chkBilancioN2_CheckedChanged(sender As Object, e As EventArgs)
        panelUltimoCESP2.Visible = chkBilancioN2.Checked
        If panelUltimoCESP2.Visible = False Then
            ButtonEdit7.Text = ""
            cIdBilancioN2 = 0
        End If

    End Sub
    Private Sub chkBilancioN4_CheckedChanged(sender As Object, e As EventArgs)
        panelUltimoCESP4.Visible = chkBilancioN4.Checked

        If panelUltimoCESP4.Visible = False Then
            ButtonEdit5.Text = ""
            cIdBilancioN4 = 0
        Else
            If chkBilancioN4.Checked = True And cIdBilancioN4 = 0 Then
            End If
        End If
    End Sub
    Private Sub chkBudget_CheckedChanged(sender As Object, e As EventArgs)
        panelBudget.Visible = CheckEdit1.Checked
        If panelBudget.Visible = False Then
            ButtonEdit6.Text = ""
            cIdBudget = 0
        Else
            If CheckEdit1.Checked = True And cIdBudget = 0 Then
                SelezionaBudget()
            End If
        End If
    End Sub

    ''' <summary>
    ''' RadioAnno1 index 0 picks an elaboration through cElab; any other index picks a simplified
    ''' balance. The chosen ID goes to cIdBilancioN1 and its label to ButtonEdit2. An elaboration
    ''' already held by N-2, N-3, N-4 or the last period is refused and the slot is cleared, so one
    ''' elaboration never fills two columns; the XBRL branch makes no such check.
    ''' </summary>
    Public Sub SelezionaN1()
        If RadioAnno1.SelectedIndex = 0 Then
            cElab.SelezionaPronte(cIdAzienda, True)
            If cElab.SELEZIONATO Then
                ' The description shown comes from the IMPORTAZIONI record located with the
                ' elaboration ID, so elaboration and import share the same key here.
                cImportazioni.Locate(cElab.ID)
                cIdBilancioN1 = cElab.ID
                If cIdBilancioN1 = cIdBilancioN2 Or cIdBilancioN1 = cIdBilancioN3 Or cIdBilancioN1 = cIdBilancioN4 Or cIdBilancioN1 = cIdUltimoCESP Then
                    MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, Variabili.cApplicationName)
                    cIdBilancioN1 = 0
                    ButtonEdit2.Text = ""
                    Exit Sub
                End If
                ButtonEdit2.Text = cImportazioni.DESCRIZIONE
                ' Forces CreaNomiColonna to run again before the next forecast block.
                cFlagColonne = False
            End If
        Else
            ' Cancelling the picker leaves the previous N-1 choice and its label unchanged, in
            ' both branches.
            cBilancioSemplificato.Seleziona(cIdAzienda)
            If cBilancioSemplificato.SELEZIONATO Then
                cBilancioSemplificato.Locate(cBilancioSemplificato.ID)
                cIdBilancioN1 = cBilancioSemplificato.ID
                ' XBRL sources are labelled by year-end; a balance dated in 2022 shows as "XBRL
                ' 31/12/2022".
                ButtonEdit2.Text = "XBRL 31/12/" & Year(cBilancioSemplificato.DATA).ToString
            End If
        End If
    End Sub
    ''' <summary>
    ''' Cancel path: disposes xWorkBook and hides the form with Tag "A", unlike the "C" set after a
    ''' completed export.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        xWorkBook.Dispose()
        Me.Tag = "A"
        Me.Hide()
    End Sub
    Private Sub ButtonEdit3_EditValueChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Same selection and duplicate check as SelezionaN1, applied to the N-3 slot and shown in
    ''' ButtonEdit4. It leaves cFlagColonne untouched.
    ''' </summary>
    Public Sub SelezionaN3()
        If RadioAnno3.SelectedIndex = 0 Then
            cElab.SelezionaPronte(cIdAzienda, True)
            If cElab.SELEZIONATO Then
                cImportazioni.Locate(cElab.ID)
                cIdBilancioN3 = cElab.ID
                If cIdBilancioN3 = cIdBilancioN1 Or cIdBilancioN3 = cIdBilancioN2 Or cIdBilancioN3 = cIdBilancioN4 Or cIdBilancioN3 = cIdUltimoCESP Then
                    MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, Variabili.cApplicationName)
                    cIdBilancioN3 = 0
                    ButtonEdit4.Text = ""
                    Exit Sub
                End If
                ButtonEdit4.Text = cImportazioni.DESCRIZIONE

            End If
        Else
            cBilancioSemplificato.Seleziona(cIdAzienda)
            If cBilancioSemplificato.SELEZIONATO Then
                cBilancioSemplificato.Locate(cBilancioSemplificato.ID)
                cIdBilancioN3 = cBilancioSemplificato.ID
                ButtonEdit4.Text = "XBRL 31/12/" & Year(cBilancioSemplificato.DATA).ToString
            End If
        End If
    End Sub
    Private Sub ButtonEdit5_EditValueChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Same selection and duplicate check as SelezionaN1, applied to the N-4 slot and shown in
    ''' ButtonEdit5. It leaves cFlagColonne untouched.
    ''' </summary>
    Public Sub SelezionaN4()
        If RadioAnno4.SelectedIndex = 0 Then
            cElab.SelezionaPronte(cIdAzienda, True)
            If cElab.SELEZIONATO Then
                cImportazioni.Locate(cElab.ID)
                cIdBilancioN4 = cElab.ID
                If cIdBilancioN4 = cIdBilancioN1 Or cIdBilancioN4 = cIdBilancioN2 Or cIdBilancioN4 = cIdBilancioN3 Or cIdBilancioN4 = cIdUltimoCESP Then
                    MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, Variabili.cApplicationName)
                    cIdBilancioN4 = 0
                    ButtonEdit5.Text = ""
                    Exit Sub
                End If
                ButtonEdit5.Text = cImportazioni.DESCRIZIONE

            End If
        Else
            cBilancioSemplificato.Seleziona(cIdAzienda)
            If cBilancioSemplificato.SELEZIONATO Then
                cBilancioSemplificato.Locate(cBilancioSemplificato.ID)
                cIdBilancioN4 = cBilancioSemplificato.ID
                ButtonEdit5.Text = "XBRL 31/12/" & Year(cBilancioSemplificato.DATA).ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picks the last-period elaboration and refuses one already used by a prior-year slot. On
    ''' success, the reference date and year follow the import's date, and the intAnno change
    ''' relabels the prior-year boxes. Example: an import dated 30 Jun 2023 sets the year to 2023
    ''' and labels the boxes Bilancio 2022 down to Bilancio 2019.
    ''' </summary>
    Public Sub SelezionaUltimo()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO Then
            cImportazioni.Locate(cElab.ID)
            cIdUltimoCESP = cElab.ID
            If cIdUltimoCESP = cIdBilancioN1 Or cIdUltimoCESP = cIdBilancioN3 Or cIdUltimoCESP = cIdBilancioN4 Or cIdUltimoCESP = cIdBilancioN2 Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, Variabili.cApplicationName)
                cIdUltimoCESP = 0
                ButtonEdit8.Text = ""
                Exit Sub
            End If
            ButtonEdit8.Text = cImportazioni.DESCRIZIONE
            ' Also moves the start of the 60 forecast months, because CreaNomiColonna reads
            ' dtData.
            dtData.DateTime = cImportazioni.DATA
            intAnno.Value = Year(dtData.DateTime)
        End If
    End Sub
    Private Sub ButtonEdit3_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs)
        SelezionaN2()
    End Sub
    ''' <summary>
    ''' Same selection and duplicate check as SelezionaN1, applied to the N-2 slot and shown in
    ''' ButtonEdit7. It leaves cFlagColonne untouched.
    ''' </summary>
    Public Sub SelezionaN2()
        If RadioAnno2.SelectedIndex = 0 Then
            cElab.SelezionaPronte(cIdAzienda, True)
            If cElab.SELEZIONATO Then
                cImportazioni.Locate(cElab.ID)
                cIdBilancioN2 = cElab.ID

                If cIdBilancioN2 = cIdBilancioN1 Or cIdBilancioN2 = cIdBilancioN3 Or cIdBilancioN2 = cIdBilancioN4 Or cIdBilancioN2 = cIdUltimoCESP Then
                    MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, Variabili.cApplicationName)
                    cIdBilancioN2 = 0
                    ButtonEdit7.Text = ""
                    Exit Sub
                End If
                ButtonEdit7.Text = cImportazioni.DESCRIZIONE
            End If
        Else
            cBilancioSemplificato.Seleziona(cIdAzienda)
            If cBilancioSemplificato.SELEZIONATO Then
                cBilancioSemplificato.Locate(cBilancioSemplificato.ID)
                cIdBilancioN2 = cBilancioSemplificato.ID
                ButtonEdit7.Text = "XBRL 31/12/" & Year(cBilancioSemplificato.DATA).ToString
            End If
        End If
    End Sub

    Private Sub ButtonEdit7_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Runs the export. It returns at once if no source box is ticked. Otherwise it disables both
    ''' buttons and re-enables them in the Finally, even when a step throws. The order matters: the
    ''' date first, then each balance with its report staging, the budget, the pivoted report once
    ''' every ElaboraRiassuntivoCESP call has staged its rows, then the forecast blocks, and finally
    ''' a full recalculation and save.
    ''' </summary>
    Private Sub SimpleButton27_Click(sender As Object, e As EventArgs) Handles SimpleButton27.Click
        If chkUltimoCESP.Checked = False And chkBilancioN1.Checked = False And chkBilancioN2.Checked = False And chkBilancioN3.Checked = False And chkBilancioN4.Checked = False And CheckEdit1.Checked = False Then
            Exit Sub
        End If
        panelCalcolo.Visible = True
        SimpleButton27.Enabled = False
        SimpleButton3.Enabled = False
        Try
            ' The date cells are written unconditionally, whichever sources are chosen.
            InserisciData(dtData.DateTime)
            ' A ticked box with no selection (ID 0) is skipped silently.
            If chkUltimoCESP.Checked = True And cIdUltimoCESP > 0 Then
                InserisciUltimoCESP(chkRettifiche.Checked)
                If chkReportCESP.Checked = True Then
                    ' Tags each staged row with a period code. S01 and AP1 to AP4 are the exact
                    ' names the report pivot expects, so a change here needs the same change in
                    ' InserisciRiassuntivoCESP.
                    ElaboraRiassuntivoCESP(cIdUltimoCESP, "S01")
                End If
            End If
            If chkBilancioN1.Checked = True And cIdBilancioN1 > 0 Then
                If RadioAnno1.SelectedIndex = 0 Then

                    ' 9 is the BCTool row holding the CE target for N-1, and InserisciBilancioN
                    ' reads the SP target five rows lower, at 14. N-2 to N-4 pass 10 to 12, so
                    ' their SP rows are 15 to 17.
                    InserisciBilancioN(cIdBilancioN1, 9, "Bilancio Anno N-1", chkRettifiche.Checked)
                    If chkReportCESP.Checked = True Then
                        ElaboraRiassuntivoCESP(cIdBilancioN1, "AP1")
                    End If
                Else
                    ' XBRL sources write only to the simplified-balance sheet and stage no report
                    ' rows, so their AP column in the report stays empty.
                    InserisciBilancioSemplificato(1)
                End If
            End If
            If chkBilancioN2.Checked = True And cIdBilancioN2 > 0 Then
                If RadioAnno2.SelectedIndex = 0 Then
                    InserisciBilancioN(cIdBilancioN2, 10, "Bilancio Anno N-2", chkRettifiche.Checked)
                    If chkReportCESP.Checked = True Then
                        ElaboraRiassuntivoCESP(cIdBilancioN2, "AP2")
                    End If
                Else
                    InserisciBilancioSemplificato(2)
                End If
            End If
            If chkBilancioN3.Checked = True And cIdBilancioN3 > 0 Then
                If RadioAnno3.SelectedIndex = 0 Then
                    InserisciBilancioN(cIdBilancioN3, 11, "Bilancio Anno N-3", chkRettifiche.Checked)
                    If chkReportCESP.Checked = True Then
                        ElaboraRiassuntivoCESP(cIdBilancioN3, "AP3")
                    End If
                Else
                    InserisciBilancioSemplificato(3)
                End If

            End If
            If chkBilancioN4.Checked = True And cIdBilancioN4 > 0 Then
                If RadioAnno4.SelectedIndex = 0 Then
                    InserisciBilancioN(cIdBilancioN4, 12, "Bilancio Anno N-4", chkRettifiche.Checked)
                    If chkReportCESP.Checked = True Then
                        ElaboraRiassuntivoCESP(cIdBilancioN4, "AP4")
                    End If
                Else
                    InserisciBilancioSemplificato(4)
                End If
            End If
            ' Budget rows are written whether or not a last-period elaboration is chosen.
            If CheckEdit1.Checked = True And cIdBudget > 0 Then
                InserisciBudget(cIdBudget, "Budget")
            End If

            ' Must follow all the ElaboraRiassuntivoCESP calls above, because it reads back every
            ' row staged under cIdReport.
            If chkReportCESP.Checked = True Then
                InserisciRiassuntivoCESP()
            End If
            ' The three forecast blocks need cIdUltimoCESP above 0 to run; their own queries
            ' filter only by company and record ID.
            If chkPrevisionaliEconomici.Checked = True And cIdUltimoCESP > 0 Then
                ' Month keys are recomputed from dtData so the 60 pivot columns start in the month
                ' after the reference date.
                If cFlagColonne = False Then
                    CreaNomiColonna(dtData.DateTime)
                End If

                InserisciPrevisionaliEconomici()

            End If
            If chkNuoviFinanziamentiBancari.Checked = True And cIdUltimoCESP > 0 Then
                If cFlagColonne = False Then
                    CreaNomiColonna(dtData.DateTime)
                End If

                ' The capital and interest blocks share the same month keys, so the same column
                ' offset means the same month in both.
                InserisciFinanziamentiBancariQuotaCapitale()
                InserisciFinanziamentiBancariOneriFinanziari()
            End If
            If chkDebitiTributari.Checked = True And cIdUltimoCESP > 0 Then
                If cFlagColonne = False Then
                    CreaNomiColonna(dtData.DateTime)
                End If

                InserisciDebitiTributariQuotaCapitale()
                InserisciDebitiTributariOneriFinanziari()
            End If


            ' CalculateFullRebuild recalculates every formula, so dependent cells reflect the
            ' values just written before the workbook is saved.
            xWorkBook.CalculateFullRebuild()

            Dim ms As New System.IO.MemoryStream()

            xWorkBook.SaveDocument(ms, DevExpress.Spreadsheet.DocumentFormat.Xlsx)
            ms.Position = 0
            moduliExcel.SalvaWorkbook(cNomeFile)
            ' Deletes this run's staging rows once the file is saved. If any earlier step throws,
            ' execution leaves through the Finally before this point and the rows under cIdReport
            ' remain.
            FunzionidiBase.EseguiSql("DELETE FROM REPORT_RICLASSIFICAZIONI WHERE ID_REPORT=" & cIdReport.ToString)
            MsgBox("Inserimento su file completato", vbOKOnly, Variabili.cApplicationName)
            Me.Tag = "C"
            Me.Hide()

        Finally
            SimpleButton27.Enabled = True
            SimpleButton3.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Writes one 60-month row for each forecast account of the company's chart version (BPE_PC
    ''' with PREVISIONALE=1, in ORDINE order). The target comes from BCTool row 22: F22 is the
    ''' sheet, G22 the first column, H22 the first row. For each account, a PIVOT query averages
    ''' IMPORTO per month into a single row whose columns are the cNomiColonne keys, and each
    ''' non-null value goes one column further right.
    ''' </summary>
    Public Sub InserisciPrevisionaliEconomici()
        Dim cNomeFoglio As String
        Dim cFoglioColonna As String
        Dim cFoglioRiga As Short
        Dim cRiga As String = ""

        Dim cNumeroColonne As Short = 60
        Dim cSQL As String = ""

        xcl.VaiAFoglio("BCTool")
        cNomeFoglio = xcl.LeggiTesto("F22")
        ' A blank sheet name aborts only this block, with a message; the run carries on with the
        ' next block.
        If Len(Trim(cNomeFoglio)) = 0 Then
            MsgBox("Il foglio per i previsionali economici non è stato trovato", vbCritical, Variabili.cApplicationName)
            Exit Sub
        End If
        cFoglioColonna = xcl.LeggiTesto("G22")
        Dim cRangeColonniaFine As String = ""
        Dim cRangeColonniaFineNome As String = ""
        ' Last column of the 60-cell band. Example: G22 "D" is column 4, and 4 + 60 - 1 = 63,
        ' which is BK, so the band runs from D to BK.
        cRangeColonniaFine = xcl.ConvertToLetter((xcl.ConvertToNumber(cFoglioColonna) + cNumeroColonne - 1))

        cFoglioRiga = xcl.LeggiNumero("H22")
        Dim vScostamento As Short = 0
        Dim cTab As New DataTable
        Dim cRig As DataRow
        Dim cTabRettifiche As New DataTable
        FunzionidiBase.RiempiDataTable(cTab, "SELECT TOP (100) PERCENT [ID], [CONTO], [DESCRIZIONE] FROM [dbo].[BPE_PC] WHERE ID_BPE_VER=" & cAziende.ID_BPE_VER.ToString & " AND  PREVISIONALE=1 ORDER BY ORDINE")
        lblInserimento.Text = "Inserimento Previsionali Economici"
        pb1.EditValue = 0
        pb1.Properties.Maximum = cTab.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        ' A missing sheet also stops only this block; pb1 has already been reset for it.
        If xcl.VaiAFoglio(cNomeFoglio) = False Then
            MsgBox("Il foglio per i previsionali economici non è stato trovato", vbCritical, Variabili.cApplicationName)
            Exit Sub
        End If
        Dim cTabPivot As DataRow
        For Each cRig In cTab.Rows
            ' PIVOT with avg turns the month-dated rows of one account into a single row. Months
            ' absent from the data come back as NULL and are left blank.
            cSQL = "SELECT * FROM 
( 
SELECT        TOP (100) PERCENT dbo.PREVISIONALI_ECONOMICI_DATI.DATA, dbo.PREVISIONALI_ECONOMICI_DATI.IMPORTO, dbo.BPE_PC.ID
FROM            dbo.PREVISIONALI_ECONOMICI LEFT OUTER JOIN
                         dbo.PREVISIONALI_ECONOMICI_DATI ON dbo.PREVISIONALI_ECONOMICI.ID_BPE_PC = dbo.PREVISIONALI_ECONOMICI_DATI.ID_BPE_PC LEFT OUTER JOIN
                         dbo.BPE_PC ON dbo.PREVISIONALI_ECONOMICI.ID_BPE_PC = dbo.BPE_PC.ID
WHERE        (dbo.PREVISIONALI_ECONOMICI_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.BPE_PC.ID = " & cRig("ID").ToString & ")
ORDER BY dbo.PREVISIONALI_ECONOMICI_DATI.DATA) as source_table PIVOT (avg(importo) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"
            cTabRettifiche.Clear()
            FunzionidiBase.RiempiDataTable(cTabRettifiche, cSQL)
            vScostamento = xcl.ConvertToNumber(cFoglioColonna)
            cRangeColonniaFineNome = cFoglioColonna & cFoglioRiga.ToString & ":" & cRangeColonniaFine & cFoglioRiga.ToString
            ' The whole band on the current row is cleared before writing, so months with no data
            ' do not keep values from an earlier export.
            xWorkSheet.Clear(xWorkSheet(cRangeColonniaFineNome))
            Try
                ' When the query returns no row, Rows(0) throws and the Catch swallows it, leaving
                ' the cleared band empty. A failure partway through the row likewise stops that
                ' row only, keeping the cells already written.
                cTabPivot = cTabRettifiche.Rows(0)
                For i As Integer = 1 To cNumeroColonne
                    cRiga = xcl.ConvertToLetter(vScostamento) & cFoglioRiga.ToString
                    If IsDBNull(cTabPivot(cNomiColonne(i))) = False Then
                        xcl.ScriviNumero(cRiga, cTabPivot(cNomiColonne(i)))
                    End If
                    vScostamento = vScostamento + 1
                Next

            Catch ex As Exception

            End Try
            ' The sheet row advances for every account, with or without data, so sheet rows line
            ' up one-to-one with the ORDINE list.
            cFoglioRiga = cFoglioRiga + 1
            pb1.PerformStep()
            ' DoEvents lets the progress bar and label repaint during the loop.
            Application.DoEvents()
        Next

    End Sub
    ''' <summary>
    ''' Same band-writing scheme as InserisciPrevisionaliEconomici, driven by BCTool row 23. It
    ''' writes one row per active bank financing of the company, ordered by DESCRIZIONE, with the
    ''' monthly QUOTA_CAPITALE amounts as values.
    ''' </summary>
    Public Sub InserisciFinanziamentiBancariQuotaCapitale()
        Dim cNomeFoglio As String
        Dim cFoglioColonna As String
        Dim cFoglioRiga As Short
        Dim cRiga As String

        Dim cNumeroColonne As Short = 60
        Dim cSQL As String = ""

        xcl.VaiAFoglio("BCTool")
        cNomeFoglio = xcl.LeggiTesto("F23")
        If Len(Trim(cNomeFoglio)) = 0 Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Quota Capitale) non è stato trovato", vbCritical, Variabili.cApplicationName)
            Exit Sub
        End If
        cFoglioColonna = xcl.LeggiTesto("G23")
        Dim cRangeColonniaFine As String = ""
        Dim cRangeColonniaFineNome As String = ""
        cRangeColonniaFine = xcl.ConvertToLetter((xcl.ConvertToNumber(cFoglioColonna) + cNumeroColonne - 1))
        cFoglioRiga = xcl.LeggiNumero("H23")
        Dim cRigaFoglio As String = ""
        Dim vScostamento As Short = 0
        Dim cTab As New DataTable
        Dim cRig As DataRow
        Dim cTabRettifiche As New DataTable
        FunzionidiBase.RiempiDataTable(cTab, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_FIN_BANCA] WHERE ATTIVO=1 AND ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")
        lblInserimento.Text = "Inserimento Previsionali Finanziamenti Bancari - Quota Capitale"
        pb1.EditValue = 0
        pb1.Properties.Maximum = cTab.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If xcl.VaiAFoglio(cNomeFoglio) = False Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Quota Capitale) non è stato trovato", vbCritical, Variabili.cApplicationName)
            Exit Sub
        End If
        Dim cTabPivot As DataRow
        For Each cRig In cTab.Rows
            cRigaFoglio = "A" & cFoglioRiga.ToString
            ' The financing's description goes in column A of its row, whatever column the band
            ' starts at.
            xcl.ScriviTesto(cRigaFoglio, cRig("DESCRIZIONE"))
            cSQL = "SELECT        *
FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.QUOTA_CAPITALE
                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI
                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " & cRig("ID").ToString & ")
                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"
            cTabRettifiche.Clear()
            FunzionidiBase.RiempiDataTable(cTabRettifiche, cSQL)
            vScostamento = xcl.ConvertToNumber(cFoglioColonna)
            cRangeColonniaFineNome = cFoglioColonna & cFoglioRiga.ToString & ":" & cRangeColonniaFine & cFoglioRiga.ToString
            xWorkSheet.Clear(xWorkSheet(cRangeColonniaFineNome))
            Try
                cTabPivot = cTabRettifiche.Rows(0)
                For i As Integer = 1 To cNumeroColonne
                    cRiga = xcl.ConvertToLetter(vScostamento) & cFoglioRiga.ToString
                    If IsDBNull(cTabPivot(cNomiColonne(i))) = False Then
                        xcl.ScriviNumero(cRiga, cTabPivot(cNomiColonne(i)))
                    End If
                    vScostamento = vScostamento + 1
                Next
            Catch ex As Exception

            End Try
            cFoglioRiga = cFoglioRiga + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub
    ''' <summary>
    ''' Counterpart of the capital block, driven by BCTool row 24 and filling ONERI_FINANZIARI. Both
    ''' blocks iterate the same active financings in the same order, so the k-th row of each block
    ''' belongs to the same financing.
    ''' </summary>
    Public Sub InserisciFinanziamentiBancariOneriFinanziari()
        Dim cNomeFoglio As String
        Dim cFoglioColonna As String
        Dim cFoglioRiga As Short
        Dim cRiga As String

        Dim cNumeroColonne As Short = 60
        Dim cSQL As String = ""

        xcl.VaiAFoglio("BCTool")
        cNomeFoglio = xcl.LeggiTesto("F24")
        If Len(Trim(cNomeFoglio)) = 0 Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Oneri Finanziari) non è stato trovato", vbCritical, Variabili.cApplicationName)
            Exit Sub
        End If
        cFoglioColonna = xcl.LeggiTesto("G24")
        Dim cRangeColonniaFine As String = ""
        Dim cRangeColonniaFineNome As String = ""
        cRangeColonniaFine = xcl.ConvertToLetter((xcl.ConvertToNumber(cFoglioColonna) + cNumeroColonne - 1))
        cFoglioRiga = xcl.LeggiNumero("H24")
        Dim cRigaFoglio As String = ""
        Dim vScostamento As Short = 0
        Dim cTab As New DataTable
        Dim cRig As DataRow
        Dim cTabRettifiche As New DataTable
        FunzionidiBase.RiempiDataTable(cTab, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_FIN_BANCA] WHERE ATTIVO=1 AND ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")
        lblInserimento.Text = "Inserimento Previsionali Finanziamenti Bancari - Oneri Finanziari"
        pb1.EditValue = 0
        pb1.Properties.Maximum = cTab.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If xcl.VaiAFoglio(cNomeFoglio) = False Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Oneri Finanziari) non è stato trovato", vbCritical, Variabili.cApplicationName)
            Exit Sub
        End If
        Dim cTabPivot As DataRow
        For Each cRig In cTab.Rows
            cRigaFoglio = "A" & cFoglioRiga.ToString
            xcl.ScriviTesto(cRigaFoglio, cRig("DESCRIZIONE"))
            cSQL = "SELECT        *
FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.ONERI_FINANZIARI
                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI
                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " & cRig("ID").ToString & ")
                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(ONERI_FINANZIARI) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"
            cTabRettifiche.Clear()
            FunzionidiBase.RiempiDataTable(cTabRettifiche, cSQL)
            vScostamento = xcl.ConvertToNumber(cFoglioColonna)
            cRangeColonniaFineNome = cFoglioColonna & cFoglioRiga.ToString & ":" & cRangeColonniaFine & cFoglioRiga.ToString
            xWorkSheet.Clear(xWorkSheet(cRangeColonniaFineNome))
            Try
                cTabPivot = cTabRettifiche.Rows(0)
                For i As Integer = 1 To cNumeroColonne
                    cRiga = xcl.ConvertToLetter(vScostamento) & cFoglioRiga.ToString
                    If IsDBNull(cTabPivot(cNomiColonne(i))) = False Then
                        xcl.ScriviNumero(cRiga, cTabPivot(cNomiColonne(i)))
                    End If
                    vScostamento = vScostamento + 1
                Next

            Catch ex As Exception

            End Try
            cFoglioRiga = cFoglioRiga + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub
    ''' <summary>
    ''' Tax-debt counterpart driven by BCTool row 26. It writes SAN_INT per month for every
    ''' PREVISIONALI_TRIB record of the company, with no ATTIVO filter, one row per record and its
    ''' description in column A.
    ''' </summary>
    Public Sub InserisciDebitiTributariOneriFinanziari()
        Dim cNomeFoglio As String

        Dim cFoglioColonna As String
        Dim cFoglioRiga As Short
        Dim cRiga As String

        Dim cNumeroColonne As Short = 60
        Dim cSQL As String = ""

        xcl.VaiAFoglio("BCTool")
        cNomeFoglio = xcl.LeggiTesto("F26")
        If Len(Trim(cNomeFoglio)) = 0 Then
            MsgBox("Il foglio per i Debiti Tributari (Sanzioni e Interessi) non è stato trovato", vbCritical, Variabili.cApplicationName)
            Exit Sub
        End If
        cFoglioColonna = xcl.LeggiTesto("G26")
        Dim cRangeColonniaFine As String = ""
        Dim cRangeColonniaFineNome As String = ""
        cRangeColonniaFine = xcl.ConvertToLetter((xcl.ConvertToNumber(cFoglioColonna) + cNumeroColonne - 1))
        cFoglioRiga = xcl.LeggiNumero("H26")
        Dim cRigaFoglio As String = ""
        Dim vScostamento As Short = 0
        Dim cTab As New DataTable
        Dim cRig As DataRow
        Dim cTabRettifiche As New DataTable
        FunzionidiBase.RiempiDataTable(cTab, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_TRIB] WHERE ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")
        lblInserimento.Text = "Inserimento Previsionali Debiti Tributari - Sanzioni e Interessi"
        pb1.EditValue = 0
        pb1.Properties.Maximum = cTab.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If xcl.VaiAFoglio(cNomeFoglio) = False Then
            MsgBox("Il foglio per i Debiti Tributari (Sanzioni e Interessi) non è stato trovato", vbCritical, Variabili.cApplicationName)
            Exit Sub
        End If
        Dim cTabPivot As DataRow
        For Each cRig In cTab.Rows
            cRigaFoglio = "A" & cFoglioRiga.ToString
            xcl.ScriviTesto(cRigaFoglio, cRig("DESCRIZIONE"))
            cSQL = "SELECT        *
FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_TRIB_DATI.DATA, dbo.PREVISIONALI_TRIB_DATI.SAN_INT
                          FROM            dbo.PREVISIONALI_TRIB_DATI
                          WHERE        (dbo.PREVISIONALI_TRIB_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_TRIB_DATI.ID_PREVISIONALE_TRIB = " & cRig("ID").ToString & ")
                          ORDER BY dbo.PREVISIONALI_TRIB_DATI.DATA) AS source_table PIVOT (avg(SAN_INT) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"
            cTabRettifiche.Clear()
            FunzionidiBase.RiempiDataTable(cTabRettifiche, cSQL)
            vScostamento = xcl.ConvertToNumber(cFoglioColonna)
            cRangeColonniaFineNome = cFoglioColonna & cFoglioRiga.ToString & ":" & cRangeColonniaFine & cFoglioRiga.ToString
            xWorkSheet.Clear(xWorkSheet(cRangeColonniaFineNome))
            cRangeColonniaFineNome = cFoglioColonna & cFoglioRiga.ToString & ":" & cRangeColonniaFine & cFoglioRiga.ToString
            xWorkSheet.Clear(xWorkSheet(cRangeColonniaFineNome))
            Try
                cTabPivot = cTabRettifiche.Rows(0)
                For i As Integer = 1 To cNumeroColonne
                    cRiga = xcl.ConvertToLetter(vScostamento) & cFoglioRiga.ToString
                    If IsDBNull(cTabPivot(cNomiColonne(i))) = False Then
                        xcl.ScriviNumero(cRiga, cTabPivot(cNomiColonne(i)))
                    End If
                    vScostamento = vScostamento + 1
                Next

            Catch ex As Exception

            End Try
            cFoglioRiga = cFoglioRiga + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub
    ''' <summary>
    ''' Driven by BCTool row 25; writes QUOTA_CAPITALE per month for the same tax-debt records, in
    ''' the same order, used by InserisciDebitiTributariOneriFinanziari.
    ''' </summary>
    Public Sub InserisciDebitiTributariQuotaCapitale()
        Dim cNomeFoglio As String
        Dim cFoglioColonna As String
        Dim cFoglioRiga As Short
        Dim cRiga As String

        Dim cNumeroColonne As Short = 60
        Dim cSQL As String = ""

        xcl.VaiAFoglio("BCTool")
        cNomeFoglio = xcl.LeggiTesto("F25")
        If Len(Trim(cNomeFoglio)) = 0 Then
            MsgBox("Il foglio per i Debiti Tributari (Quota Capitale) non è stato trovato", vbCritical, Variabili.cApplicationName)
            Exit Sub
        End If
        cFoglioColonna = xcl.LeggiTesto("G25")
        Dim cRangeColonniaFine As String = ""
        Dim cRangeColonniaFineNome As String = ""
        cRangeColonniaFine = xcl.ConvertToLetter((xcl.ConvertToNumber(cFoglioColonna) + cNumeroColonne - 1))
        cFoglioRiga = xcl.LeggiNumero("H25")
        Dim cRigaFoglio As String = ""
        Dim vScostamento As Short = 0
        Dim cTab As New DataTable
        Dim cRig As DataRow
        Dim cTabRettifiche As New DataTable
        FunzionidiBase.RiempiDataTable(cTab, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_TRIB] WHERE ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")
        lblInserimento.Text = "Inserimento Previsionali Debiti Tributari - Quota Capitale"
        pb1.EditValue = 0
        pb1.Properties.Maximum = cTab.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If xcl.VaiAFoglio(cNomeFoglio) = False Then
            MsgBox("Il foglio per i Debiti Tributari (Quota Capitale) non è stato trovato", vbCritical, Variabili.cApplicationName)
            Exit Sub
        End If
        Dim cTabPivot As DataRow
        For Each cRig In cTab.Rows
            cRigaFoglio = "A" & cFoglioRiga.ToString
            xcl.ScriviTesto(cRigaFoglio, cRig("DESCRIZIONE"))
            cSQL = "SELECT        *
FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_TRIB_DATI.DATA, dbo.PREVISIONALI_TRIB_DATI.QUOTA_CAPITALE
                          FROM            dbo.PREVISIONALI_TRIB_DATI
                          WHERE        (dbo.PREVISIONALI_TRIB_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_TRIB_DATI.ID_PREVISIONALE_TRIB = " & cRig("ID").ToString & ")
                          ORDER BY dbo.PREVISIONALI_TRIB_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"
            cTabRettifiche.Clear()
            FunzionidiBase.RiempiDataTable(cTabRettifiche, cSQL)
            vScostamento = xcl.ConvertToNumber(cFoglioColonna)
            cRangeColonniaFineNome = cFoglioColonna & cFoglioRiga.ToString & ":" & cRangeColonniaFine & cFoglioRiga.ToString
            xWorkSheet.Clear(xWorkSheet(cRangeColonniaFineNome))
            Try
                cTabPivot = cTabRettifiche.Rows(0)
                For i As Integer = 1 To cNumeroColonne
                    cRiga = xcl.ConvertToLetter(vScostamento) & cFoglioRiga.ToString
                    If IsDBNull(cTabPivot(cNomiColonne(i))) = False Then
                        xcl.ScriviNumero(cRiga, cTabPivot(cNomiColonne(i)))
                    End If
                    vScostamento = vScostamento + 1
                Next

            Catch ex As Exception

            End Try
            cFoglioRiga = cFoglioRiga + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub
    ''' <summary>
    ''' Writes M01 onward from BUDGET_RIGHE into vColonne consecutive columns, one sheet row per
    ''' budget-flagged CE account of the company's chart version. It does not select vNomeFoglio, so
    ''' the caller must already have the target sheet active.
    ''' </summary>
    Public Sub ScriviRigaPrevisionale(vIdBudget As Long, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, vColonne As Short)
        Dim cTabVoci As New DataTable
        Dim cRigVoci As DataRow
        Dim cTabDati As New DataTable
        Dim cRigDati() As DataRow
        Dim cRigRaggruppato As DataRow
        Dim cSQL As String = "SELECT ID FROM BPE_PC WHERE CE=1 and BUDGET=1 and ID_BPE_VER=" & cAziende.ID_BPE_VER.ToString & " ORDER BY ORDINE"
        Dim cRiga As Short
        FunzionidiBase.RiempiDataTable(cTabVoci, cSQL)
        cSQL = "SELECT * FROM BUDGET_RIGHE WHERE ID_BUDGET=" & vIdBudget.ToString
        FunzionidiBase.RiempiDataTable(cTabDati, cSQL)
        cRiga = CShort(vRiga)
        Dim cColonnaPartenza As String = ""
        Dim cExCol As Integer = 0
        Dim cNomeCampo As String
        For Each cRigVoci In cTabVoci.Rows
            ' Only the first matching budget row is written. An account with no match leaves its
            ' row untouched but still uses up that row.
            cRigDati = cTabDati.Select("ID_BPE_PC = " & cRigVoci("ID").ToString)
            If cRigDati.Count > 0 Then

                For c As Integer = 1 To vColonne
                    ' The field name comes from the column index: c = 3 reads M03.
                    cNomeCampo = "M" & Format(c, "00")
                    cExCol = xcl.ConvertToNumber(vColonna) + c - 1
                    cColonnaPartenza = xcl.ConvertToLetter(cExCol) & cRiga.ToString
                    cRigRaggruppato = cRigDati(0)
                    xcl.ScriviNumero(cColonnaPartenza, cRigRaggruppato(cNomeCampo))
                Next

            End If
            cRiga = cRiga + 1
        Next

    End Sub
    ''' <summary>
    ''' Writes the reference year at the target given by BCTool F3, G3 and H3, and the xMesiAnno
    ''' entry for the month two rows below. Example: G3 "C" and H3 5 put the year in C5 and the
    ''' month in C7.
    ''' </summary>
    Public Sub InserisciData(vData As Date)
        Dim cNomeFoglio As String
        Dim cColonna As String
        Dim cRiga As Short
        Dim cCella As String = ""
        xcl.VaiAFoglio("BCTool")
        cNomeFoglio = xcl.LeggiTesto("F3")
        cColonna = xcl.LeggiTesto("G3")
        ' A G3 value of exactly "COLONNA" switches the date output off.
        If cColonna = "COLONNA" Then
        Else
            cRiga = CShort(xcl.LeggiNumero("H3"))
            cCella = cColonna & cRiga.ToString
            ' An empty column or a missing sheet stops here, before anything is written.
            If Len(Trim(cColonna)) = 0 OrElse xcl.VaiAFoglio(cNomeFoglio) = False Then Exit Sub
            If Len(Trim(cCella)) > 0 Then
                xcl.ScriviNumero(cCella, vData.Year)
            End If
            cRiga = cRiga + 2
            cCella = cColonna & cRiga.ToString
            xcl.ScriviTesto(cCella, xMesiAnno(vData.Month))
        End If
    End Sub
    ''' <summary>
    ''' Reads the budget target from BCTool row 19 and writes twelve monthly columns through
    ''' ScriviBudget, matching accounts against the company's ID_BPE_VER.
    ''' </summary>
    Public Sub InserisciBudget(vIdBudget As Long, vTitolo As String)
        Dim cSql As String = "SELECT        TOP (100) PERCENT dbo.BUDGET_RIGHE.ID, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.TIPO, dbo.BPE_CAT.CATEGORIA, dbo.BUDGET_RIGHE.ID_BPE_PC, dbo.BUDGET_RIGHE.ID_BUDGET, 
                         dbo.BUDGET_RIGHE.M01, dbo.BUDGET_RIGHE.M02, dbo.BUDGET_RIGHE.M04, dbo.BUDGET_RIGHE.M03, dbo.BUDGET_RIGHE.M05, dbo.BUDGET_RIGHE.M06, dbo.BUDGET_RIGHE.M08, dbo.BUDGET_RIGHE.M07, 
                         dbo.BUDGET_RIGHE.M10, dbo.BUDGET_RIGHE.M12, dbo.BUDGET_RIGHE.M11, dbo.BUDGET_RIGHE.M09, dbo.BUDGET_RIGHE.IMPORTO 
FROM            dbo.BPE_CAT RIGHT OUTER JOIN
                         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
                         dbo.BUDGET_RIGHE ON dbo.BPE_PC.ID = dbo.BUDGET_RIGHE.ID_BPE_PC
WHERE        (dbo.BUDGET_RIGHE.ID_BUDGET = " & vIdBudget.ToString & ")
ORDER BY dbo.BPE_PC.ORDINE"
        Dim cFoglio As String = ""
        Dim cColonna As String = ""
        Dim cRiga As Short = 0
        xcl.VaiAFoglio("BCTool")
        cFoglio = xcl.LeggiTesto("F19")
        cColonna = xcl.LeggiTesto("G19")
        cRiga = xcl.LeggiNumero("H19")
        ScriviBudget(vIdBudget, cFoglio, cColonna, cRiga, vTitolo, 12, cAziende.ID_BPE_VER)
    End Sub
    ''' <summary>
    ''' Takes each CE account flagged for budget in version vID_BPE_PC (compared with ID_BPE_VER),
    ''' in ORDINE order. For each one it writes M01 to M(vColonne) of the first matching budget row
    ''' across consecutive columns from vColonna; with vColonna "C" and 12 columns, C to N are
    ''' filled. The row advances for every account, matched or not, so the layout follows the
    ''' account list, not the budget rows.
    ''' </summary>
    Public Sub ScriviBudget(vIdBudget As Long, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, vColonne As Short, vID_BPE_PC As Long)
        Dim cTabMasterBudget As New DataTable
        Dim cRigVoci As DataRow
        Dim cTabDatiRaggruppati As New DataTable
        Dim cRigDati() As DataRow
        Dim cRigaRaggruppata As DataRow
        Dim cSQL As String = "SELECT ID FROM BPE_PC WHERE CE=1 and BUDGET=1 and ID_BPE_VER=" & vID_BPE_PC.ToString & "ORDER BY ORDINE"
        Dim cRiga As Short

        FunzionidiBase.RiempiDataTable(cTabMasterBudget, cSQL)
        cSQL = "SELECT * FROM BUDGET_RIGHE WHERE ID_BUDGET=" & vIdBudget.ToString
        FunzionidiBase.RiempiDataTable(cTabDatiRaggruppati, cSQL)
        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = cTabMasterBudget.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        ' Returns without a message when the sheet is missing; pb1 has already been reset.
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        cRiga = CShort(vRiga)
        Dim cColonnaPartenza As String = ""
        Dim cExCol As Integer = 0
        Dim cNomeCampo As String
        For Each cRigVoci In cTabMasterBudget.Rows
            cRigDati = cTabDatiRaggruppati.Select("ID_BPE_PC = " & cRigVoci("ID").ToString)
            If cRigDati.Count > 0 Then
                For i As Integer = 1 To vColonne
                    cNomeCampo = "M" & Format(i, "00")
                    cExCol = xcl.ConvertToNumber(vColonna) + i - 1
                    cColonnaPartenza = xcl.ConvertToLetter(cExCol) & cRiga.ToString
                    cRigaRaggruppata = cRigDati(0)
                    xcl.ScriviNumero(cColonnaPartenza, cRigaRaggruppata(cNomeCampo))
                Next
            End If
            cRiga = cRiga + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Writes an elaboration's values twice: CE accounts to the target in BCTool row vRiga, and SP
    ''' accounts to the target five rows lower. Example: vRiga 11 reads F11, G11 and H11 for CE, and
    ''' F16, G16 and H16 for SP. The right joins keep every ELABORAZIONI_RIGHE row, but the CE or SP
    ''' filter then drops rows without a matching BPE_PC.
    ''' </summary>
    Public Sub InserisciBilancioN(vIdEsportazione As Long, vRiga As Short, vTitolo As String, Optional vSenzaRettifiche As Boolean = False)
        Dim cSql As String = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        cSql = cSql & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & vIdEsportazione.ToString
        cSql = cSql & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"
        Dim cFoglio As String = ""
        Dim cColonna As String = ""
        Dim cRiga As Short = 0
        xcl.VaiAFoglio("BCTool")
        cFoglio = xcl.LeggiTesto("F" & vRiga.ToString)
        cColonna = xcl.LeggiTesto("G" & vRiga.ToString)

        cRiga = xcl.LeggiNumero("H" & vRiga.ToString)
        ScriviSuFoglio(cSql, cFoglio, cColonna, cRiga, vTitolo & " CE", vSenzaRettifiche)
        cSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        cSql = cSql & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & vIdEsportazione.ToString
        cSql = cSql & ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"
        xcl.VaiAFoglio("BCTool")
        ' The SP configuration of each period sits exactly five rows below its CE row; moving
        ' BCTool rows requires keeping that gap.
        vRiga = vRiga + 5
        cFoglio = xcl.LeggiTesto("F" & vRiga.ToString)
        cColonna = xcl.LeggiTesto("G" & vRiga.ToString)

        cRiga = xcl.LeggiNumero("H" & vRiga.ToString)
        ScriviSuFoglio(cSql, cFoglio, cColonna, cRiga, vTitolo & " SP", vSenzaRettifiche)
    End Sub
    ''' <summary>
    ''' Same two-pass CE/SP write as InserisciBilancioN for cIdUltimoCESP, with targets in BCTool
    ''' rows 4 (CE) and 5 (SP).
    ''' </summary>
    Public Sub InserisciUltimoCESP(Optional vSenzaRettifiche As Boolean = False)
        Dim cSql As String = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        cSql = cSql & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdUltimoCESP.ToString
        cSql = cSql & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"
        Dim cFoglio As String = ""
        Dim cColonna As String = ""
        Dim cRiga As Short = 0
        xcl.VaiAFoglio("BCTool")
        cFoglio = xcl.LeggiTesto("F4")
        cColonna = xcl.LeggiTesto("G4")
        cRiga = xcl.LeggiNumero("H4")
        ScriviSuFoglio(cSql, cFoglio, cColonna, cRiga, "Ultimo CE", vSenzaRettifiche)
        cSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        cSql = cSql & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdUltimoCESP.ToString
        cSql = cSql & ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"
        xcl.VaiAFoglio("BCTool")
        cFoglio = xcl.LeggiTesto("F5")
        cColonna = xcl.LeggiTesto("G5")
        cRiga = xcl.LeggiNumero("H5")
        ScriviSuFoglio(cSql, cFoglio, cColonna, cRiga, "Ultimo SP", vSenzaRettifiche)

    End Sub
    ''' <summary>
    ''' Inserts or updates import rows in the report under cIdReport, keyed on account and import
    ''' account, and writes VALORE into the VALORE0 to VALORE4 field chosen by vPosizione. Any other
    ''' position sets no value before saving.
    ''' </summary>
    Public Sub ElaboraRiassuntivoCESP_OLD(vIdElaborazione As Long, vPosizione As Short)
        Dim cSql As String
        Dim cReport As New clsREPORT_RICLASSIFICAZIONI
        Dim cTab As New DataTable

        cSql = "SELECT        TOP (100) PERCENT dbo.IMPORTAZIONI_RIGHE.ID, dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE, dbo.IMPORTAZIONI_RIGHE.CONTO AS CONTOIMP, dbo.IMPORTAZIONI_RIGHE.ABBINATO, 
                         dbo.IMPORTAZIONI_RIGHE.DESCRIZIONE AS DESCRIZIONEIMP, dbo.IMPORTAZIONI_RIGHE.VALORE, dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.CE, 
                         dbo.BPE_PC.SP
FROM            dbo.IMPORTAZIONI_RIGHE LEFT OUTER JOIN
                         dbo.BPE_PC ON dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC = dbo.BPE_PC.ID
WHERE        (dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE = " & vIdElaborazione.ToString & ")
ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID"
        FunzionidiBase.RiempiDataTable(cTab, cSql)

        For Each cRig As DataRow In cTab.Rows
            cReport.LocateReport(cIdReport, cRig("ID_BPE_PC"), cRig("CONTOIMP"))
            If cReport.SELEZIONATO Then
                Select Case vPosizione
                    Case 0
                        cReport.VALORE0 = cRig("VALORE")
                    Case 1
                        cReport.VALORE1 = cRig("VALORE")
                    Case 2
                        cReport.VALORE2 = cRig("VALORE")
                    Case 3
                        cReport.VALORE3 = cRig("VALORE")
                    Case 4
                        cReport.VALORE4 = cRig("VALORE")
                End Select
                cReport.Registra()
            Else
                cReport.CONTO = cRig("CONTOIMP")
                cReport.DESCRIZIONE = cRig("DESCRIZIONEIMP")
                cReport.ID_BPE_PC = cRig("ID_BPE_PC")
                cReport.ID_REPORT = cIdReport
                Select Case vPosizione
                    Case 0
                        cReport.VALORE0 = cRig("VALORE")
                    Case 1
                        cReport.VALORE1 = cRig("VALORE")
                    Case 2
                        cReport.VALORE2 = cRig("VALORE")
                    Case 3
                        cReport.VALORE3 = cRig("VALORE")
                    Case 4
                        cReport.VALORE4 = cRig("VALORE")
                End Select
                cReport.Inserisci(0)

            End If


        Next

    End Sub
    ''' <summary>
    ''' Stages every import row of vIdElaborazione (matched against ID_IMPORTAZIONE) as one
    ''' REPORT_RICLASSIFICAZIONI record under cIdReport, with vPosizione in CONTENUTO and the amount
    ''' in VALORE0. Rows are always inserted, never merged; the later pivot sums duplicates. Import
    ''' rows with no BPE_PC link are staged too, but the report's CE and SP filters drop them.
    ''' </summary>
    Public Sub ElaboraRiassuntivoCESP(vIdElaborazione As Long, vPosizione As String)
        Dim cSql As String
        Dim cReport As New clsREPORT_RICLASSIFICAZIONI
        Dim cTab As New DataTable

        cSql = "SELECT        TOP (100) PERCENT dbo.IMPORTAZIONI_RIGHE.ID, dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE, dbo.IMPORTAZIONI_RIGHE.CONTO AS CONTOIMP, dbo.IMPORTAZIONI_RIGHE.ABBINATO, 
                         dbo.IMPORTAZIONI_RIGHE.DESCRIZIONE AS DESCRIZIONEIMP, dbo.IMPORTAZIONI_RIGHE.VALORE, dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.CE, 
                         dbo.BPE_PC.SP
FROM            dbo.IMPORTAZIONI_RIGHE LEFT OUTER JOIN
                         dbo.BPE_PC ON dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC = dbo.BPE_PC.ID
WHERE        (dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE = " & vIdElaborazione.ToString & ")
ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID"
        FunzionidiBase.RiempiDataTable(cTab, cSql)

        For Each cRig As DataRow In cTab.Rows
            ' The same cReport object is reused; every field it needs is assigned again on each
            ' row before Inserisci.
            cReport.CONTO = cRig("CONTOIMP")
            cReport.DESCRIZIONE = cRig("DESCRIZIONEIMP")
            cReport.ID_BPE_PC = cRig("ID_BPE_PC")
            cReport.ID_REPORT = cIdReport
            cReport.CONTENUTO = vPosizione
            cReport.VALORE0 = cRig("VALORE")
            cReport.Inserisci(0)


        Next

    End Sub

    ''' <summary>
    ''' Reads back this run's staged rows twice: CE accounts to the target in BCTool row 6, SP
    ''' accounts to row 7. CONTENUTO is pivoted into the AP4, AP3, AP2, AP1 and S01 columns with
    ''' SUM(VALORE0). Example: two staged rows with the same accounts and descriptions, tagged AP1
    ''' with 100 and 50, give one line with AP1 150. Periods not staged come back NULL and stay
    ''' blank.
    ''' </summary>
    Public Sub InserisciRiassuntivoCESP()
        Dim cSql As String = ""
        cSql = "SELECT  * FROM (SELECT        TOP (100) PERCENT dbo.BPE_PC.CONTO AS CONTOPDC, dbo.BPE_PC.DESCRIZIONE AS DESCRIZIONEPDC, dbo.REPORT_RICLASSIFICAZIONI.CONTO, dbo.REPORT_RICLASSIFICAZIONI.DESCRIZIONE, 
                         dbo.REPORT_RICLASSIFICAZIONI.VALORE0, dbo.REPORT_RICLASSIFICAZIONI.CONTENUTO, dbo.BPE_PC.CE, dbo.BPE_PC.SP, dbo.BPE_CAT.CATEGORIA
FROM            dbo.REPORT_RICLASSIFICAZIONI LEFT OUTER JOIN
                         dbo.BPE_PC ON dbo.REPORT_RICLASSIFICAZIONI.ID_BPE_PC = dbo.BPE_PC.ID LEFT OUTER JOIN
                         dbo.BPE_CAT ON dbo.BPE_PC.ID_CAT = dbo.BPE_CAT.ID
WHERE        (dbo.REPORT_RICLASSIFICAZIONI.ID_REPORT = " & cIdReport.ToString & ") AND (dbo.BPE_PC.CE = 1)
ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID) T
    PIVOT (SUM(VALORE0) 
       FOR CONTENUTO IN ([AP4],[AP3],[AP2],[AP1],[S01]) 
                                ) AS pvt;"
        xcl.VaiAFoglio("BCTool")

        Dim cFoglio As String = xcl.LeggiTesto("F6")
        Dim cColonna As String = xcl.LeggiTesto("G6")
        Dim cRiga As Short = xcl.LeggiNumero("H6")
        ' An empty F6 skips both the CE and SP reports, because the SP part comes after this
        ' return.
        If Len(Trim(cFoglio)) = 0 Then
            Exit Sub
        End If
        ScriviReport(cSql, cFoglio, cColonna, cRiga, "Report CE")
        cSql = "SELECT  * FROM (SELECT        TOP (100) PERCENT dbo.BPE_PC.CONTO AS CONTOPDC, dbo.BPE_PC.DESCRIZIONE AS DESCRIZIONEPDC, dbo.REPORT_RICLASSIFICAZIONI.CONTO, dbo.REPORT_RICLASSIFICAZIONI.DESCRIZIONE, 
                         dbo.REPORT_RICLASSIFICAZIONI.VALORE0, dbo.REPORT_RICLASSIFICAZIONI.CONTENUTO, dbo.BPE_PC.CE, dbo.BPE_PC.SP, dbo.BPE_CAT.CATEGORIA
FROM            dbo.REPORT_RICLASSIFICAZIONI LEFT OUTER JOIN
                         dbo.BPE_PC ON dbo.REPORT_RICLASSIFICAZIONI.ID_BPE_PC = dbo.BPE_PC.ID LEFT OUTER JOIN
                         dbo.BPE_CAT ON dbo.BPE_PC.ID_CAT = dbo.BPE_CAT.ID
WHERE        (dbo.REPORT_RICLASSIFICAZIONI.ID_REPORT = " & cIdReport.ToString & ") AND (dbo.BPE_PC.SP = 1)
ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID) T
    PIVOT (SUM(VALORE0) 
       FOR CONTENUTO IN ([AP4],[AP3],[AP2],[AP1],[S01]) 
                                ) AS pvt;"
        xcl.VaiAFoglio("BCTool")
        cFoglio = xcl.LeggiTesto("F7")
        cColonna = xcl.LeggiTesto("G7")
        cRiga = xcl.LeggiNumero("H7")
        ScriviReport(cSql, cFoglio, cColonna, cRiga, "Report SP")

    End Sub
    ''' <summary>
    ''' Lays each pivot row across nine columns from vColonna: CONTOPDC, CONTO, DESCRIZIONE, then
    ''' AP4, AP3, AP2, AP1, S01, and DESCRIZIONEPDC last. Example: vColonna "B" fills B to J. NULL
    ''' period values are skipped, leaving the cleared cells empty.
    ''' </summary>
    Public Sub ScriviReport(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String)
        Dim cTab As New DataTable
        Dim cRig As DataRow
        Dim cColonnaDestinazione As Short = 0
        ' vRiga arrives as text and is converted here, so it must hold a whole number within Short
        ' range.
        Dim cRigaDestinazione As Short = CShort(vRiga)
        Dim cRigaFoglio As String = ""

        FunzionidiBase.RiempiDataTable(cTab, vSql)
        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = cTab.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        ' Clears the nine written columns from the start cell down to row 19000 before writing, so
        ' a shorter run leaves no old rows inside that range.
        Dim cRange As String = vColonna & (vRiga).ToString & ":" & xcl.ConvertToLetter(xcl.ConvertToNumber(vColonna) + 8) & "19000"
        xcl.CancellaContenutoCelle(cRange)

        For Each cRig In cTab.Rows
            cColonnaDestinazione = xcl.ConvertToNumber(vColonna)
            cRigaFoglio = xcl.ConvertToLetter(cColonnaDestinazione) & cRigaDestinazione.ToString
            xcl.ScriviTesto(cRigaFoglio, cRig("CONTOPDC"))
            cColonnaDestinazione = cColonnaDestinazione + 1
            cRigaFoglio = xcl.ConvertToLetter(cColonnaDestinazione) & cRigaDestinazione.ToString
            xcl.ScriviTesto(cRigaFoglio, cRig("CONTO"))
            cColonnaDestinazione = cColonnaDestinazione + 1
            cRigaFoglio = xcl.ConvertToLetter(cColonnaDestinazione) & cRigaDestinazione.ToString
            xcl.ScriviTesto(cRigaFoglio, cRig("DESCRIZIONE"))
            cColonnaDestinazione = cColonnaDestinazione + 1
            cRigaFoglio = xcl.ConvertToLetter(cColonnaDestinazione) & cRigaDestinazione.ToString
            If IsDBNull(cRig("AP4")) = False Then
                xcl.ScriviNumero(cRigaFoglio, cRig("AP4"))
            End If
            cColonnaDestinazione = cColonnaDestinazione + 1
            cRigaFoglio = xcl.ConvertToLetter(cColonnaDestinazione) & cRigaDestinazione.ToString
            If IsDBNull(cRig("AP3")) = False Then
                xcl.ScriviNumero(cRigaFoglio, cRig("AP3"))
            End If
            cColonnaDestinazione = cColonnaDestinazione + 1
            cRigaFoglio = xcl.ConvertToLetter(cColonnaDestinazione) & cRigaDestinazione.ToString
            If IsDBNull(cRig("AP2")) = False Then
                xcl.ScriviNumero(cRigaFoglio, cRig("AP2"))
            End If
            cColonnaDestinazione = cColonnaDestinazione + 1
            cRigaFoglio = xcl.ConvertToLetter(cColonnaDestinazione) & cRigaDestinazione.ToString
            If IsDBNull(cRig("AP1")) = False Then
                xcl.ScriviNumero(cRigaFoglio, cRig("AP1"))
            End If
            cColonnaDestinazione = cColonnaDestinazione + 1
            cRigaFoglio = xcl.ConvertToLetter(cColonnaDestinazione) & cRigaDestinazione.ToString
            If IsDBNull(cRig("S01")) = False Then
                xcl.ScriviNumero(cRigaFoglio, cRig("S01"))
            End If
            cColonnaDestinazione = cColonnaDestinazione + 1
            cRigaFoglio = xcl.ConvertToLetter(cColonnaDestinazione) & cRigaDestinazione.ToString
            xcl.ScriviTesto(cRigaFoglio, cRig("DESCRIZIONEPDC"))
            cColonnaDestinazione = cColonnaDestinazione + 1

            cRigaDestinazione = cRigaDestinazione + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Writes one number per query row down a single column from vColonna and vRiga, in query
    ''' order, so the sheet's account rows must follow BPE_PC.ORDINE. vSenzaRettifiche False writes
    ''' IMPORTO and True writes VALORE; callers pass chkRettifiche.Checked, so ticking that box
    ''' writes VALORE.
    ''' </summary>
    Public Sub ScriviSuFoglio(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, Optional vSenzaRettifiche As Boolean = True)
        Dim cTab As New DataTable
        Dim cRig As DataRow
        Dim cRiga As Short = CShort(vRiga)
        Dim cCella As String = ""
        FunzionidiBase.RiempiDataTable(cTab, vSql)
        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = cTab.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        For Each cRig In cTab.Rows
            cCella = vColonna & cRiga.ToString
            If vSenzaRettifiche = False Then
                xcl.ScriviNumero(cCella, cRig("IMPORTO"))
            Else
                xcl.ScriviNumero(cCella, cRig("VALORE"))
            End If
            cRiga = cRiga + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Maps the year offset to a fixed column (1 to E, 2 to D, 3 to C, 4 to B) on the sheet named
    ''' in F20, and writes the simplified balance's CORRENTE values there. Any other vAnno leaves
    ''' the ID at 0 and the column empty.
    ''' </summary>
    Public Sub InserisciBilancioSemplificato(vAnno As Short)
        Dim cSql As String
        Dim cIdBilancio As Long = 0
        Dim cColonna As String = ""
        Select Case vAnno
            Case 1
                cIdBilancio = cIdBilancioN1
                cColonna = "E"
            Case 2
                cIdBilancio = cIdBilancioN2
                cColonna = "D"
            Case 3
                cIdBilancio = cIdBilancioN3
                cColonna = "C"
            Case 4
                cIdBilancio = cIdBilancioN4
                cColonna = "B"
        End Select
        cSql = "SELECT TOP (100) PERCENT dbo.BILANCI_SEMP_RIGHE.RIGA, dbo.BILANCI_SEMP_RIGHE.CORRENTE
        FROM  dbo.BILANCI_SEMP_RIGHE"
        cSql = cSql & " WHERE (dbo.BILANCI_SEMP_RIGHE.ID_BILANCIO = " & cIdBilancio.ToString
        cSql = cSql & ") ORDER BY dbo.BILANCI_SEMP_RIGHE.RIGA"
        Dim cFoglio As String = ""

        Dim cRiga As Short = 0
        xcl.VaiAFoglio("BCTool")
        cFoglio = xcl.LeggiTesto("F20")

        ' The start row is fixed here rather than read from H20; the writer takes each cell's row
        ' from RIGA.
        cRiga = 3
        ScriviSuFoglioBilancioAbbreviato(cSql, cFoglio, cColonna, cRiga, "Bilancio Abbreviato")
    End Sub
    ''' <summary>
    ''' Places each value by the record's own RIGA, not by its position: RIGA 27 with vColonna "D"
    ''' writes D27, so gaps or reordering in the data cannot shift other lines.
    ''' </summary>
    Public Sub ScriviSuFoglioBilancioAbbreviato(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, Optional vSenzaRettifiche As Boolean = True)
        Dim cTab As New DataTable
        Dim cRig As DataRow
        Dim cRiga As Short = CShort(vRiga)
        Dim cCella As String = ""
        FunzionidiBase.RiempiDataTable(cTab, vSql)
        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = cTab.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        For Each cRig In cTab.Rows
            cCella = vColonna & cRig("RIGA").ToString
            xcl.ScriviNumero(cCella, cRig("CORRENTE"))
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub

    Private Sub ButtonEdit6_EditValueChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Opens the budget picker limited to the company. On a selection, it stores the ID and shows
    ''' the budget year; cancelling keeps any earlier choice.
    ''' </summary>
    Public Sub SelezionaBudget()
        cBudget.SelezionaLimitato(cIdAzienda)
        If cBudget.SELEZIONATO Then
            cIdBudget = cBudget.ID
            ButtonEdit6.Text = cBudget.ANNO.ToString
        End If
    End Sub

    Private Sub intAnno_EditValueChanged(sender As Object, e As EventArgs) Handles intAnno.EditValueChanged
        AggiornaLabelAnni()
    End Sub
    ''' <summary>
    ''' Labels the four prior-year boxes relative to intAnno; 2024 gives Bilancio 2023 down to
    ''' Bilancio 2020.
    ''' </summary>
    Public Sub AggiornaLabelAnni()
        chkBilancioN1.Text = "Bilancio " & (intAnno.Value - 1)
        chkBilancioN2.Text = "Bilancio " & (intAnno.Value - 2)
        chkBilancioN3.Text = "Bilancio " & (intAnno.Value - 3)
        chkBilancioN4.Text = "Bilancio " & (intAnno.Value - 4)

    End Sub

    Private Sub RadioAnno1_SelectedIndexChanged(sender As Object, e As EventArgs)
        cIdBilancioN1 = 0
        ButtonEdit2.Text = ""
    End Sub

    ''' <summary>
    ''' Switching the source type clears the stored ID, because elaboration IDs and XBRL IDs come
    ''' from different tables.
    ''' </summary>
    Private Sub RadioAnno2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioAnno2.SelectedIndexChanged
        cIdBilancioN2 = 0
        ButtonEdit7.Text = ""
    End Sub

    Private Sub RadioAnno3_SelectedIndexChanged(sender As Object, e As EventArgs)
        cIdBilancioN3 = 0
        ButtonEdit4.Text = ""
    End Sub

    Private Sub RadioAnno4_SelectedIndexChanged(sender As Object, e As EventArgs)
        cIdBilancioN4 = 0
        ButtonEdit5.Text = ""
    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Unticking drops the last-period choice; ticking with nothing selected opens the picker at
    ''' once. The prior-year boxes only show or hide their panels and wait for a button click.
    ''' </summary>
    Private Sub chkUltimoCESP_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkUltimoCESP.CheckedChanged
        panelUltimo.Visible = chkUltimoCESP.Checked
        If panelUltimo.Visible = False Then
            ButtonEdit8.Text = ""
            cIdUltimoCESP = 0
        Else
            If chkUltimoCESP.Checked = True And cIdUltimoCESP = 0 Then
                SelezionaUltimo()
            End If
        End If
    End Sub

    Private Sub ButtonEdit8_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit8.ButtonClick
        SelezionaUltimo()
    End Sub

    ''' <summary>
    ''' Handles chkBilancioN1: shows or hides the N-1 panel and clears the N-1 choice when the box
    ''' is unticked.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles chkBilancioN1.CheckedChanged
        panelUltimoCESP1.Visible = chkBilancioN1.Checked
        If panelUltimoCESP1.Visible = False Then
            ButtonEdit2.Text = ""
            cIdBilancioN1 = 0
        End If
    End Sub

    ''' <summary>
    ''' Same source-type reset for N-1.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioAnno1.SelectedIndexChanged
        cIdBilancioN1 = 0
        ButtonEdit2.Text = ""

    End Sub

    Private Sub ButtonEdit7_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit7.ButtonClick
        SelezionaN2()
    End Sub

    Private Sub ButtonEdit7_EditValueChanged_1(sender As Object, e As EventArgs) Handles ButtonEdit7.EditValueChanged

    End Sub

    ''' <summary>
    ''' Shows or hides the N-2 panel and clears the N-2 choice when the box is unticked.
    ''' </summary>
    Private Sub chkBilancioN2_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkBilancioN2.CheckedChanged
        panelUltimoCESP2.Visible = chkBilancioN2.Checked
        If panelUltimoCESP2.Visible = False Then
            ButtonEdit7.Text = ""
            cIdBilancioN2 = 0
        End If
    End Sub

    Private Sub ButtonEdit8_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit8.EditValueChanged

    End Sub

    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        SelezionaN1()
    End Sub

    ''' <summary>
    ''' Handles chkBilancioN3: shows or hides the N-3 panel and clears the N-3 choice when the box
    ''' is unticked.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkBilancioN3.CheckedChanged
        panelUltimoCESP3.Visible = chkBilancioN3.Checked
        If panelUltimoCESP3.Visible = False Then
            ButtonEdit4.Text = ""
            cIdBilancioN3 = 0
        End If
    End Sub

    Private Sub ButtonEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit4.EditValueChanged

    End Sub

    Private Sub ButtonEdit4_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit4.ButtonClick
        SelezionaN3()
    End Sub

    ''' <summary>
    ''' Same source-type reset for N-3.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles RadioAnno3.SelectedIndexChanged
        cIdBilancioN3 = 0
        ButtonEdit4.Text = ""
    End Sub

    ''' <summary>
    ''' Handles chkBilancioN4: shows or hides the N-4 panel and clears the N-4 choice when the box
    ''' is unticked.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged_2(sender As Object, e As EventArgs) Handles chkBilancioN4.CheckedChanged
        panelUltimoCESP4.Visible = chkBilancioN4.Checked
        If panelUltimoCESP4.Visible = False Then
            ButtonEdit5.Text = ""
            cIdBilancioN4 = 0
        End If
    End Sub

    ''' <summary>
    ''' Same source-type reset for N-4.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged_2(sender As Object, e As EventArgs) Handles RadioAnno4.SelectedIndexChanged
        cIdBilancioN4 = 0
        ButtonEdit5.Text = ""
    End Sub

    Private Sub ButtonEdit5_EditValueChanged_1(sender As Object, e As EventArgs) Handles ButtonEdit5.EditValueChanged

    End Sub

    Private Sub ButtonEdit5_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit5.ButtonClick
        SelezionaN4()
    End Sub

    Private Sub ButtonEdit6_EditValueChanged_1(sender As Object, e As EventArgs) Handles ButtonEdit6.EditValueChanged

    End Sub

    Private Sub ButtonEdit6_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit6.ButtonClick
        SelezionaBudget()

    End Sub

    ''' <summary>
    ''' Budget box: unticking clears the budget; ticking only shows the panel and leaves the
    ''' selection to ButtonEdit6.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged_3(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        panelBudget.Visible = CheckEdit1.Checked
        If panelBudget.Visible = False Then
            ButtonEdit6.Text = ""
            cIdBudget = 0
        End If
    End Sub

    Private Sub chkPrevisionaliEconomici_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrevisionaliEconomici.CheckedChanged

    End Sub

    Private Sub frmVisCheckupCommessa_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
