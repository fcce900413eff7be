' Copies accounting data from the database into a spreadsheet template and saves it back to file.
' The "BCtool" sheet is the template's configuration table: each row gives a target sheet name in
' column F, a start column in G and a start row in H, and column A decides which year checkboxes
' stay enabled. The user picks a company, a reference date and up to five data sources: the latest
' elaboration plus four prior years, each either an elaboration or an XBRL simplified balance.
' SimpleButton27_Click then calls the Inserisci* routines in a fixed order, recalculates the
' workbook, saves it and removes temporary REPORT_RICLASSIFICAZIONI rows. Form fields carry the
' selected IDs between the selection handlers and the export routines.
Imports DevExpress.Spreadsheet

Public Class frmVisMonitoraggioAziendale

    ''' <summary>
    ''' Path of the workbook; set through NOMEFILE and passed to SalvaWorkbook when the export
    ''' completes.
    ''' </summary>
    Private cNomeFile As String = ""
    Private cNomeModello As String = ""
    ''' <summary>
    ''' Company key used in every selection dialog and in the WHERE clauses of the forecast queries;
    ''' set through ID_AZIENDA.
    ''' </summary>
    Private cIdAzienda As Long = 0
    Private cAziende As New clsAZIENDE
    Private cElab As New clsELABORAZIONI
    Private cImportazioni As New clsIMPORTAZIONI
    Private cBudget As New clsBUDGET
    ''' <summary>
    ''' Elaboration ID for the latest CE/SP export. Zero means nothing is selected, and
    ''' SimpleButton27_Click skips a section whose ID is zero even if its checkbox is ticked.
    ''' </summary>
    Private cIdUltimoCESP As Long = 0
    ''' <summary>
    ''' IDs for years N-1 to N-4. Depending on the matching RadioAnno index, each holds either an
    ''' elaboration ID or a simplified (XBRL) balance ID. The radio handlers reset them to zero when
    ''' the source type changes, so an ID of one kind is never read as the other.
    ''' </summary>
    Private cIdBilancioN1 As Long = 0
    Private cIdBilancioN2 As Long = 0
    Private cIdBilancioN3 As Long = 0
    Private cIdBilancioN4 As Long = 0
    Private cIdBudget As Long = 0
    ''' <summary>
    ''' Shared simplified-balance record; the SelezionaN* methods use its selection dialog and
    ''' current ID and DATA.
    ''' </summary>
    Private cBilancioSemplificato As New clsBILANCI_SEMP
    ''' <summary>
    ''' Month keys in the form yyyymm, filled at indices 1 to 60 by CreaNomiColonna; index 0 is
    ''' never filled.
    ''' </summary>
    Private cNomiColonne(60) As String
    ''' <summary>
    ''' Bracketed, comma-separated list of the same 60 keys, used as the IN list of every PIVOT
    ''' query in the forecast routines.
    ''' </summary>
    Private cStringaColonne As String = ""
    Private cFlagColonne As Boolean = False
    ''' <summary>
    ''' Key written to ID_REPORT on the rows that ElaboraRiassuntivoCESP inserts and read back by
    ''' InserisciRiassuntivoCESP. It is fetched once per form instance, and those rows are deleted
    ''' at the end of the export.
    ''' </summary>
    Private cIdReport As Long = xSys.GetNextTicket(0)

    ''' <summary>
    ''' Builds the 60 month keys that follow the given date, not counting the date's own month. For
    ''' a date in month 11, key 1 is that year with 12, key 2 is the next year with 01, and key 60
    ''' is five years on with 11. The forecast routines need this to run first, because they index
    ''' the pivot result by cNomiColonne and put cStringaColonne into the SQL.
    ''' </summary>
    Sub CreaNomiColonna(vDataElaborazione As Date)
        Dim vAnno As Int16
        Dim vMese As Int16
        Dim vVirgola As Boolean = False


        vAnno = Year(vDataElaborazione)
        vMese = Month(vDataElaborazione)
        cStringaColonne = "("
        For X = 1 To 60

            ' Increments before the first key is stored, so the list starts with the following
            ' month; month 13 rolls over to January of the next year.
            vMese += 1
            If vMese = 13 Then
                vAnno += 1
                vMese = 1
            End If
            If vVirgola Then cStringaColonne &= ","

            ' Zero-padded year and month make names such as the year followed by "03", which must
            ' match the DATA values that the PIVOT turns into columns.
            cNomiColonne(X) = vAnno.ToString("0000") & vMese.ToString("00")
            cStringaColonne &= "[" & cNomiColonne(X) & "]"
            vVirgola = True
        Next
        cStringaColonne &= ")"

    End Sub
    ''' <summary>
    ''' Setting the file name immediately inspects the BCtool sheet through xcl. ControllaFile does
    ''' not open cNomeFile itself, so the workbook must already be loaded in xcl before this
    ''' property is assigned.
    ''' </summary>
    Public WriteOnly Property NOMEFILE As String
        Set(value As String)
            cNomeFile = value
            ControllaFile()
        End Set
    End Property
    Public WriteOnly Property NOMEMODELLO As String
        Set(value As String)
            cNomeModello = value
            Me.Text = cNomeModello
        End Set
    End Property
    ''' <summary>
    ''' Moves the company record to the given ID so that the button caption shows its name. cAziende
    ''' stays on this record, and later queries read its ID_BPE_VER.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
            cAziende.Locate(value)
            btnAzienda.Text = cAziende.AZIENDA

        End Set
    End Property
    ''' <summary>
    ''' Disables a source checkbox when its BCtool column A value is zero. Cells A4 and A9 to A12
    ''' line up with the configuration rows used by InserisciUltimoCESP (row 4) and
    ''' InserisciBilancioN (rows 9 to 12). Checkboxes are only ever disabled here, never re-enabled,
    ''' so setting NOMEFILE again cannot undo a previous disable.
    ''' </summary>
    Sub ControllaFile()
        'CONTROLLO PRIMO RIGA DISPONIBILE PER REPORT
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
    End Sub
    ''' <summary>
    ''' Defaults the reference year and date to today, then relabels the year checkboxes to match.
    ''' </summary>
    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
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
        If Not panelUltimoCESP2.Visible Then
            ButtonEdit7.Text = ""
            cIdBilancioN2 = 0
        End If
    End Sub

    Private Sub chkBilancioN4_CheckedChanged(sender As Object, e As EventArgs)
        panelUltimoCESP4.Visible = chkBilancioN4.Checked
        If Not panelUltimoCESP4.Visible Then
            ButtonEdit5.Text = ""
            cIdBilancioN4 = 0
        Else
            If chkBilancioN4.Checked And cIdBilancioN4 = 0 Then

            End If
        End If
    End Sub
    ''' <summary>
    ''' Lets the user pick the N-1 source. With RadioAnno1 at index 0 it opens the ready-elaboration
    ''' dialog; otherwise it opens the XBRL simplified-balance dialog. Only the elaboration path
    ''' checks the choice against the other four slots. A cancelled dialog (SELEZIONATO false)
    ''' leaves the previous ID and text unchanged.
    ''' </summary>
    Sub SelezionaN1()
        If RadioAnno1.SelectedIndex() = 0 Then
            'ricerca elaborazione
            cElab.SelezionaPronte(cIdAzienda, True)
            If cElab.SELEZIONATO Then
                ' The elaboration ID is used to locate the import record, and that record's
                ' DESCRIZIONE becomes the button caption.
                cImportazioni.Locate(cElab.ID)
                cIdBilancioN1 = cElab.ID
                ' The same elaboration may fill only one slot. Unset slots hold 0, so they never
                ' match a real ID. When there is a conflict, the ID just assigned is reset to 0
                ' and the caption cleared, so the slot ends up empty rather than keeping its
                ' earlier value.
                If cIdBilancioN1 = cIdBilancioN2 Or cIdBilancioN1 = cIdBilancioN3 Or cIdBilancioN1 = cIdBilancioN4 Or cIdBilancioN1 = cIdUltimoCESP Then
                    MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, cApplicationName)
                    cIdBilancioN1 = 0
                    ButtonEdit2.Text = ""
                Else
                    ButtonEdit2.Text = cImportazioni.DESCRIZIONE
                    cFlagColonne = False
                End If
            End If
        Else
            'Ricerca bilancio XBRL
            cBilancioSemplificato.Seleziona(cIdAzienda)
            If cBilancioSemplificato.SELEZIONATO Then
                cBilancioSemplificato.Locate(cBilancioSemplificato.ID)
                cIdBilancioN1 = cBilancioSemplificato.ID
                ' The caption shows only the year taken from the balance DATA, with a fixed 31/12
                ' day and month.
                ButtonEdit2.Text = "XBRL 31/12/" & Year(cBilancioSemplificato.DATA).ToString
            End If
        End If
    End Sub
    ''' <summary>
    ''' Cancel path: releases the workbook and sets Tag to "A", which distinguishes this exit from
    ''' the completed export ("C").
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        xWorkBook.Dispose()
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub ButtonEdit3_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Same flow as SelezionaN1 for slot N-3, writing to cIdBilancioN3 and ButtonEdit4.
    ''' </summary>
    Sub SelezionaN3()
        If RadioAnno3.SelectedIndex() = 0 Then
            'ricerca elaborazione
            cElab.SelezionaPronte(cIdAzienda, True)
            If cElab.SELEZIONATO Then
                cImportazioni.Locate(cElab.ID)
                cIdBilancioN3 = cElab.ID
                If cIdBilancioN3 = cIdBilancioN1 Or cIdBilancioN3 = cIdBilancioN2 Or cIdBilancioN3 = cIdBilancioN4 Or cIdBilancioN3 = cIdUltimoCESP Then
                    MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, cApplicationName)
                    cIdBilancioN3 = 0
                    ButtonEdit4.Text = ""
                Else
                    ButtonEdit4.Text = cImportazioni.DESCRIZIONE
                End If
            End If
        Else
            'Ricerca bilancio XBRL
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
    ''' Same flow as SelezionaN1 for slot N-4, writing to cIdBilancioN4 and ButtonEdit5.
    ''' </summary>
    Sub SelezionaN4()
        If RadioAnno4.SelectedIndex() = 0 Then
            'ricerca elaborazione
            cElab.SelezionaPronte(cIdAzienda, True)
            If cElab.SELEZIONATO Then
                cImportazioni.Locate(cElab.ID)
                cIdBilancioN4 = cElab.ID
                If cIdBilancioN4 = cIdBilancioN1 Or cIdBilancioN4 = cIdBilancioN2 Or cIdBilancioN4 = cIdBilancioN3 Or cIdBilancioN4 = cIdUltimoCESP Then
                    MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, cApplicationName)
                    cIdBilancioN4 = 0
                    ButtonEdit5.Text = ""
                Else
                    ButtonEdit5.Text = cImportazioni.DESCRIZIONE
                End If
            End If
        Else
            'Ricerca bilancio XBRL
            cBilancioSemplificato.Seleziona(cIdAzienda)
            If cBilancioSemplificato.SELEZIONATO Then
                cBilancioSemplificato.Locate(cBilancioSemplificato.ID)
                cIdBilancioN4 = cBilancioSemplificato.ID
                ButtonEdit5.Text = "XBRL 31/12/" & Year(cBilancioSemplificato.DATA).ToString
            End If
        End If
    End Sub


    ''' <summary>
    ''' Picks the elaboration for the latest CE/SP. This slot is always an elaboration, so there is
    ''' no radio choice.
    ''' </summary>
    Sub SelezionaUltimo()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO Then
            cImportazioni.Locate(cElab.ID)
            cIdUltimoCESP = cElab.ID
            ' Rejects an elaboration already used by one of the four year slots, clearing this
            ' slot instead of keeping a previous choice.
            If cIdUltimoCESP = cIdBilancioN1 Or cIdUltimoCESP = cIdBilancioN3 Or cIdUltimoCESP = cIdBilancioN4 Or cIdUltimoCESP = cIdBilancioN2 Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, cApplicationName)
                cIdUltimoCESP = 0
                ButtonEdit8.Text = ""
            Else
                ButtonEdit8.Text = cImportazioni.DESCRIZIONE
                ' Moves the reference date and year to the import's date. The intAnno change
                ' raises EditValueChanged, which relabels the N-1 to N-4 checkboxes relative to
                ' the new year.
                dtData.DateTime = cImportazioni.DATA
                intAnno.Value = Year(dtData.DateTime)
            End If
        End If
    End Sub
    Private Sub ButtonEdit3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        SelezionaN2()
    End Sub

    ''' <summary>
    ''' Same flow as SelezionaN1 for slot N-2, writing to cIdBilancioN2 and ButtonEdit7.
    ''' </summary>
    Sub SelezionaN2()
        If RadioAnno2.SelectedIndex() = 0 Then
            'ricerca elaborazione
            cElab.SelezionaPronte(cIdAzienda, True)
            If cElab.SELEZIONATO Then
                cImportazioni.Locate(cElab.ID)
                cIdBilancioN2 = cElab.ID
                If cIdBilancioN2 = cIdBilancioN1 Or cIdBilancioN2 = cIdBilancioN3 Or cIdBilancioN2 = cIdBilancioN4 Or cIdBilancioN2 = cIdUltimoCESP Then
                    MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, cApplicationName)
                    cIdBilancioN2 = 0
                    ButtonEdit7.Text = ""
                Else
                    ButtonEdit7.Text = cImportazioni.DESCRIZIONE
                End If
            End If
        Else
            'Ricerca bilancio XBRL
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
    ''' Runs the export. It writes the date header, then the latest CE/SP, then each prior year,
    ''' then recalculates, saves the file and deletes the temporary report rows. The Try has no
    ''' Catch, so an exception skips the save and the Hide but still reaches Finally, which
    ''' re-enables the buttons. The exception then propagates to the caller.
    ''' </summary>
    Private Sub SimpleButton27_Click(sender As Object, e As EventArgs) Handles SimpleButton27.Click
        ' Does nothing when no source checkbox is ticked. A ticked box with no selected ID passes
        ' this check, but its section is skipped further down.
        If chkUltimoCESP.Checked = False And chkBilancioN1.Checked = False And chkBilancioN2.Checked = False And chkBilancioN3.Checked = False And chkBilancioN4.Checked = False Then
            Exit Sub
        End If
        ' Both buttons are disabled during the run, so the export cannot start twice and the form
        ' cannot be cancelled halfway through.
        panelCalcolo.Visible = True
        SimpleButton27.Enabled = False
        SimpleButton3.Enabled = False

        Try
            ' The date goes first; it uses the BCtool row 3 configuration and does not depend on
            ' any selected source.
            InserisciData(dtData.DateTime)

            If chkUltimoCESP.Checked And cIdUltimoCESP > 0 Then
                InserisciUltimoCESP()
            End If


            If chkBilancioN1.Checked And cIdBilancioN1 > 0 Then
                ' The second argument is the BCtool row that holds the CE target for this year: 9
                ' for N-1 up to 12 for N-4. The SP target is read five rows lower. The XBRL path
                ' instead uses the year number 1 to 4 to choose the column.
                If RadioAnno1.SelectedIndex = 0 Then
                    InserisciBilancioN(cIdBilancioN1, 9, "Bilancio Anno N-1")
                Else
                    InserisciBilancioSemplificato(1)
                End If
            End If
            If chkBilancioN2.Checked And cIdBilancioN2 > 0 Then
                If RadioAnno2.SelectedIndex = 0 Then
                    InserisciBilancioN(cIdBilancioN2, 10, "Bilancio Anno N-2")
                Else
                    InserisciBilancioSemplificato(2)
                End If
            End If
            If chkBilancioN3.Checked And cIdBilancioN3 > 0 Then
                If RadioAnno3.SelectedIndex = 0 Then
                    InserisciBilancioN(cIdBilancioN3, 11, "Bilancio Anno N-3")
                Else
                    InserisciBilancioSemplificato(3)
                End If
            End If
            If chkBilancioN4.Checked And cIdBilancioN4 > 0 Then
                If RadioAnno4.SelectedIndex = 0 Then
                    InserisciBilancioN(cIdBilancioN4, 12, "Bilancio Anno N-4")
                Else
                    InserisciBilancioSemplificato(4)
                End If
            End If

            ' Recalculates every formula so the saved file reflects the values just written.
            xWorkBook.CalculateFullRebuild()
            Dim mStream As New System.IO.MemoryStream()
            xWorkBook.SaveDocument(mStream, DevExpress.Spreadsheet.DocumentFormat.Xlsx)
            mStream.Position = 0
            ' Writes the workbook back to the path received through NOMEFILE.
            SalvaWorkbook(cNomeFile)
            Dim cSql As String
            ' Removes the REPORT_RICLASSIFICAZIONI rows stored under this form's report key. This
            ' runs only after a successful save.
            cSql = "DELETE FROM REPORT_RICLASSIFICAZIONI WHERE ID_REPORT=" & cIdReport.ToString
            EseguiSql(cSql)
            MsgBox("Inserimento su file completato", vbOKOnly, cApplicationName)
            ' Tag "C" marks a completed export, as opposed to "A" from the cancel button.
            Me.Tag = "C"
            Me.Hide()
        Finally
            ' Runs whether or not the export succeeded. panelCalcolo is left visible either way.
            SimpleButton27.Enabled = True
            SimpleButton3.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Fills one spreadsheet row of 60 monthly forecast amounts for each economic account flagged
    ''' PREVISIONALE. The target sheet, start column and start row come from BCtool row 22. It needs
    ''' CreaNomiColonna to have run first, because the query and the cell lookup both use the month
    ''' keys.
    ''' </summary>
    Sub InserisciPrevisionaliEconomici()
        Dim cSql As String
        Dim vNomeFoglio As String
        Dim vNomeColonnaInizio As String
        Dim vNomeColonnaFine As String
        Dim vColonnaInizio As Int16
        Dim vRiga As Int16
        Dim vCella As String = ""
        Dim vColonna As Int16 = 0
        Dim vNumeroColonne As Int16 = 60

        xcl.VaiAFoglio("BCTool")
        ' An empty sheet name in F22 turns this section off, with an error message.
        vNomeFoglio = xcl.LeggiTesto("F22")
        If Len(Trim(vNomeFoglio)) = 0 Then
            MsgBox("Il foglio per i previsionali economici non è stato trovato", vbCritical, cApplicationName)
            Exit Sub
        End If
        vNomeColonnaInizio = xcl.LeggiTesto("G22")


        Dim vRiferimentoColonnaFine As String = ""
        Dim vCelletta As String = ""

        ' The last column is 59 columns to the right of the start column, giving 60 columns to
        ' clear on each row.
        vNomeColonnaFine = xcl.ConvertToLetter(xcl.ConvertToNumber(vNomeColonnaInizio) + vNumeroColonne - 1)

        ' Starting row for the first account; each account in the ORDINE sequence then takes the
        ' next row down.
        vRiga = xcl.LeggiNumero("H22")

        Dim vSql As String = ""

        Dim vTabella As New DataTable, vTabella1 As New DataTable
        Dim vRigaTabella As DataRow

        ' The account list follows the company's chart-of-accounts version (cAziende.ID_BPE_VER),
        ' so cAziende must already be positioned by ID_AZIENDA.
        RiempiDataTable(vTabella, "SELECT TOP (100) PERCENT [ID], [CONTO], [DESCRIZIONE] FROM [dbo].[BPE_PC] WHERE ID_BPE_VER=" & cAziende.ID_BPE_VER.ToString & " AND  PREVISIONALE=1 ORDER BY ORDINE")

        lblInserimento.Text = "Inserimento Previsionali Economici"
        pb1.EditValue = 0
        pb1.Properties.Maximum = vTabella.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        ' The progress bar is set up before the sheet check, so a missing sheet exits with the bar
        ' already reset.
        If Not xcl.VaiAFoglio(vNomeFoglio) Then
            MsgBox("Il foglio per i previsionali economici non è stato trovato", vbCritical, cApplicationName)
            Exit Sub
        End If

        Dim vRigaTabella1 As DataRow
        ' One pivot query per account. Each returns a single row whose columns are the yyyymm
        ' keys, holding the average IMPORTO for that month.
        For Each vRigaTabella In vTabella.Rows
            'CARICO TABELLA DETTAGLIO


            vSql = "SELECT * FROM ( " & vbCrLf &
                "SELECT        TOP (100) PERCENT dbo.PREVISIONALI_ECONOMICI_DATI.DATA, dbo.PREVISIONALI_ECONOMICI_DATI.IMPORTO, dbo.BPE_PC.ID" & vbCrLf &
                "FROM            dbo.PREVISIONALI_ECONOMICI LEFT OUTER JOIN" & vbCrLf &
                "                         dbo.PREVISIONALI_ECONOMICI_DATI ON dbo.PREVISIONALI_ECONOMICI.ID_BPE_PC = dbo.PREVISIONALI_ECONOMICI_DATI.ID_BPE_PC LEFT OUTER JOIN" & vbCrLf &
                "                         dbo.BPE_PC ON dbo.PREVISIONALI_ECONOMICI.ID_BPE_PC = dbo.BPE_PC.ID" & vbCrLf &
                "WHERE        (dbo.PREVISIONALI_ECONOMICI_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.BPE_PC.ID = " & vRigaTabella.Item("ID").ToString & ")" & vbCrLf &
                "ORDER BY dbo.PREVISIONALI_ECONOMICI_DATI.DATA) as source_table PIVOT (avg(importo) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"

            ' The detail table is reused between accounts, so it is emptied before each fill.
            vTabella1.Clear()
            RiempiDataTable(vTabella1, vSql)

            vColonnaInizio = xcl.ConvertToNumber(vNomeColonnaInizio)

            ' Range covering the 60 cells of the current row, from the start column to the end
            ' column.
            vRiferimentoColonnaFine = vNomeColonnaInizio & vRiga.ToString & ":" & vNomeColonnaFine & vRiga.ToString

            ' The row is cleared before writing, so months with no data are left blank rather than
            ' keeping old values.
            xWorkSheet.Clear(xWorkSheet(vRiferimentoColonnaFine))

            Try
                ' If the pivot returns no row, Rows(0) throws. The empty Catch swallows it and
                ' leaves the cleared row blank, and the loop moves on to the next account.
                vRigaTabella1 = vTabella1.Rows(0)
                For X = 1 To vNumeroColonne
                    vCella = xcl.ConvertToLetter(vColonnaInizio) & vRiga.ToString

                    ' NULL means no data for that month, so the cell stays empty.
                    If Not IsDBNull(vRigaTabella1.Item(cNomiColonne(X))) Then
                        xcl.ScriviNumero(vCella, vRigaTabella1.Item(cNomiColonne(X)))
                    End If
                    vColonnaInizio += 1
                Next
            Catch ex As Exception
            End Try
            ' The row advances even when nothing was written, so sheet rows stay aligned with the
            ' account order.
            vRiga += 1
            pb1.PerformStep()
            ' Lets the progress bar repaint during the loop, which runs on the UI thread.
            Application.DoEvents()
        Next

    End Sub
    ''' <summary>
    ''' Same pattern as the economic forecasts, driven by BCtool row 23. The rows are the company's
    ''' active bank loans, ordered by DESCRIZIONE, and the monthly values are QUOTA_CAPITALE.
    ''' </summary>
    Sub InserisciFinanziamentiBancariQuotaCapitale()

        Dim cSql As String
        Dim vNomeFoglio As String
        Dim vNomeColonnaInizio As String
        Dim vNomeColonnaFine As String
        Dim vColonnaInizio As Int16
        Dim vRiga As Int16
        Dim vCella As String = ""
        Dim vColonna As Int16 = 0
        Dim vNumeroColonne As Int16 = 60

        xcl.VaiAFoglio("BCTool")
        vNomeFoglio = xcl.LeggiTesto("F23")
        If Len(Trim(vNomeFoglio)) = 0 Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Quota Capitale) non è stato trovato", vbCritical, cApplicationName)
            Exit Sub
        End If
        vNomeColonnaInizio = xcl.LeggiTesto("G23")


        Dim vRiferimentoColonnaFine As String = ""
        Dim vCelletta As String = ""

        vNomeColonnaFine = xcl.ConvertToLetter(xcl.ConvertToNumber(vNomeColonnaInizio) + vNumeroColonne - 1)

        vRiga = xcl.LeggiNumero("H23")

        Dim vSql As String = ""

        Dim vTabella As New DataTable, vTabella1 As New DataTable
        Dim vRigaTabella As DataRow

        ' Only loans with ATTIVO=1 get a row, so the number and order of rows follow the current
        ' set of active loans.
        RiempiDataTable(vTabella, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_FIN_BANCA] WHERE ATTIVO=1 AND ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")

        lblInserimento.Text = "Inserimento Previsionali Finanziamenti Bancari - Quota Capitale"
        pb1.EditValue = 0
        pb1.Properties.Maximum = vTabella.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If Not xcl.VaiAFoglio(vNomeFoglio) Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Quota Capitale) non è stato trovato", vbCritical, cApplicationName)
            Exit Sub
        End If

        Dim vRigaTabella1 As DataRow
        For Each vRigaTabella In vTabella.Rows
            'CARICO TABELLA DETTAGLIO

            vCella = "A" & vRiga.ToString
            ' Each loan's description goes in column A of its row, next to the monthly values.
            xcl.ScriviTesto(vCella, vRigaTabella.Item("DESCRIZIONE"))

            ' The pivot averages QUOTA_CAPITALE per DATA, then lays out one column for each key in
            ' cStringaColonne.
            vSql = "SELECT        *" & vbCrLf &
                "FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.QUOTA_CAPITALE" & vbCrLf &
                "                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI" & vbCrLf &
                "                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " & vRigaTabella.Item("ID").ToString & ")" & vbCrLf &
                "                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"

            vTabella1.Clear()
            RiempiDataTable(vTabella1, vSql)

            vColonnaInizio = xcl.ConvertToNumber(vNomeColonnaInizio)

            vRiferimentoColonnaFine = vNomeColonnaInizio & vRiga.ToString & ":" & vNomeColonnaFine & vRiga.ToString

            xWorkSheet.Clear(xWorkSheet(vRiferimentoColonnaFine))

            Try
                vRigaTabella1 = vTabella1.Rows(0)
                For X = 1 To vNumeroColonne
                    vCella = xcl.ConvertToLetter(vColonnaInizio) & vRiga.ToString

                    If Not IsDBNull(vRigaTabella1.Item(cNomiColonne(X))) Then
                        xcl.ScriviNumero(vCella, vRigaTabella1.Item(cNomiColonne(X)))
                    End If
                    vColonnaInizio += 1
                Next
            Catch ex As Exception
            End Try
            vRiga += 1
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub
    ''' <summary>
    ''' Same as the loan capital routine, but driven by BCtool row 24 and pivoting ONERI_FINANZIARI.
    ''' </summary>
    Sub InserisciFinanziamentiBancariOneriFinanziari()

        Dim cSql As String
        Dim vNomeFoglio As String
        Dim vNomeColonnaInizio As String
        Dim vNomeColonnaFine As String
        Dim vColonnaInizio As Int16
        Dim vRiga As Int16
        Dim vCella As String = ""
        Dim vColonna As Int16 = 0
        Dim vNumeroColonne As Int16 = 60

        xcl.VaiAFoglio("BCTool")
        vNomeFoglio = xcl.LeggiTesto("F24")
        If Len(Trim(vNomeFoglio)) = 0 Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Oneri Finanziari) non è stato trovato", vbCritical, cApplicationName)
            Exit Sub
        End If
        vNomeColonnaInizio = xcl.LeggiTesto("G24")


        Dim vRiferimentoColonnaFine As String = ""
        Dim vCelletta As String = ""

        vNomeColonnaFine = xcl.ConvertToLetter(xcl.ConvertToNumber(vNomeColonnaInizio) + vNumeroColonne - 1)

        vRiga = xcl.LeggiNumero("H24")

        Dim vSql As String = ""

        Dim vTabella As New DataTable, vTabella1 As New DataTable
        Dim vRigaTabella As DataRow

        ' The same active-loan list and order as the capital routine, so the two sheets list the
        ' loans in the same row order.
        RiempiDataTable(vTabella, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_FIN_BANCA] WHERE ATTIVO=1 AND ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")

        lblInserimento.Text = "Inserimento Previsionali Finanziamenti Bancari - Oneri Finanziari"
        pb1.EditValue = 0
        pb1.Properties.Maximum = vTabella.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If Not xcl.VaiAFoglio(vNomeFoglio) Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Oneri Finanziari) non è stato trovato", vbCritical, cApplicationName)
            Exit Sub
        End If

        Dim vRigaTabella1 As DataRow
        For Each vRigaTabella In vTabella.Rows
            'CARICO TABELLA DETTAGLIO

            vCella = "A" & vRiga.ToString
            xcl.ScriviTesto(vCella, vRigaTabella.Item("DESCRIZIONE"))

            ' Only the pivoted field differs from the capital routine: ONERI_FINANZIARI instead of
            ' QUOTA_CAPITALE.
            vSql = "SELECT        *" & vbCrLf &
                "FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.ONERI_FINANZIARI" & vbCrLf &
                "                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI" & vbCrLf &
                "                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " & vRigaTabella.Item("ID").ToString & ")" & vbCrLf &
                "                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(ONERI_FINANZIARI) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"

            vTabella1.Clear()
            RiempiDataTable(vTabella1, vSql)

            vColonnaInizio = xcl.ConvertToNumber(vNomeColonnaInizio)

            vRiferimentoColonnaFine = vNomeColonnaInizio & vRiga.ToString & ":" & vNomeColonnaFine & vRiga.ToString

            xWorkSheet.Clear(xWorkSheet(vRiferimentoColonnaFine))

            Try
                vRigaTabella1 = vTabella1.Rows(0)
                For X = 1 To vNumeroColonne
                    vCella = xcl.ConvertToLetter(vColonnaInizio) & vRiga.ToString

                    If Not IsDBNull(vRigaTabella1.Item(cNomiColonne(X))) Then
                        xcl.ScriviNumero(vCella, vRigaTabella1.Item(cNomiColonne(X)))
                    End If
                    vColonnaInizio += 1
                Next
            Catch ex As Exception
            End Try
            vRiga += 1
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub
    ''' <summary>
    ''' Tax-debt forecasts for SAN_INT, driven by BCtool row 26. Every PREVISIONALI_TRIB record of
    ''' the company is included, since there is no active flag.
    ''' </summary>
    Sub InserisciDebitiTributariOneriFinanziari()

        Dim cSql As String
        Dim vNomeFoglio As String
        Dim vNomeColonnaInizio As String
        Dim vNomeColonnaFine As String
        Dim vColonnaInizio As Int16
        Dim vRiga As Int16
        Dim vCella As String = ""
        Dim vColonna As Int16 = 0
        Dim vNumeroColonne As Int16 = 60

        xcl.VaiAFoglio("BCTool")
        vNomeFoglio = xcl.LeggiTesto("F26")
        If Len(Trim(vNomeFoglio)) = 0 Then
            MsgBox("Il foglio per i Debiti Tributari (Sanzioni e Interessi) non è stato trovato", vbCritical, cApplicationName)
            Exit Sub
        End If
        vNomeColonnaInizio = xcl.LeggiTesto("G26")


        Dim vRiferimentoColonnaFine As String = ""
        Dim vCelletta As String = ""

        vNomeColonnaFine = xcl.ConvertToLetter(xcl.ConvertToNumber(vNomeColonnaInizio) + vNumeroColonne - 1)

        vRiga = xcl.LeggiNumero("H26")

        Dim vSql As String = ""

        Dim vTabella As New DataTable, vTabella1 As New DataTable
        Dim vRigaTabella As DataRow

        ' Rows are ordered by DESCRIZIONE, matching InserisciDebitiTributariQuotaCapitale, which
        ' reads the same table.
        RiempiDataTable(vTabella, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_TRIB] WHERE ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")

        lblInserimento.Text = "Inserimento Previsionali Debiti Tributari - Sanzioni e Interessi"
        pb1.EditValue = 0
        pb1.Properties.Maximum = vTabella.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If Not xcl.VaiAFoglio(vNomeFoglio) Then
            MsgBox("Il foglio per i Debiti Tributari (Sanzioni e Interessi) non è stato trovato", vbCritical, cApplicationName)
            Exit Sub
        End If

        Dim vRigaTabella1 As DataRow
        For Each vRigaTabella In vTabella.Rows
            'CARICO TABELLA DETTAGLIO

            vCella = "A" & vRiga.ToString
            xcl.ScriviTesto(vCella, vRigaTabella.Item("DESCRIZIONE"))

            ' Pivots SAN_INT per month for the current tax record.
            vSql = "SELECT        *" & vbCrLf &
                "FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_TRIB_DATI.DATA, dbo.PREVISIONALI_TRIB_DATI.SAN_INT" & vbCrLf &
                "                          FROM            dbo.PREVISIONALI_TRIB_DATI" & vbCrLf &
                "                          WHERE        (dbo.PREVISIONALI_TRIB_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_TRIB_DATI.ID_PREVISIONALE_TRIB = " & vRigaTabella.Item("ID").ToString & ")" & vbCrLf &
                "                          ORDER BY dbo.PREVISIONALI_TRIB_DATI.DATA) AS source_table PIVOT (avg(SAN_INT) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"

            vTabella1.Clear()
            RiempiDataTable(vTabella1, vSql)

            vColonnaInizio = xcl.ConvertToNumber(vNomeColonnaInizio)


            ' Clears the 60-cell row before writing, as in the other forecast routines.
            vRiferimentoColonnaFine = vNomeColonnaInizio & vRiga.ToString & ":" & vNomeColonnaFine & vRiga.ToString
            xWorkSheet.Clear(xWorkSheet(vRiferimentoColonnaFine))


            vRiferimentoColonnaFine = vNomeColonnaInizio & vRiga.ToString & ":" & vNomeColonnaFine & vRiga.ToString

            xWorkSheet.Clear(xWorkSheet(vRiferimentoColonnaFine))

            Try
                vRigaTabella1 = vTabella1.Rows(0)
                For X = 1 To vNumeroColonne
                    vCella = xcl.ConvertToLetter(vColonnaInizio) & vRiga.ToString

                    If Not IsDBNull(vRigaTabella1.Item(cNomiColonne(X))) Then
                        xcl.ScriviNumero(vCella, vRigaTabella1.Item(cNomiColonne(X)))
                    End If
                    vColonnaInizio += 1
                Next
            Catch ex As Exception
            End Try
            vRiga += 1
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub
    ''' <summary>
    ''' Tax-debt forecasts for QUOTA_CAPITALE, driven by BCtool row 25, with the same records and
    ''' row order as the SAN_INT routine.
    ''' </summary>
    Sub InserisciDebitiTributariQuotaCapitale()

        Dim cSql As String
        Dim vNomeFoglio As String
        Dim vNomeColonnaInizio As String
        Dim vNomeColonnaFine As String
        Dim vColonnaInizio As Int16
        Dim vRiga As Int16
        Dim vCella As String = ""
        Dim vColonna As Int16 = 0
        Dim vNumeroColonne As Int16 = 60

        xcl.VaiAFoglio("BCTool")
        vNomeFoglio = xcl.LeggiTesto("F25")
        If Len(Trim(vNomeFoglio)) = 0 Then
            MsgBox("Il foglio per i Debiti Tributari (Quota Capitale) non è stato trovato", vbCritical, cApplicationName)
            Exit Sub
        End If
        vNomeColonnaInizio = xcl.LeggiTesto("G25")


        Dim vRiferimentoColonnaFine As String = ""
        Dim vCelletta As String = ""

        vNomeColonnaFine = xcl.ConvertToLetter(xcl.ConvertToNumber(vNomeColonnaInizio) + vNumeroColonne - 1)

        vRiga = xcl.LeggiNumero("H25")

        Dim vSql As String = ""

        Dim vTabella As New DataTable, vTabella1 As New DataTable
        Dim vRigaTabella As DataRow

        ' Same record set and ordering as InserisciDebitiTributariOneriFinanziari.
        RiempiDataTable(vTabella, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_TRIB] WHERE ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")

        lblInserimento.Text = "Inserimento Previsionali Debiti Tributari - Quota Capitale"
        pb1.EditValue = 0
        pb1.Properties.Maximum = vTabella.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If Not xcl.VaiAFoglio(vNomeFoglio) Then
            MsgBox("Il foglio per i Debiti Tributari (Quota Capitale) non è stato trovato", vbCritical, cApplicationName)
            Exit Sub
        End If

        Dim vRigaTabella1 As DataRow
        For Each vRigaTabella In vTabella.Rows
            'CARICO TABELLA DETTAGLIO

            vCella = "A" & vRiga.ToString

            ' Puts the tax record's description in column A of its row.
            xcl.ScriviTesto(vCella, vRigaTabella.Item("DESCRIZIONE"))


            vSql = "SELECT        *" & vbCrLf &
                "FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_TRIB_DATI.DATA, dbo.PREVISIONALI_TRIB_DATI.QUOTA_CAPITALE" & vbCrLf &
                "                          FROM            dbo.PREVISIONALI_TRIB_DATI" & vbCrLf &
                "                          WHERE        (dbo.PREVISIONALI_TRIB_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_TRIB_DATI.ID_PREVISIONALE_TRIB = " & vRigaTabella.Item("ID").ToString & ")" & vbCrLf &
                "                          ORDER BY dbo.PREVISIONALI_TRIB_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"

            vTabella1.Clear()
            RiempiDataTable(vTabella1, vSql)

            vColonnaInizio = xcl.ConvertToNumber(vNomeColonnaInizio)


            vRiferimentoColonnaFine = vNomeColonnaInizio & vRiga.ToString & ":" & vNomeColonnaFine & vRiga.ToString

            xWorkSheet.Clear(xWorkSheet(vRiferimentoColonnaFine))

            Try
                vRigaTabella1 = vTabella1.Rows(0)
                For X = 1 To vNumeroColonne
                    vCella = xcl.ConvertToLetter(vColonnaInizio) & vRiga.ToString

                    If Not IsDBNull(vRigaTabella1.Item(cNomiColonne(X))) Then
                        xcl.ScriviNumero(vCella, vRigaTabella1.Item(cNomiColonne(X)))
                    End If
                    vColonnaInizio += 1
                Next
            Catch ex As Exception
            End Try
            vRiga += 1
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Writes budget months M01 to Mnn for each budget-flagged economic account, one row per
    ''' account and one column per month. It does not switch sheets, so it writes to whichever sheet
    ''' xcl currently has selected.
    ''' </summary>
    Public Sub ScriviRigaPrevisionale(ByVal vIdBudget As Long, ByVal vNomeFoglio As String, ByVal vColonna As String, ByVal vRiga As String, ByVal vTitolo As String, ByVal vColonne As Int16)
        Dim vTabella As New DataTable, vTabella1 As New DataTable, vRigaDati As DataRow, vRigaBudget As DataRow, vRigaInserimento As DataRow
        Dim vRiferimentoCellaDaScrivere As String = ""
        Dim vSql As String
        Dim vRigheBudget As DataRow()
        Dim vRigaCorrente As Int16
        Dim vNumeroColonnaDestinazione As Integer = 0
        Dim vMese As String

        ' The accounts fix the row order; the budget rows are looked up afterwards by account ID.
        vSql = "SELECT ID FROM BPE_PC WHERE CE=1 and BUDGET=1 and ID_BPE_VER=" & cAziende.ID_BPE_VER.ToString & " ORDER BY ORDINE"
        RiempiDataTable(vTabella, vSql)
        vSql = "SELECT * FROM BUDGET_RIGHE WHERE ID_BUDGET=" & vIdBudget.ToString
        RiempiDataTable(vTabella1, vSql)
        ' vRiga arrives as text and is converted to a row number here.
        vRigaCorrente = CShort(vRiga)

        For Each vRigaDati In vTabella.Rows
            ' Finds the budget row for this account in memory. Only the first match is used.
            vRigheBudget = vTabella1.Select("ID_BPE_PC = " & vRigaDati.Item("ID").ToString)
            If vRigheBudget.Count > 0 Then
                For X = 1 To vColonne
                    vMese = "M" & Format(X, "00")
                    ' Month X goes X-1 columns to the right of vColonna, so M01 lands in vColonna
                    ' itself.
                    vNumeroColonnaDestinazione = xcl.ConvertToNumber(vColonna) + X - 1
                    vRiferimentoCellaDaScrivere = xcl.ConvertToLetter(vNumeroColonnaDestinazione) & vRigaCorrente.ToString

                    vRigaInserimento = vRigheBudget(0)
                    xcl.ScriviNumero(vRiferimentoCellaDaScrivere, vRigaInserimento.Item(vMese))
                Next
            End If
            ' The row advances even when an account has no budget row, leaving a gap rather than
            ' shifting later accounts upward.
            vRigaCorrente += 1
        Next

    End Sub
    ''' <summary>
    ''' Writes the reference year and the month name into the cell given by BCtool row 3. If G3
    ''' still reads "COLONNA", nothing is written.
    ''' </summary>
    Sub InserisciData(ByVal vData As Date)
        Dim cSql As String
        Dim vNomeFoglio As String
        Dim vNomeColonna As String
        Dim vColonnaInizio As Int16
        Dim vRiga As Int16
        Dim vCella As String = ""

        xcl.VaiAFoglio("BCTool")
        vNomeFoglio = xcl.LeggiTesto("F3")
        vNomeColonna = xcl.LeggiTesto("G3")
        ' The literal "COLONNA" in G3 is treated as unconfigured and ends the routine.
        If vNomeColonna = "COLONNA" Then
            Exit Sub
        End If

        vRiga = xcl.LeggiNumero("H3")

        ' For example, if G3 holds D and H3 holds 5, the year goes to D5.
        vCella = vNomeColonna & vRiga.ToString
        If Len(Trim(vNomeColonna)) = 0 OrElse xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        If Len(Trim(vCella)) > 0 Then
            xcl.ScriviNumero(vCella, vData.Year)
        End If

        ' The month name goes two rows below the year, in the same column; in the example above
        ' that is D7.
        vRiga += 2
        vCella = vNomeColonna & vRiga.ToString
        ' xMesiAnno is indexed by month number 1 to 12.
        xcl.ScriviTesto(vCella, xMesiAnno(vData.Month))

    End Sub
    ''' <summary>
    ''' Writes a 12-month budget to the target given by BCtool row 19.
    ''' </summary>
    Sub InserisciBudget(ByVal vIdBudget As Long, ByVal vTitolo As String)
        Dim vSql As String
        vSql = "SELECT        TOP (100) PERCENT dbo.BUDGET_RIGHE.ID, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.TIPO, dbo.BPE_CAT.CATEGORIA, dbo.BUDGET_RIGHE.ID_BPE_PC, dbo.BUDGET_RIGHE.ID_BUDGET, " & vbCrLf &
            "                         dbo.BUDGET_RIGHE.M01, dbo.BUDGET_RIGHE.M02, dbo.BUDGET_RIGHE.M04, dbo.BUDGET_RIGHE.M03, dbo.BUDGET_RIGHE.M05, dbo.BUDGET_RIGHE.M06, dbo.BUDGET_RIGHE.M08, dbo.BUDGET_RIGHE.M07, " & vbCrLf &
            "                         dbo.BUDGET_RIGHE.M10, dbo.BUDGET_RIGHE.M12, dbo.BUDGET_RIGHE.M11, dbo.BUDGET_RIGHE.M09, dbo.BUDGET_RIGHE.IMPORTO " & vbCrLf &
            "FROM            dbo.BPE_CAT RIGHT OUTER JOIN" & vbCrLf &
            "                         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" & vbCrLf &
            "                         dbo.BUDGET_RIGHE ON dbo.BPE_PC.ID = dbo.BUDGET_RIGHE.ID_BPE_PC" & vbCrLf &
            "WHERE        (dbo.BUDGET_RIGHE.ID_BUDGET = " & vIdBudget.ToString & ")" & vbCrLf &
            "ORDER BY dbo.BPE_PC.ORDINE"

        xcl.VaiAFoglio("BCTool")
        Dim vNomeFoglio As String = xcl.LeggiTesto("F19")
        Dim vNomeColonna As String = xcl.LeggiTesto("G19")
        ' Row 19 gives the target sheet (F), start column (G) and start row (H).
        Dim vRiga As Int16 = xcl.LeggiNumero("H19")


        ' 12 means months M01 to M12 across twelve columns.
        ScriviBudget(vIdBudget, vNomeFoglio, vNomeColonna, vRiga, vTitolo, 12)

    End Sub
    ''' <summary>
    ''' Same writing logic as ScriviRigaPrevisionale, but it first switches to vNomeFoglio and
    ''' updates the progress bar. If the sheet is missing it writes nothing.
    ''' </summary>
    Public Sub ScriviBudget(ByVal vIdBudget As Long, ByVal vNomeFoglio As String, ByVal vColonna As String, ByVal vRiga As String, ByVal vTitolo As String, ByVal vColonne As Int16)
        Dim vTabella As New DataTable, vTabella1 As New DataTable, vRigaDati As DataRow, vRigaBudget As DataRow, vRigaInserimento As DataRow
        Dim vRiferimentoCellaDaScrivere As String = ""
        Dim vSql As String
        Dim vRigheBudget As DataRow()
        Dim vRigaCorrente As Int16
        Dim vNumeroColonnaDestinazione As Integer = 0
        Dim vMese As String

        vSql = "SELECT ID FROM BPE_PC WHERE CE=1 and BUDGET=1 and ID_BPE_VER=" & cAziende.ID_BPE_VER.ToString & " ORDER BY ORDINE"
        RiempiDataTable(vTabella, vSql)
        vSql = "SELECT * FROM BUDGET_RIGHE WHERE ID_BUDGET=" & vIdBudget.ToString
        RiempiDataTable(vTabella1, vSql)


        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = vTabella.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        ' The progress bar is set up before this check, so a missing sheet leaves it at zero.
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        vRigaCorrente = CShort(vRiga)

        For Each vRigaDati In vTabella.Rows
            ' Matches BUDGET_RIGHE rows to the current account by ID_BPE_PC.
            vRigheBudget = vTabella1.Select("ID_BPE_PC = " & vRigaDati.Item("ID").ToString)
            If vRigheBudget.Count > 0 Then
                For X = 1 To vColonne
                    vMese = "M" & Format(X, "00")
                    ' If vColonna is C, month 3 goes two columns to the right of C.
                    vNumeroColonnaDestinazione = xcl.ConvertToNumber(vColonna) + X - 1
                    vRiferimentoCellaDaScrivere = xcl.ConvertToLetter(vNumeroColonnaDestinazione) & vRigaCorrente.ToString

                    vRigaInserimento = vRigheBudget(0)
                    xcl.ScriviNumero(vRiferimentoCellaDaScrivere, vRigaInserimento.Item(vMese))
                Next
            End If
            ' One row per account, written or not, so the layout follows the account order.
            vRigaCorrente += 1
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Writes one elaboration's values into a single column, first the CE accounts and then the SP
    ''' accounts. vRiga is the BCtool row holding the CE target, and the SP target is five rows
    ''' below it. vSenzaRettifiche chooses VALORE instead of IMPORTO in ScriviSuFoglio.
    ''' </summary>
    Sub InserisciBilancioN(ByVal vIdEsportazione As Long, ByVal vRiga As Int16, ByVal vTitolo As String, Optional vSenzaRettifiche As Boolean = False)

        Dim vSql As String

        vSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" & vbCrLf &
            "FROM  dbo.BPE_CAT RIGHT OUTER JOIN" & vbCrLf &
            "         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" & vbCrLf &
            "         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        ' The RIGHT OUTER JOINs keep every elaboration row, but the WHERE condition on BPE_PC.CE
        ' keeps only the CE accounts, ordered by ORDINE.
        vSql &= " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & vIdEsportazione.ToString & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"

        xcl.VaiAFoglio("BCTool")
        ' F, G and H on the configuration row give the target sheet, column and first row.
        Dim vNomeFoglio As String = xcl.LeggiTesto("F" & vRiga.ToString)
        Dim vNomeColonna As String = xcl.LeggiTesto("G" & vRiga.ToString)
        Dim vRiga1 As Int16 = xcl.LeggiNumero("H" & vRiga.ToString)

        ' The caller's flag is passed explicitly, so ScriviSuFoglio's own default (True) does not
        ' apply here.
        ScriviSuFoglio(vSql, vNomeFoglio, vNomeColonna, vRiga1, vTitolo & " CE", vSenzaRettifiche)

        vSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" & vbCrLf &
            "FROM  dbo.BPE_CAT RIGHT OUTER JOIN" & vbCrLf &
            "         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" & vbCrLf &
            "         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        vSql &= " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & vIdEsportazione.ToString & ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"

        xcl.VaiAFoglio("BCTool")
        ' For N-1 the CE configuration is row 9 and the SP configuration is row 14.
        vRiga += 5
        vNomeFoglio = xcl.LeggiTesto("F" & vRiga.ToString)
        vNomeColonna = xcl.LeggiTesto("G" & vRiga.ToString)
        vRiga1 = xcl.LeggiNumero("H" & vRiga.ToString)
        ScriviSuFoglio(vSql, vNomeFoglio, vNomeColonna, vRiga1, vTitolo & " SP", vSenzaRettifiche)


    End Sub
    ''' <summary>
    ''' Same as InserisciBilancioN for the latest elaboration, with the CE target on BCtool row 4
    ''' and the SP target on row 5.
    ''' </summary>
    Sub InserisciUltimoCESP(Optional vSenzaRettifiche As Boolean = False)
        Dim cSql, vSql As String

        vSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" & vbCrLf &
            "FROM  dbo.BPE_CAT RIGHT OUTER JOIN" & vbCrLf &
            "         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" & vbCrLf &
            "         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        vSql &= " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdUltimoCESP.ToString & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"

        xcl.VaiAFoglio("BCTool")
        ' Rows 4 and 5 match the A4 check in ControllaFile, which disables chkUltimoCESP.
        Dim vNomeFoglio As String = xcl.LeggiTesto("F4")
        Dim vNomeColonna As String = xcl.LeggiTesto("G4")
        Dim vRiga As Int16 = xcl.LeggiNumero("H4")
        ScriviSuFoglio(vSql, vNomeFoglio, vNomeColonna, vRiga, "Ultimo CE", vSenzaRettifiche)

        vSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" & vbCrLf &
            "FROM  dbo.BPE_CAT RIGHT OUTER JOIN" & vbCrLf &
            "         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" & vbCrLf &
            "         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        vSql &= " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdUltimoCESP.ToString & ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"

        xcl.VaiAFoglio("BCTool")
        vNomeFoglio = xcl.LeggiTesto("F5")
        vNomeColonna = xcl.LeggiTesto("G5")
        vRiga = xcl.LeggiNumero("H5")
        ScriviSuFoglio(vSql, vNomeFoglio, vNomeColonna, vRiga, "Ultimo SP", vSenzaRettifiche)

    End Sub

    ''' <summary>
    ''' Merges one import's lines into the temporary report rows under cIdReport. If a row for the
    ''' same account and CONTOIMP already exists, it fills the VALORE column chosen by vPosizione (0
    ''' to 4) and saves it; otherwise it inserts a new row. A vPosizione outside 0 to 4 sets no
    ''' value, but the row is still saved or inserted.
    ''' </summary>
    Sub ElaboraRiassuntivoCESP_OLD(ByVal vIdElaborazione As Long, ByVal vPosizione As Int16)
        Dim vSql As String
        Dim vTabella As New DataTable, vReport As New clsREPORT_RICLASSIFICAZIONI
        Dim vRigaTabella As DataRow

        vSql = "SELECT        TOP (100) PERCENT dbo.IMPORTAZIONI_RIGHE.ID, dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE, dbo.IMPORTAZIONI_RIGHE.CONTO AS CONTOIMP, dbo.IMPORTAZIONI_RIGHE.ABBINATO, " & vbCrLf &
            "                         dbo.IMPORTAZIONI_RIGHE.DESCRIZIONE AS DESCRIZIONEIMP, dbo.IMPORTAZIONI_RIGHE.VALORE, dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.CE, " & vbCrLf &
            "                         dbo.BPE_PC.SP" & vbCrLf &
            "FROM            dbo.IMPORTAZIONI_RIGHE LEFT OUTER JOIN" & vbCrLf &
            "                         dbo.BPE_PC ON dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC = dbo.BPE_PC.ID" & vbCrLf &
            "WHERE        (dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE = " & vIdElaborazione.ToString & ")" & vbCrLf &
            "ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID"

        RiempiDataTable(vTabella, vSql)
        For Each vRigaTabella In vTabella.Rows
            'RICERCO SE IL CONTO è GIA PRESENTE
            vReport.LocateReport(cIdReport, CLng(vRigaTabella.Item("ID_BPE_PC")), CStr(vRigaTabella.Item("CONTOIMP")))
            If vReport.SELEZIONATO Then
                Select Case vPosizione
                    Case 0
                        vReport.VALORE0 = vRigaTabella.Item("VALORE")
                    Case 1
                        vReport.VALORE1 = vRigaTabella.Item("VALORE")
                    Case 2
                        vReport.VALORE2 = vRigaTabella.Item("VALORE")
                    Case 3
                        vReport.VALORE3 = vRigaTabella.Item("VALORE")
                    Case 4
                        vReport.VALORE4 = vRigaTabella.Item("VALORE")
                End Select

                vReport.Registra()
            Else
                vReport.CONTO = vRigaTabella.Item("CONTOIMP")
                vReport.DESCRIZIONE = vRigaTabella.Item("DESCRIZIONEIMP")
                vReport.ID_BPE_PC = vRigaTabella.Item("ID_BPE_PC")
                vReport.ID_REPORT = cIdReport
                Select Case vPosizione
                    Case 0
                        vReport.VALORE0 = vRigaTabella.Item("VALORE")
                    Case 1
                        vReport.VALORE1 = vRigaTabella.Item("VALORE")
                    Case 2
                        vReport.VALORE2 = vRigaTabella.Item("VALORE")
                    Case 3
                        vReport.VALORE3 = vRigaTabella.Item("VALORE")
                    Case 4
                        vReport.VALORE4 = vRigaTabella.Item("VALORE")
                End Select

                vReport.Inserisci(0)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Inserts one temporary report row for each import line, always storing the amount in VALORE0.
    ''' vPosizione is stored in CONTENUTO so that InserisciRiassuntivoCESP can pivot the rows into
    ''' columns.
    ''' </summary>
    Sub ElaboraRiassuntivoCESP(ByVal vIdElaborazione As Long, ByVal vPosizione As String)
        Dim vSql As String
        Dim vTabella As New DataTable, vReport As New clsREPORT_RICLASSIFICAZIONI
        Dim vRigaTabella As DataRow

        vSql = "SELECT        TOP (100) PERCENT dbo.IMPORTAZIONI_RIGHE.ID, dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE, dbo.IMPORTAZIONI_RIGHE.CONTO AS CONTOIMP, dbo.IMPORTAZIONI_RIGHE.ABBINATO, " & vbCrLf &
            "                         dbo.IMPORTAZIONI_RIGHE.DESCRIZIONE AS DESCRIZIONEIMP, dbo.IMPORTAZIONI_RIGHE.VALORE, dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.CE, " & vbCrLf &
            "                         dbo.BPE_PC.SP" & vbCrLf &
            "FROM            dbo.IMPORTAZIONI_RIGHE LEFT OUTER JOIN" & vbCrLf &
            "                         dbo.BPE_PC ON dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC = dbo.BPE_PC.ID" & vbCrLf &
            "WHERE        (dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE = " & vIdElaborazione.ToString & ")" & vbCrLf &
            "ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID"

        RiempiDataTable(vTabella, vSql)
        For Each vRigaTabella In vTabella.Rows

            vReport.CONTO = vRigaTabella.Item("CONTOIMP")
            vReport.DESCRIZIONE = vRigaTabella.Item("DESCRIZIONEIMP")
            vReport.ID_BPE_PC = vRigaTabella.Item("ID_BPE_PC")
            vReport.ID_REPORT = cIdReport
            ' CONTENUTO must be AP4, AP3, AP2, AP1 or S01 for the amount to appear in the pivot.
            ' Any other tag is stored but left out of the report columns.
            vReport.CONTENUTO = vPosizione
            vReport.VALORE0 = vRigaTabella.Item("VALORE")

            ' The same vReport object is refilled and inserted on each pass, so every field it
            ' needs is set again above.
            vReport.Inserisci(0)
        Next

    End Sub

    ''' <summary>
    ''' Pivots the temporary report rows for cIdReport into one column per CONTENUTO tag and writes
    ''' the CE report to BCtool row 6, then the SP report to row 7. Without earlier
    ''' ElaboraRiassuntivoCESP calls for the same cIdReport, the query returns no rows.
    ''' </summary>
    Sub InserisciRiassuntivoCESP()
        Dim vSql As String

        ' SUM(VALORE0) merges rows that share every other selected column, such as the same
        ' account and CONTO, into one line, with one column for each tag.
        vSql = "SELECT  * FROM (SELECT        TOP (100) PERCENT dbo.BPE_PC.CONTO AS CONTOPDC, dbo.BPE_PC.DESCRIZIONE AS DESCRIZIONEPDC, dbo.REPORT_RICLASSIFICAZIONI.CONTO, dbo.REPORT_RICLASSIFICAZIONI.DESCRIZIONE, " & vbCrLf &
            "                         dbo.REPORT_RICLASSIFICAZIONI.VALORE0, dbo.REPORT_RICLASSIFICAZIONI.CONTENUTO, dbo.BPE_PC.CE, dbo.BPE_PC.SP, dbo.BPE_CAT.CATEGORIA" & vbCrLf &
            "FROM            dbo.REPORT_RICLASSIFICAZIONI LEFT OUTER JOIN" & vbCrLf &
            "                         dbo.BPE_PC ON dbo.REPORT_RICLASSIFICAZIONI.ID_BPE_PC = dbo.BPE_PC.ID LEFT OUTER JOIN" & vbCrLf &
            "                         dbo.BPE_CAT ON dbo.BPE_PC.ID_CAT = dbo.BPE_CAT.ID" & vbCrLf &
            "WHERE        (dbo.REPORT_RICLASSIFICAZIONI.ID_REPORT = " & cIdReport.ToString & ") AND (dbo.BPE_PC.CE = 1)" & vbCrLf &
            "ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID) T" & vbCrLf &
            "    PIVOT (SUM(VALORE0) " & vbCrLf &
            "       FOR CONTENUTO IN ([AP4],[AP3],[AP2],[AP1],[S01]) " & vbCrLf &
            "                                ) AS pvt;"

        xcl.VaiAFoglio("BCTool")
        Dim vNomeFoglio As String = xcl.LeggiTesto("F6")
        Dim vNomeColonna As String = xcl.LeggiTesto("G6")
        Dim vRiga As Int16 = xcl.LeggiNumero("H6")
        ' Len returns an Integer, and any non-zero length counts as True. An empty F6 therefore
        ' skips both the CE and the SP report.
        If Len(Trim(vNomeFoglio)) Then
            ScriviReport(vSql, vNomeFoglio, vNomeColonna, vRiga, "Report CE")

            vSql = "SELECT  * FROM (SELECT        TOP (100) PERCENT dbo.BPE_PC.CONTO AS CONTOPDC, dbo.BPE_PC.DESCRIZIONE AS DESCRIZIONEPDC, dbo.REPORT_RICLASSIFICAZIONI.CONTO, dbo.REPORT_RICLASSIFICAZIONI.DESCRIZIONE, " & vbCrLf &
            "                         dbo.REPORT_RICLASSIFICAZIONI.VALORE0, dbo.REPORT_RICLASSIFICAZIONI.CONTENUTO, dbo.BPE_PC.CE, dbo.BPE_PC.SP, dbo.BPE_CAT.CATEGORIA" & vbCrLf &
            "FROM            dbo.REPORT_RICLASSIFICAZIONI LEFT OUTER JOIN" & vbCrLf &
            "                         dbo.BPE_PC ON dbo.REPORT_RICLASSIFICAZIONI.ID_BPE_PC = dbo.BPE_PC.ID LEFT OUTER JOIN" & vbCrLf &
            "                         dbo.BPE_CAT ON dbo.BPE_PC.ID_CAT = dbo.BPE_CAT.ID" & vbCrLf &
            "WHERE        (dbo.REPORT_RICLASSIFICAZIONI.ID_REPORT = " & cIdReport.ToString & ") AND (dbo.BPE_PC.SP = 1)" & vbCrLf &
            "ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID) T" & vbCrLf &
            "    PIVOT (SUM(VALORE0) " & vbCrLf &
            "       FOR CONTENUTO IN ([AP4],[AP3],[AP2],[AP1],[S01]) " & vbCrLf &
            "                                ) AS pvt;"

            xcl.VaiAFoglio("BCTool")
            ' The SP report takes its sheet, column and row from BCtool row 7.
            vNomeFoglio = xcl.LeggiTesto("F7")
            vNomeColonna = xcl.LeggiTesto("G7")
            vRiga = xcl.LeggiNumero("H7")
            ScriviReport(vSql, vNomeFoglio, vNomeColonna, vRiga, "Report SP")
        End If
    End Sub
    ''' <summary>
    ''' Writes pivoted report rows as nine consecutive columns: CONTOPDC, CONTO, DESCRIZIONE, then
    ''' the AP4, AP3, AP2, AP1 and S01 amounts, then DESCRIZIONEPDC. Each data row takes the next
    ''' sheet row down.
    ''' </summary>
    Sub ScriviReport(ByVal vSql As String, ByVal vNomeFoglio As String, ByVal vColonna As String, ByVal vRiga As String, ByVal vTitolo As String)
        Dim vTabella As New DataTable, vRigaDati As DataRow, vNumeroColonnaDestinazione As Int16 = 0, vRigaCorrente As Int16 = CShort(vRiga)
        Dim vRiferimentoCellaDaScrivere As String = ""
        RiempiDataTable(vTabella, vSql)
        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = vTabella.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        ' Clears from the start cell to row 19000 in the column eight to the right, which covers
        ' the nine written columns. If vColonna is B and vRiga is 10, the cleared block runs from
        ' B10 across nine columns down to row 19000.
        Dim vZona As String = vColonna & vRiga.ToString & ":" & xcl.ConvertToLetter(xcl.ConvertToNumber(vColonna) + 8) & "19000"
        xcl.CancellaContenutoCelle(vZona)
        For Each vRigaDati In vTabella.Rows
            ' The column counter restarts at the start column for each data row.
            vNumeroColonnaDestinazione = xcl.ConvertToNumber(vColonna)
            vRiferimentoCellaDaScrivere = xcl.ConvertToLetter(vNumeroColonnaDestinazione) & vRigaCorrente.ToString
            xcl.ScriviTesto(vRiferimentoCellaDaScrivere, vRigaDati.Item("CONTOPDC"))
            vNumeroColonnaDestinazione += 1
            vRiferimentoCellaDaScrivere = xcl.ConvertToLetter(vNumeroColonnaDestinazione) & vRigaCorrente.ToString
            xcl.ScriviTesto(vRiferimentoCellaDaScrivere, vRigaDati.Item("CONTO"))
            vNumeroColonnaDestinazione += 1
            vRiferimentoCellaDaScrivere = xcl.ConvertToLetter(vNumeroColonnaDestinazione) & vRigaCorrente.ToString
            xcl.ScriviTesto(vRiferimentoCellaDaScrivere, vRigaDati.Item("DESCRIZIONE"))
            vNumeroColonnaDestinazione += 1

            vRiferimentoCellaDaScrivere = xcl.ConvertToLetter(vNumeroColonnaDestinazione) & vRigaCorrente.ToString

            ' NULL pivot cells are skipped, so they stay blank after the clear above.
            If Not IsDBNull(vRigaDati.Item("AP4")) Then xcl.ScriviNumero(vRiferimentoCellaDaScrivere, vRigaDati.Item("AP4"))
            vNumeroColonnaDestinazione += 1

            vRiferimentoCellaDaScrivere = xcl.ConvertToLetter(vNumeroColonnaDestinazione) & vRigaCorrente.ToString
            If Not IsDBNull(vRigaDati.Item("AP3")) Then xcl.ScriviNumero(vRiferimentoCellaDaScrivere, vRigaDati.Item("AP3"))
            vNumeroColonnaDestinazione += 1

            vRiferimentoCellaDaScrivere = xcl.ConvertToLetter(vNumeroColonnaDestinazione) & vRigaCorrente.ToString
            If Not IsDBNull(vRigaDati.Item("AP2")) Then xcl.ScriviNumero(vRiferimentoCellaDaScrivere, vRigaDati.Item("AP2"))
            vNumeroColonnaDestinazione += 1

            vRiferimentoCellaDaScrivere = xcl.ConvertToLetter(vNumeroColonnaDestinazione) & vRigaCorrente.ToString
            If Not IsDBNull(vRigaDati.Item("AP1")) Then xcl.ScriviNumero(vRiferimentoCellaDaScrivere, vRigaDati.Item("AP1"))
            vNumeroColonnaDestinazione += 1

            vRiferimentoCellaDaScrivere = xcl.ConvertToLetter(vNumeroColonnaDestinazione) & vRigaCorrente.ToString
            If Not IsDBNull(vRigaDati.Item("S01")) Then xcl.ScriviNumero(vRiferimentoCellaDaScrivere, vRigaDati.Item("S01"))
            vNumeroColonnaDestinazione += 1

            vRiferimentoCellaDaScrivere = xcl.ConvertToLetter(vNumeroColonnaDestinazione) & vRigaCorrente.ToString
            ' The chart-of-accounts description goes in the ninth column, after the five amount
            ' columns.
            xcl.ScriviTesto(vRiferimentoCellaDaScrivere, vRigaDati.Item("DESCRIZIONEPDC"))
            vNumeroColonnaDestinazione += 1

            vRigaCorrente += 1
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Writes one value per query row into a single column, moving down one row each time. The
    ''' value is IMPORTO when vSenzaRettifiche is False and VALORE when it is True. If the target
    ''' sheet is missing, nothing is written.
    ''' </summary>
    Sub ScriviSuFoglio(ByVal vSql As String, ByVal vNomeFoglio As String, ByVal vColonna As String, ByVal vRiga As String, ByVal vTitolo As String, Optional vSenzaRettifiche As Boolean = True)
        Dim vTabella As New DataTable, vRigaDati As DataRow, vNumeroColonnaDestinazione As Int16 = 0, vRigaCorrente As Int16
        Dim vRiferimentoCellaDaScrivere As String = ""
        RiempiDataTable(vTabella, vSql)
        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = vTabella.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        vRigaCorrente = CShort(vRiga)
        For Each vRigaDati In vTabella.Rows
            ' If vColonna is E and vRiga is "20", the rows go to E20, E21 and so on.
            vRiferimentoCellaDaScrivere = vColonna & vRigaCorrente.ToString
            If vSenzaRettifiche = False Then
                xcl.ScriviNumero(vRiferimentoCellaDaScrivere, vRigaDati.Item("IMPORTO"))
            Else
                xcl.ScriviNumero(vRiferimentoCellaDaScrivere, vRigaDati.Item("VALORE"))
            End If

            vRigaCorrente += 1
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Writes one XBRL simplified balance into the sheet named in BCtool F20. Each year has a fixed
    ''' column: N-1 is E, N-2 is D, N-3 is C and N-4 is B. Any other vAnno leaves ID 0 and an empty
    ''' column name.
    ''' </summary>
    Sub InserisciBilancioSemplificato(ByVal vAnno As Int16)
        Dim vRiga As Int16, vColonna As Int16 = 0
        Dim cSql, vSql As String
        Dim vIdBilancio As Long = 0
        Dim vNomeColonna As String = ""


        ' Picks the slot's balance ID and fixes its target column. The older the year, the further
        ' left the column.
        Select Case vAnno
            Case 1
                vIdBilancio = cIdBilancioN1
                vNomeColonna = "E"
            Case 2
                vIdBilancio = cIdBilancioN2
                vNomeColonna = "D"
            Case 3
                vIdBilancio = cIdBilancioN3
                vNomeColonna = "C"
            Case 4
                vIdBilancio = cIdBilancioN4
                vNomeColonna = "B"
        End Select


        vSql = "SELECT TOP (100) PERCENT dbo.BILANCI_SEMP_RIGHE.RIGA, dbo.BILANCI_SEMP_RIGHE.CORRENTE" & vbCrLf &
            "        FROM  dbo.BILANCI_SEMP_RIGHE"

        vSql &= " WHERE (dbo.BILANCI_SEMP_RIGHE.ID_BILANCIO = " & vIdBilancio.ToString & ") ORDER BY dbo.BILANCI_SEMP_RIGHE.RIGA"

        xcl.VaiAFoglio("BCTool")

        Dim vNomeFoglio As String = xcl.LeggiTesto("F20")

        ' This row is only passed along; the target rows come from each record's RIGA value.
        vRiga = 3

        ScriviSuFoglioBilancioAbbreviato(vSql, vNomeFoglio, vNomeColonna, vRiga, "Bilancio Abbreviato")
    End Sub
    ''' <summary>
    ''' Writes each CORRENTE value into the row given by its own RIGA field, in column vColonna.
    ''' vRiga is converted but does not decide placement, so gaps in RIGA leave gaps in the sheet.
    ''' </summary>
    Sub ScriviSuFoglioBilancioAbbreviato(ByVal vSql As String, ByVal vNomeFoglio As String, ByVal vColonna As String, ByVal vRiga As String, ByVal vTitolo As String, Optional vSenzaRettifiche As Boolean = True)
        Dim vTabella As New DataTable, vRigaDati As DataRow, vNumeroColonnaDestinazione As Int16 = 0, vRigaCorrente As Int16
        Dim vRiferimentoCellaDaScrivere As String = ""

        RiempiDataTable(vTabella, vSql)
        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = vTabella.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        vRigaCorrente = CShort(vRiga)


        For Each vRigaDati In vTabella.Rows
            ' For example, RIGA 27 in column D gives cell D27.
            vRiferimentoCellaDaScrivere = vColonna & vRigaDati.Item("RIGA").ToString
            xcl.ScriviNumero(vRiferimentoCellaDaScrivere, vRigaDati.Item("CORRENTE"))

            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub

    Private Sub ButtonEdit6_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Keeps the year checkbox captions in step with the reference year, including when
    ''' SelezionaUltimo sets it.
    ''' </summary>
    Private Sub intAnno_EditValueChanged(sender As Object, e As EventArgs) Handles intAnno.EditValueChanged
        AggiornaLabelAnni()
    End Sub
    ''' <summary>
    ''' If intAnno holds Y, the four captions read Y-1, Y-2, Y-3 and Y-4.
    ''' </summary>
    Sub AggiornaLabelAnni()
        chkBilancioN1.Text = "Bilancio " & (intAnno.Value - 1)
        chkBilancioN2.Text = "Bilancio " & (intAnno.Value - 2)
        chkBilancioN3.Text = "Bilancio " & (intAnno.Value - 3)
        chkBilancioN4.Text = "Bilancio " & (intAnno.Value - 4)
    End Sub

    Private Sub RadioAnno1_SelectedIndexChanged(sender As Object, e As EventArgs)
        cIdBilancioN1 = 0
        ButtonEdit2.Text = ""

    End Sub

    Private Sub RadioAnno2_SelectedIndexChanged(sender As Object, e As EventArgs)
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
    ''' Shows the latest-elaboration panel while the box is ticked. Unticking clears the ID, so a
    ''' hidden choice is neither exported nor counted by the duplicate checks. Ticking with nothing
    ''' chosen opens the selection dialog straight away.
    ''' </summary>
    Private Sub chkUltimoCESP_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkUltimoCESP.CheckedChanged
        panelUltimo.Visible = chkUltimoCESP.Checked
        If Not panelUltimo.Visible Then
            ButtonEdit8.Text = ""
            cIdUltimoCESP = 0

        Else
            If chkUltimoCESP.Checked And cIdUltimoCESP = 0 Then
                SelezionaUltimo()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets the user change the latest elaboration through the field's button.
    ''' </summary>
    Private Sub ButtonEdit8_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit8.ButtonClick
        SelezionaUltimo()

    End Sub

    ''' <summary>
    ''' Unticking N-1 hides its panel and clears its ID. A hidden choice then cannot block another
    ''' slot in the duplicate checks.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles chkBilancioN1.CheckedChanged
        panelUltimoCESP1.Visible = chkBilancioN1.Checked
        If Not panelUltimoCESP1.Visible Then
            ButtonEdit2.Text = ""
            cIdBilancioN1 = 0
        End If
    End Sub

    ''' <summary>
    ''' Changing the N-1 source type discards the current choice, because SimpleButton27_Click reads
    ''' the ID as an elaboration or a simplified balance according to this radio index.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioAnno1.SelectedIndexChanged
        cIdBilancioN1 = 0
        ButtonEdit2.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the N-2 selection.
    ''' </summary>
    Private Sub ButtonEdit7_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit7.ButtonClick
        SelezionaN2()
    End Sub

    Private Sub ButtonEdit7_EditValueChanged_1(sender As Object, e As EventArgs) Handles ButtonEdit7.EditValueChanged

    End Sub

    ''' <summary>
    ''' Same hide-and-clear behaviour as N-1, for slot N-2.
    ''' </summary>
    Private Sub chkBilancioN2_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkBilancioN2.CheckedChanged
        panelUltimoCESP2.Visible = chkBilancioN2.Checked
        If Not panelUltimoCESP2.Visible Then
            ButtonEdit7.Text = ""
            cIdBilancioN2 = 0
        End If
    End Sub

    Private Sub ButtonEdit8_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit8.EditValueChanged

    End Sub

    ''' <summary>
    ''' Opens the N-1 selection.
    ''' </summary>
    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        SelezionaN1()
    End Sub

    ''' <summary>
    ''' Same hide-and-clear behaviour, for slot N-3.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkBilancioN3.CheckedChanged
        panelUltimoCESP3.Visible = chkBilancioN3.Checked
        If Not panelUltimoCESP3.Visible Then
            ButtonEdit4.Text = ""
            cIdBilancioN3 = 0
        End If
    End Sub

    Private Sub ButtonEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit4.EditValueChanged

    End Sub

    Private Sub ButtonEdit4_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit4.ButtonClick
        SelezionaN3()
    End Sub

    ''' <summary>
    ''' Switching the N-3 source type clears the choice, so the ID is never read as the wrong kind.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles RadioAnno3.SelectedIndexChanged
        cIdBilancioN3 = 0
        ButtonEdit4.Text = ""
    End Sub

    ''' <summary>
    ''' Same hide-and-clear behaviour, for slot N-4.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged_2(sender As Object, e As EventArgs) Handles chkBilancioN4.CheckedChanged
        panelUltimoCESP4.Visible = chkBilancioN4.Checked
        If Not panelUltimoCESP4.Visible Then
            ButtonEdit5.Text = ""
            cIdBilancioN4 = 0
        End If
    End Sub

    ''' <summary>
    ''' Switching the N-4 source type clears the choice, for the same reason as N-1.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged_2(sender As Object, e As EventArgs) Handles RadioAnno4.SelectedIndexChanged
        cIdBilancioN4 = 0
        ButtonEdit5.Text = ""

    End Sub

    Private Sub ButtonEdit5_EditValueChanged_1(sender As Object, e As EventArgs) Handles ButtonEdit5.EditValueChanged

    End Sub

    ''' <summary>
    ''' Opens the N-4 selection.
    ''' </summary>
    Private Sub ButtonEdit5_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit5.ButtonClick
        SelezionaN4()
    End Sub

    Private Sub chkPrevisionaliEconomici_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
End Class
