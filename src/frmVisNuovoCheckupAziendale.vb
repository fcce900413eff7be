Imports System.IO
Imports DevExpress.Spreadsheet

Public Class frmVisNuovoCheckupAziendale
    ''' <summary>
    ''' Only passed to SalvaWorkbook at the end of a completed export; setting it through NOMEFILE
    ''' also triggers ControllaFile.
    ''' </summary>
    Private cNomeFile As String = ""
    Private cNomeModello As String = ""
    ''' <summary>
    ''' Company that every selection and query filters on; set through ID_AZIENDA, which also
    ''' positions cAziende so that its ID_BPE_VER is available to the account-list queries.
    ''' </summary>
    Private cIdAzienda As Long = 0
    Private cAziende As New clsAZIENDE
    Private cElab As New clsELABORAZIONI
    Private cImportazioni As New clsIMPORTAZIONI
    Private cBudget As New clsBUDGET
    ''' <summary>
    ''' IDs of the records chosen for the latest slot and the four prior-year slots; 0 means nothing
    ''' is chosen, and the export skips any slot whose ID is not above 0. In elaboration mode the ID
    ''' comes from cElab, in the other mode from cBilancioSemplificato.
    ''' </summary>
    Private cIdUltimoCESP As Long = 0
    Private cIdBilancioN1 As Long = 0
    Private cIdBilancioN2 As Long = 0
    Private cIdBilancioN3 As Long = 0
    Private cIdBilancioN4 As Long = 0
    ''' <summary>
    ''' Budget chosen by SelezionaBudget; 0 until one is picked, and 0 again once CheckEdit1 is
    ''' unchecked.
    ''' </summary>
    Private cIdBudget As Long = 0
    Private cBilancioSemplificato As New clsBILANCI_SEMP
    ''' <summary>
    ''' Declared with upper bound 60, so it has 61 entries; CreaNomiColonna fills indexes 1 to 60
    ''' and the forecast writers read the same range, so index 0 stays empty.
    ''' </summary>
    Private cNomiColonne(60) As String
    ''' <summary>
    ''' Bracketed, comma-separated list of the same sixty names, pasted verbatim as the IN list of
    ''' each PIVOT query, so the pivot output columns carry exactly the names held in cNomiColonne.
    ''' </summary>
    Private cStringaColonne As String = ""
    ''' <summary>
    ''' Checked before each forecast section; when False the export rebuilds the column names from
    ''' dtData. SelezionaN1 sets it back to False.
    ''' </summary>
    Private cFlagColonne As Boolean = False
    ''' <summary>
    ''' Taken once when the form is created, so every export run from this instance stages its
    ''' REPORT_RICLASSIFICAZIONI rows under this ID and deletes them by the same ID.
    ''' </summary>
    Private cIdReport As Long = xSys.GetNextTicket(0)

    ''' <summary>
    ''' Builds the sixty monthly column names that follow the month of vDataElaborazione, each a
    ''' four-digit year plus a two-digit month. The month is advanced before each name, so the given
    ''' month itself is left out: for month 11 of year Y the first name is Y followed by 12, the
    ''' second is Y+1 followed by 01, and the sixtieth is Y+5 followed by 11. Each name goes both
    ''' into cNomiColonne(1..60) and, bracketed, into cStringaColonne.
    ''' </summary>
    Public Sub CreaNomiColonna(vDataElaborazione As Date)
        Dim xAnno, xMese As Int16
        xAnno = Year(vDataElaborazione)
        xMese = Month(vDataElaborazione)
        Dim xVirgola As Boolean = False
        Dim xNomeColonna As String
        cStringaColonne = "("
        For xIndice As Int32 = 1 To 60
            xMese = xMese + 1
            ' Rolling over after December keeps year and month in step across the five years
            ' covered.
            If xMese = 13 Then
                xAnno = xAnno + 1
                xMese = 1
            End If
            ' The comma is written before every name except the first, so the list has no leading
            ' or trailing comma.
            If xVirgola Then
                cStringaColonne = cStringaColonne & ","
            End If
            ' Zero padding makes every name six characters long; the PIVOT IN list and the DataRow
            ' lookups by cNomiColonne must match character for character.
            xNomeColonna = xAnno.ToString("0000") & xMese.ToString("00")
            cNomiColonne(xIndice) = xNomeColonna
            cStringaColonne = cStringaColonne & "[" + xNomeColonna + "]"
            xVirgola = True
        Next
        cStringaColonne = cStringaColonne & ")"
    End Sub

    ''' <summary>
    ''' Setting the file name runs ControllaFile at once; ControllaFile reads its flags through xcl
    ''' and does not use cNomeFile.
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
            ' The model name becomes the form caption.
            Text = cNomeModello
        End Set
    End Property

    ''' <summary>
    ''' Must be set before any selection or export: every Seleziona method and every query uses
    ''' cIdAzienda, and cAziende is positioned here so that the company name and ID_BPE_VER come
    ''' from the same record.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
            cAziende.Locate(value)
            btnAzienda.Text = cAziende.AZIENDA
        End Set
    End Property

    ''' <summary>
    ''' Disables the options whose configuration row on the BCtool sheet holds 0 in column A: row 4
    ''' for the latest elaboration, rows 9 to 12 for the four prior years and row 19 for the budget.
    ''' These are the same rows whose F, G and H cells the matching Inserisci method reads later. A
    ''' nonzero value leaves the checkbox as it is, and nothing here re-enables a box disabled
    ''' earlier.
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

    Private Sub AFHTYRR_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Sets the reference year and date to today. AggiornaLabelAnni is then called so that the four
    ''' year checkboxes show the matching years from the start.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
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
            If chkBilancioN4.Checked And (cIdBilancioN4 = 0) Then
            End If
        End If
    End Sub

    Private Sub chkBudget_CheckedChanged(sender As Object, e As EventArgs)
        panelBudget.Visible = CheckEdit1.Checked
        If panelBudget.Visible = False Then
            ButtonEdit6.Text = ""
            cIdBudget = 0
        Else
            If CheckEdit1.Checked And (cIdBudget = 0) Then
                SelezionaBudget()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the N-1 slot. RadioAnno1 index 0 picks a ready elaboration through cElab; any other
    ''' index picks a simplified balance through cBilancioSemplificato. SimpleButton27_Click later
    ''' branches on the same index to choose between InserisciBilancioN and
    ''' InserisciBilancioSemplificato. When nothing is selected, the previous ID and text are kept.
    ''' </summary>
    Public Sub SelezionaN1()
        If RadioAnno1.SelectedIndex = 0 Then
            cElab.SelezionaPronte(cIdAzienda, True)
            If cElab.SELEZIONATO Then
                ' cImportazioni is located with the elaboration ID so that its DESCRIZIONE can
                ' label the slot; ElaboraRiassuntivoCESP later uses the same ID as an import ID.
                cImportazioni.Locate(cElab.ID)
                cIdBilancioN1 = cElab.ID
                ' Rejects an elaboration already held by the latest slot or by another year slot,
                ' and resets the ID to 0 so that the export skips this slot. Example: if the
                ' latest slot holds 42 and 42 is picked here, the message appears and the N-1 slot
                ' stays empty.
                If cIdBilancioN1 = cIdBilancioN2 Or cIdBilancioN1 = cIdBilancioN3 Or cIdBilancioN1 = cIdBilancioN4 Or cIdBilancioN1 = cIdUltimoCESP Then
                    MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, cApplicationName)
                    cIdBilancioN1 = 0
                    ButtonEdit2.Text = ""
                Else
                    ButtonEdit2.Text = cImportazioni.DESCRIZIONE
                    ' A new N-1 choice forces CreaNomiColonna to run again at the next export.
                    cFlagColonne = False
                End If
            End If
        Else
            cBilancioSemplificato.Seleziona(cIdAzienda)
            If cBilancioSemplificato.SELEZIONATO Then
                cBilancioSemplificato.Locate(cBilancioSemplificato.ID)
                cIdBilancioN1 = cBilancioSemplificato.ID
                ' The label shows only the year of the balance date, after the fixed prefix XBRL
                ' 31/12/.
                ButtonEdit2.Text = "XBRL 31/12/" + Year(cBilancioSemplificato.DATA).ToString
            End If
        End If
    End Sub


    ''' <summary>
    ''' Cancel path: disposes xWorkBook without saving and hides the form with Tag A. A completed
    ''' export hides it with Tag C, so the two outcomes leave different Tag values.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        xWorkBook.Dispose()
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub ButtonEdit3_EditValueChanged(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Same pattern as SelezionaN1 for the N-3 slot, driven by RadioAnno3 and shown in ButtonEdit4;
    ''' it does not touch cFlagColonne.
    ''' </summary>
    Public Sub SelezionaN3()
        If RadioAnno3.SelectedIndex = 0 Then
            cElab.SelezionaPronte(cIdAzienda, True)
            If cElab.SELEZIONATO Then
                cImportazioni.Locate(cElab.ID)
                cIdBilancioN3 = cElab.ID
                If cIdBilancioN3 = cIdBilancioN1 Or cIdBilancioN3 = cIdBilancioN2 Or cIdBilancioN3 = cIdBilancioN4 Or cIdBilancioN3 = cIdUltimoCESP Then
                    MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, cApplicationName)
                    cIdBilancioN3 = 0
                    ButtonEdit4.Text = ""
                Else

                    ButtonEdit4.Text = cImportazioni.DESCRIZIONE
                End If
            End If
        Else
            cBilancioSemplificato.Seleziona(cIdAzienda)
            If cBilancioSemplificato.SELEZIONATO Then
                cBilancioSemplificato.Locate(cBilancioSemplificato.ID)
                cIdBilancioN3 = cBilancioSemplificato.ID
                ButtonEdit4.Text = "XBRL 31/12/" + Year(cBilancioSemplificato.DATA).ToString
            End If
        End If
    End Sub

    Private Sub ButtonEdit5_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Same pattern for the N-4 slot, driven by RadioAnno4 and shown in ButtonEdit5.
    ''' </summary>
    Public Sub SelezionaN4()
        If RadioAnno4.SelectedIndex = 0 Then
            cElab.SelezionaPronte(cIdAzienda, True)
            If cElab.SELEZIONATO Then
                cImportazioni.Locate(cElab.ID)
                cIdBilancioN4 = cElab.ID
                If cIdBilancioN4 = cIdBilancioN1 Or cIdBilancioN4 = cIdBilancioN2 Or cIdBilancioN4 = cIdBilancioN3 Or cIdBilancioN4 = cIdUltimoCESP Then
                    MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, cApplicationName)
                    cIdBilancioN4 = 0
                    ButtonEdit5.Text = ""
                Else
                    ButtonEdit5.Text = cImportazioni.DESCRIZIONE
                End If
            End If
        Else
            cBilancioSemplificato.Seleziona(cIdAzienda)
            If cBilancioSemplificato.SELEZIONATO Then
                cBilancioSemplificato.Locate(cBilancioSemplificato.ID)
                cIdBilancioN4 = cBilancioSemplificato.ID
                ButtonEdit5.Text = "XBRL 31/12/" + Year(cBilancioSemplificato.DATA).ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the latest slot. This slot has no simplified-balance mode: only an elaboration can be
    ''' chosen, with the same duplicate check as the year slots.
    ''' </summary>
    Public Sub SelezionaUltimo()

        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO Then
            cImportazioni.Locate(cElab.ID)
            cIdUltimoCESP = cElab.ID
            If cIdUltimoCESP = cIdBilancioN1 Or cIdUltimoCESP = cIdBilancioN3 Or cIdUltimoCESP = cIdBilancioN4 Or cIdUltimoCESP = cIdBilancioN2 Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, cApplicationName)
                cIdUltimoCESP = 0
                ButtonEdit8.Text = ""
            Else
                ButtonEdit8.Text = cImportazioni.DESCRIZIONE
                ' Moving the reference date and year to the import's date relabels the year
                ' checkboxes through intAnno_EditValueChanged and sets the base month for
                ' CreaNomiColonna. Example: an import dated in month 6 of year Y makes the
                ' forecast columns start at month 7 of Y, and the checkboxes read Y-1 to Y-4.
                dtData.DateTime = cImportazioni.DATA
                intAnno.Value = Year(dtData.DateTime)
            End If
        End If
    End Sub

    Private Sub ButtonEdit3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        SelezionaN2()
    End Sub

    ''' <summary>
    ''' Same pattern for the N-2 slot, driven by RadioAnno2 and shown in ButtonEdit7.
    ''' </summary>
    Public Sub SelezionaN2()
        If RadioAnno2.SelectedIndex = 0 Then
            cElab.SelezionaPronte(cIdAzienda, True)
            If cElab.SELEZIONATO Then
                cImportazioni.Locate(cElab.ID)
                cIdBilancioN2 = cElab.ID
                If cIdBilancioN2 = cIdBilancioN1 Or cIdBilancioN2 = cIdBilancioN3 Or cIdBilancioN2 = cIdBilancioN4 Or cIdBilancioN2 = cIdUltimoCESP Then
                    MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, cApplicationName)
                    cIdBilancioN2 = 0
                    ButtonEdit7.Text = ""
                Else
                    ButtonEdit7.Text = cImportazioni.DESCRIZIONE
                End If
            End If
        Else
            cBilancioSemplificato.Seleziona(cIdAzienda)
            If cBilancioSemplificato.SELEZIONATO Then
                cBilancioSemplificato.Locate(cBilancioSemplificato.ID)
                cIdBilancioN2 = cBilancioSemplificato.ID
                ButtonEdit7.Text = "XBRL 31/12/" + Year(cBilancioSemplificato.DATA).ToString
            End If
        End If
    End Sub
    Private Sub ButtonEdit7_EditValueChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Runs the whole export in a fixed order: date header, latest slot, N-1 to N-4, budget,
    ''' summary report, the three forecast groups, then recalculation, save and cleanup. The report
    ''' has to come after every ElaboraRiassuntivoCESP call, because it reads back the rows those
    ''' calls insert.
    ''' </summary>
    Private Sub SimpleButton27_Click(sender As Object, e As EventArgs) Handles SimpleButton27.Click
        ' With no section checked, nothing is written and the form stays open.
        If chkUltimoCESP.Checked = False And chkBilancioN1.Checked = False And chkBilancioN2.Checked = False And chkBilancioN3.Checked = False And chkBilancioN4.Checked = False And CheckEdit1.Checked = False Then
            Exit Sub
        End If
        panelCalcolo.Visible = True
        ' SimpleButton3 disposes xWorkBook. The writers pump messages during the export, so a
        ' click on that button would otherwise run in the middle of writing.
        SimpleButton27.Enabled = False
        SimpleButton3.Enabled = False
        Try
            InserisciData(dtData.DateTime)
            ' A checked slot whose ID is still 0 is skipped without a message, here and in every
            ' section below.
            If chkUltimoCESP.Checked = True And cIdUltimoCESP > 0 Then
                InserisciUltimoCESP(chkRettifiche.Checked)
                ' Each elaboration slot stages its import lines under its own code: S01 for the
                ' latest slot, and AP1 to AP4 for N-1 to N-4. InserisciRiassuntivoCESP pivots on
                ' these codes.
                If chkReportCESP.Checked Then
                    ElaboraRiassuntivoCESP(cIdUltimoCESP, "S01")
                End If
            End If
            If chkBilancioN1.Checked = True And cIdBilancioN1 > 0 Then
                ' The radio index at export time chooses the writer, so it has to be the index
                ' that was active when the ID was picked. The radio handlers clear the ID on every
                ' change to keep this true.
                If RadioAnno1.SelectedIndex = 0 Then
                    ' Row 9 of BCTool holds the CE target of N-1, and InserisciBilancioN adds 5 to
                    ' find the SP target. So N-1 uses rows 9 and 14, N-2 rows 10 and 15, and so
                    ' on.
                    InserisciBilancioN(cIdBilancioN1, 9, "Bilancio Anno N-1", chkRettifiche.Checked)
                    If chkReportCESP.Checked Then
                        ElaboraRiassuntivoCESP(cIdBilancioN1, "AP1")
                    End If
                Else
                    ' A simplified balance adds nothing to the summary report, because no
                    ' ElaboraRiassuntivoCESP call is made for it.
                    InserisciBilancioSemplificato(1)
                End If
            End If

            If chkBilancioN2.Checked = True And cIdBilancioN2 > 0 Then
                If RadioAnno2.SelectedIndex = 0 Then
                    InserisciBilancioN(cIdBilancioN2, 10, "Bilancio Anno N-2", chkRettifiche.Checked)
                    If chkReportCESP.Checked Then
                        ElaboraRiassuntivoCESP(cIdBilancioN2, "AP2")
                    End If
                Else
                    InserisciBilancioSemplificato(2)
                End If
            End If
            If chkBilancioN3.Checked = True And cIdBilancioN3 > 0 Then
                If RadioAnno3.SelectedIndex = 0 Then
                    InserisciBilancioN(cIdBilancioN3, 11, "Bilancio Anno N-3", chkRettifiche.Checked)
                    If chkReportCESP.Checked Then
                        ElaboraRiassuntivoCESP(cIdBilancioN3, "AP3")
                    End If
                Else
                    InserisciBilancioSemplificato(3)
                End If
            End If
            If chkBilancioN4.Checked = True And cIdBilancioN4 > 0 Then
                If RadioAnno4.SelectedIndex = 0 Then
                    InserisciBilancioN(cIdBilancioN4, 12, "Bilancio Anno N-4", chkRettifiche.Checked)
                    If chkReportCESP.Checked Then
                        ElaboraRiassuntivoCESP(cIdBilancioN4, "AP4")
                    End If
                Else
                    InserisciBilancioSemplificato(4)
                End If
            End If
            If CheckEdit1.Checked = True And cIdBudget > 0 Then
                InserisciBudget(cIdBudget, "Budget")
            End If
            ' Runs whenever the option is checked, even if no slot staged any rows. In that case
            ' the pivot returns no lines, and only the target ranges are cleared, provided F6
            ' names a sheet.
            If chkReportCESP.Checked = True Then
                InserisciRiassuntivoCESP()
            End If
            ' The forecast groups run only when a latest elaboration is selected. They use dtData
            ' as the month just before their first column.
            If chkPrevisionaliEconomici.Checked = True And cIdUltimoCESP > 0 Then
                If cFlagColonne = False Then
                    CreaNomiColonna(dtData.DateTime)
                End If

                InserisciPrevisionaliEconomici()
            End If
            If chkNuoviFinanziamentiBancari.Checked = True And cIdUltimoCESP > 0 Then
                If cFlagColonne = False Then
                    CreaNomiColonna(dtData.DateTime)
                End If
                ' The capital share and the financial charges come from the same list of loans in
                ' the same order, so their two sheets get matching rows.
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
            ' The full rebuild recalculates the formulas that depend on the written cells before
            ' the file is saved.
            xWorkBook.CalculateFullRebuild()
            Dim xStream As New MemoryStream
            xWorkBook.SaveDocument(xStream, DocumentFormat.Xlsx)
            xStream.Position = 0
            SalvaWorkbook(cNomeFile)
            ' This delete is reached only when every earlier step finished without an exception.
            EseguiSql("DELETE FROM REPORT_RICLASSIFICAZIONI WHERE ID_REPORT=" + cIdReport.ToString)
            MsgBox("Inserimento su file completato", vbOKOnly, cApplicationName)
            Me.Tag = "C"
            Me.Hide()
        Finally
            SimpleButton27.Enabled = True
            SimpleButton3.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Writes sixty monthly values per forecast account into the sheet named in BCTool F22,
    ''' starting at the column in G22 and the row in H22. For each account a PIVOT query averages
    ''' PREVISIONALI_ECONOMICI_DATI.IMPORTO by DATA over the names in cStringaColonne, so
    ''' CreaNomiColonna must have run first. Each row is cleared across all sixty columns, then only
    ''' the non-null months are written.
    ''' </summary>
    Public Sub InserisciPrevisionaliEconomici()
        Dim xColonnaPrev, xColonnaScriviDati, xColonnaRitorno As String
        Dim xRigaPrev, xRigaScriviDati As Int16
        Dim xColonna, xCella As String
        Dim xRigaExcel As Int16
        Dim xColonnaInizio, xColonnaFinale As String
        xColonna = ""
        xRigaExcel = 0
        Dim xNumeroColonne As Int16 = 60
        Dim xSql As String = ""

        xcl.VaiAFoglio("BCTool")
        xColonnaPrev = xcl.LeggiTesto("F22")
        ' An empty F22 means the template has no such section; the user is told and nothing is
        ' written.
        If Len(Trim(xColonnaPrev)) = 0 Then
            MsgBox("Il foglio per i previsionali economici non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        xColonnaScriviDati = xcl.LeggiTesto("G22")
        xColonnaInizio = ""
        xColonnaFinale = ""
        ' Last column of the sixty-wide block. Example: if ConvertToNumber gives 3 for the start
        ' column, the end is column number 62, converted back to letters by ConvertToLetter.
        xColonnaFinale = xcl.ConvertToLetter(xcl.ConvertToNumber(xColonnaScriviDati) + xNumeroColonne - 1)
        xRigaScriviDati = xcl.LeggiNumero("H22")
        Dim xSqlProgressivo As String = ""
        Dim tPrevisioniEco As New DataTable
        Dim xPrevisioniEco As DataRow
        Dim tDati As New DataTable



        ' The account list decides the rows. Every forecast account of the company's chart version
        ' gets one sheet row, in ORDINE order, whether or not it has data, so the template rows
        ' must follow that order.
        RiempiDataTable(tPrevisioniEco, "SELECT TOP (100) PERCENT [ID], [CONTO], [DESCRIZIONE] FROM [dbo].[BPE_PC] WHERE ID_BPE_VER=" & cAziende.ID_BPE_VER.ToString & " AND  PREVISIONALE=1 ORDER BY ORDINE")
        lblInserimento.Text = "Inserimento Previsionali Economici"
        pb1.EditValue = 0
        pb1.Properties.Maximum = tPrevisioniEco.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        ' The sheet is checked after the account list is loaded but before the loop, so a missing
        ' sheet aborts before any row is touched.
        If Not xcl.VaiAFoglio(xColonnaPrev) Then
            MsgBox("Il foglio per i previsionali economici non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        For Each xPrevisioniEco In tPrevisioniEco.Rows
            xSqlProgressivo = "SELECT * FROM ( 
SELECT        TOP (100) PERCENT dbo.PREVISIONALI_ECONOMICI_DATI.DATA, dbo.PREVISIONALI_ECONOMICI_DATI.IMPORTO, dbo.BPE_PC.ID
FROM            dbo.PREVISIONALI_ECONOMICI LEFT OUTER JOIN
                         dbo.PREVISIONALI_ECONOMICI_DATI ON dbo.PREVISIONALI_ECONOMICI.ID_BPE_PC = dbo.PREVISIONALI_ECONOMICI_DATI.ID_BPE_PC LEFT OUTER JOIN
                         dbo.BPE_PC ON dbo.PREVISIONALI_ECONOMICI.ID_BPE_PC = dbo.BPE_PC.ID
WHERE        (dbo.PREVISIONALI_ECONOMICI_DATI.ID_AZIENDA = " + cIdAzienda.ToString + ") AND (dbo.BPE_PC.ID = " + xPrevisioniEco("ID").ToString + ")
ORDER BY dbo.PREVISIONALI_ECONOMICI_DATI.DATA) as source_table PIVOT (avg(importo) FOR DATA IN " + cStringaColonne + ") AS PIVOTTABLE"
            tDati.Clear()
            RiempiDataTable(tDati, xSqlProgressivo)
            xColonnaRitorno = ""
            ' xRigaExcel holds a column number here: it starts at the G22 column and moves one
            ' place right for each month.
            xRigaExcel = xcl.ConvertToNumber(xColonnaScriviDati)
            ' Clearing the whole sixty-cell row first means that months which have lost their data
            ' since an earlier export end up empty instead of keeping old values.
            xCella = xColonnaScriviDati + xRigaScriviDati.ToString + ":" + xColonnaFinale + xRigaScriviDati.ToString
            xWorkSheet.Clear(xWorkSheet(xCella))

            ' If the pivot returns no row for the account, Rows(0) throws, the empty Catch skips
            ' the writes, and the row stays cleared.
            Try
                Dim xDato As DataRow = tDati.Rows(0)
                For i = 1 To xNumeroColonne
                    xColonna = xcl.ConvertToLetter(xRigaExcel) & xRigaScriviDati.ToString
                    ' A month with no data comes back as DBNull, and its cell is left blank.
                    If IsDBNull(xDato(cNomiColonne(i))) = False Then
                        xcl.ScriviNumero(xColonna, xDato(cNomiColonne(i)))
                    End If
                    xRigaExcel = xRigaExcel + 1
                Next
            Catch ex As Exception

            End Try

            ' The next account goes one row down whether or not values were written, which keeps
            ' row positions tied to the order of the account list.
            xRigaScriviDati = xRigaScriviDati + 1
            pb1.PerformStep()
            ' DoEvents repaints the progress bar and also processes user input; the export and
            ' cancel buttons are disabled while the export runs.
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Writes the capital share of the loan forecasts: one row per active PREVISIONALI_FIN_BANCA
    ''' record of the company, ordered by DESCRIZIONE, at the sheet, column and row given in BCTool
    ''' row 23. Here the rows follow the data rather than a fixed account list, so each row also
    ''' receives the loan description. The month columns are filled as in
    ''' InserisciPrevisionaliEconomici.
    ''' </summary>
    Public Sub InserisciFinanziamentiBancariQuotaCapitale()
        Dim xColonnaPrev, xColonnaScriviDati, xColonnaRitorno As String
        Dim xRigaPrev, xRigaScriviDati As Int16
        Dim xColonna, xCella As String
        Dim xRigaExcel As Int16
        Dim xColonnaInizio, xColonnaFinale As String
        xColonna = ""
        xRigaExcel = 0
        Dim xNumeroColonne As Int16 = 60
        Dim xSql As String = ""

        xcl.VaiAFoglio("BCTool")
        xColonnaPrev = xcl.LeggiTesto("F23")
        If Len(Trim(xColonnaPrev)) = 0 Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Quota Capitale) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        xColonnaScriviDati = xcl.LeggiTesto("G23")
        xColonnaInizio = ""
        xColonnaFinale = ""
        xColonnaFinale = xcl.ConvertToLetter(xcl.ConvertToNumber(xColonnaScriviDati) + xNumeroColonne - 1)
        xRigaScriviDati = xcl.LeggiNumero("H23")
        Dim xSqlProgressivo As String = ""
        Dim tPrevisioni As New DataTable
        Dim xPrevisione As DataRow
        Dim tDati As New DataTable


        ' InserisciFinanziamentiBancariOneriFinanziari runs the same list query, so both sheets
        ' list the same loans in the same order.
        RiempiDataTable(tPrevisioni, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_FIN_BANCA] WHERE ATTIVO=1 AND ID_AZIENDA=" + cIdAzienda.ToString + " ORDER BY DESCRIZIONE")
        lblInserimento.Text = "Inserimento Previsionali Finanziamenti Bancari - Quota Capitale"
        pb1.EditValue = 0
        pb1.Properties.Maximum = tPrevisioni.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If Not xcl.VaiAFoglio(xColonnaPrev) Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Quota Capitale) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        For Each xPrevisione In tPrevisioni.Rows
            ' The description always goes in column A, whatever start column G23 gives, before the
            ' month values are written.
            xColonna = "A" + xRigaScriviDati.ToString
            xcl.ScriviTesto(xColonna, xPrevisione("DESCRIZIONE"))
            xSqlProgressivo = "SELECT        *
FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.QUOTA_CAPITALE
                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI
                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = " + cIdAzienda.ToString + ") AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " + xPrevisione("ID").ToString + ")
                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE) FOR DATA IN " + cStringaColonne + ") AS PIVOTTABLE"
            tDati.Clear()
            RiempiDataTable(tDati, xSqlProgressivo)
            xColonnaRitorno = ""
            xRigaExcel = xcl.ConvertToNumber(xColonnaScriviDati)
            xCella = xColonnaScriviDati + xRigaScriviDati.ToString + ":" + xColonnaFinale + xRigaScriviDati.ToString
            xWorkSheet.Clear(xWorkSheet(xCella))
            Try
                Dim xDato As DataRow = tDati.Rows(0)

                For i = 1 To xNumeroColonne
                    xColonna = xcl.ConvertToLetter(xRigaExcel) & xRigaScriviDati.ToString
                    If IsDBNull(xDato(cNomiColonne(i))) = False Then
                        xcl.ScriviNumero(xColonna, xDato(cNomiColonne(i)))
                    End If
                    xRigaExcel = xRigaExcel + 1
                Next
            Catch ex As Exception

            End Try

            xRigaScriviDati = xRigaScriviDati + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Same as the capital-share method, but it reads BCTool row 24 and pivots ONERI_FINANZIARI
    ''' instead of QUOTA_CAPITALE.
    ''' </summary>
    Public Sub InserisciFinanziamentiBancariOneriFinanziari()
        Dim xColonnaPrev, xColonnaScriviDati, xColonnaRitorno As String
        Dim xRigaPrev, xRigaScriviDati As Int16
        Dim xColonna, xCella As String
        Dim xRigaExcel As Int16
        Dim xColonnaInizio, xColonnaFinale As String
        xColonna = ""
        xRigaExcel = 0
        Dim xNumeroColonne As Int16 = 60
        Dim xSql As String = ""

        xcl.VaiAFoglio("BCTool")
        xColonnaPrev = xcl.LeggiTesto("F24")
        If Len(Trim(xColonnaPrev)) = 0 Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Oneri Finanziari) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        xColonnaScriviDati = xcl.LeggiTesto("G24")
        xColonnaInizio = ""
        xColonnaFinale = ""
        xColonnaFinale = xcl.ConvertToLetter(xcl.ConvertToNumber(xColonnaScriviDati) + xNumeroColonne - 1)
        xRigaScriviDati = xcl.LeggiNumero("H24")
        Dim xSqlProgressivo As String = ""
        Dim tPrevisioni As New DataTable
        Dim xPrevisione As DataRow
        Dim tDati As New DataTable

        RiempiDataTable(tPrevisioni, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_FIN_BANCA] WHERE ATTIVO=1 AND ID_AZIENDA=" + cIdAzienda.ToString + " ORDER BY DESCRIZIONE")
        lblInserimento.Text = "Inserimento Previsionali Finanziamenti Bancari - Oneri Finanziari"
        pb1.EditValue = 0
        pb1.Properties.Maximum = tPrevisioni.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If Not xcl.VaiAFoglio(xColonnaPrev) Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Oneri Finanziari) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        For Each xPrevisione In tPrevisioni.Rows
            xColonna = "A" + xRigaScriviDati.ToString
            xcl.ScriviTesto(xColonna, xPrevisione("DESCRIZIONE"))
            xSqlProgressivo = "SELECT        *
FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.ONERI_FINANZIARI
                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI
                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = " + cIdAzienda.ToString + ") AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " + xPrevisione("ID").ToString + ")
                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(ONERI_FINANZIARI) FOR DATA IN " + cStringaColonne + ") AS PIVOTTABLE"
            tDati.Clear()
            RiempiDataTable(tDati, xSqlProgressivo)
            xColonnaRitorno = ""
            xRigaExcel = xcl.ConvertToNumber(xColonnaScriviDati)
            xCella = xColonnaScriviDati + xRigaScriviDati.ToString + ":" + xColonnaFinale + xRigaScriviDati.ToString
            xWorkSheet.Clear(xWorkSheet(xCella))
            Try
                Dim xDato As DataRow = tDati.Rows(0)
                For i = 1 To xNumeroColonne
                    xColonna = xcl.ConvertToLetter(xRigaExcel) & xRigaScriviDati.ToString
                    If IsDBNull(xDato(cNomiColonne(i))) = False Then
                        xcl.ScriviNumero(xColonna, xDato(cNomiColonne(i)))
                    End If
                    xRigaExcel = xRigaExcel + 1
                Next
            Catch ex As Exception

            End Try

            xRigaScriviDati = xRigaScriviDati + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Writes SAN_INT from PREVISIONALI_TRIB_DATI for every PREVISIONALI_TRIB record of the
    ''' company, using the target in BCTool row 26. Unlike the bank-loan list, this list has no
    ''' ATTIVO filter.
    ''' </summary>
    Public Sub InserisciDebitiTributariOneriFinanziari()
        Dim xColonnaPrev, xColonnaScriviDati, xColonnaRitorno As String
        Dim xRigaPrev, xRigaScriviDati As Int16
        Dim xColonna, xCella As String
        Dim xRigaExcel As Int16
        Dim xColonnaInizio, xColonnaFinale As String
        xColonna = ""
        xRigaExcel = 0
        Dim xNumeroColonne As Int16 = 60
        Dim xSql As String = ""

        xcl.VaiAFoglio("BCTool")
        xColonnaPrev = xcl.LeggiTesto("F26")
        If Len(Trim(xColonnaPrev)) = 0 Then
            MsgBox("Il foglio per i Debiti Tributari (Sanzioni e Interessi) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        xColonnaScriviDati = xcl.LeggiTesto("G26")
        xColonnaInizio = ""
        xColonnaFinale = ""
        xColonnaFinale = xcl.ConvertToLetter(xcl.ConvertToNumber(xColonnaScriviDati) + xNumeroColonne - 1)
        xRigaScriviDati = xcl.LeggiNumero("H26")
        Dim xSqlProgressivo As String = ""
        Dim tPrevisioni As New DataTable
        Dim xPrevisione As DataRow
        Dim tDati As New DataTable

        RiempiDataTable(tPrevisioni, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_TRIB] WHERE ID_AZIENDA=" + cIdAzienda.ToString + " ORDER BY DESCRIZIONE")
        lblInserimento.Text = "Inserimento Previsionali Debiti Tributari - Sanzioni e Interessi"
        pb1.EditValue = 0
        pb1.Properties.Maximum = tPrevisioni.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If Not xcl.VaiAFoglio(xColonnaPrev) Then
            MsgBox("Il foglio per i Debiti Tributari (Sanzioni e Interessi) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        For Each xPrevisione In tPrevisioni.Rows
            xColonna = "A" + xRigaScriviDati.ToString
            xcl.ScriviTesto(xColonna, xPrevisione("DESCRIZIONE"))
            xSqlProgressivo = "SELECT        *
FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_TRIB_DATI.DATA, dbo.PREVISIONALI_TRIB_DATI.SAN_INT
                          FROM            dbo.PREVISIONALI_TRIB_DATI
                          WHERE        (dbo.PREVISIONALI_TRIB_DATI.ID_AZIENDA = " + cIdAzienda.ToString + ") AND (dbo.PREVISIONALI_TRIB_DATI.ID_PREVISIONALE_TRIB = " + xPrevisione("ID").ToString + ")
                          ORDER BY dbo.PREVISIONALI_TRIB_DATI.DATA) AS source_table PIVOT (avg(SAN_INT) FOR DATA IN " + cStringaColonne + ") AS PIVOTTABLE"
            tDati.Clear()
            RiempiDataTable(tDati, xSqlProgressivo)
            xColonnaRitorno = ""
            xRigaExcel = xcl.ConvertToNumber(xColonnaScriviDati)
            xCella = xColonnaScriviDati + xRigaScriviDati.ToString + ":" + xColonnaFinale + xRigaScriviDati.ToString
            ' The block is cleared before writing, so values from an earlier export do not remain
            ' in months that now have no data.
            xWorkSheet.Clear(xWorkSheet(xCella))
            xCella = xColonnaScriviDati + xRigaScriviDati.ToString + ":" + xColonnaFinale + xRigaScriviDati.ToString
            xWorkSheet.Clear(xWorkSheet(xCella))
            Try
                Dim xDato As DataRow = tDati.Rows(0)
                For i = 1 To xNumeroColonne
                    xColonna = xcl.ConvertToLetter(xRigaExcel) & xRigaScriviDati.ToString
                    If IsDBNull(xDato(cNomiColonne(i))) = False Then
                        xcl.ScriviNumero(xColonna, xDato(cNomiColonne(i)))
                    End If
                    xRigaExcel = xRigaExcel + 1
                Next
            Catch ex As Exception

            End Try

            xRigaScriviDati = xRigaScriviDati + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub


    ''' <summary>
    ''' Same as the tax method above, but it reads BCTool row 25 and pivots QUOTA_CAPITALE. Both tax
    ''' methods order the list by DESCRIZIONE, so their two sheets line up row by row.
    ''' </summary>
    Public Sub InserisciDebitiTributariQuotaCapitale()
        Dim xColonnaPrev, xColonnaScriviDati, xColonnaRitorno As String
        Dim xRigaPrev, xRigaScriviDati As Int16
        Dim xColonna, xCella As String
        Dim xRigaExcel As Int16
        Dim xColonnaInizio, xColonnaFinale As String
        xColonna = ""
        xRigaExcel = 0
        Dim xNumeroColonne As Int16 = 60
        Dim xSql As String = ""

        xcl.VaiAFoglio("BCTool")
        xColonnaPrev = xcl.LeggiTesto("F25")
        If Len(Trim(xColonnaPrev)) = 0 Then
            MsgBox("Il foglio per i Debiti Tributari (Quota Capitale) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        xColonnaScriviDati = xcl.LeggiTesto("G25")
        xColonnaInizio = ""
        xColonnaFinale = ""
        xColonnaFinale = xcl.ConvertToLetter(xcl.ConvertToNumber(xColonnaScriviDati) + xNumeroColonne - 1)
        xRigaScriviDati = xcl.LeggiNumero("H25")
        Dim xSqlProgressivo As String = ""
        Dim tPrevisioni As New DataTable
        Dim xPrevisione As DataRow
        Dim tDati As New DataTable

        RiempiDataTable(tPrevisioni, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_TRIB] WHERE ID_AZIENDA=" + cIdAzienda.ToString + " ORDER BY DESCRIZIONE")
        lblInserimento.Text = "Inserimento Previsionali Debiti Tributari - Quota Capitale"
        pb1.EditValue = 0
        pb1.Properties.Maximum = tPrevisioni.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If Not xcl.VaiAFoglio(xColonnaPrev) Then
            MsgBox("Il foglio per i Debiti Tributari (Quota Capitale) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        For Each xPrevisione In tPrevisioni.Rows
            xColonna = "A" + xRigaScriviDati.ToString
            xcl.ScriviTesto(xColonna, xPrevisione("DESCRIZIONE"))
            xSqlProgressivo = "SELECT        *
FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_TRIB_DATI.DATA, dbo.PREVISIONALI_TRIB_DATI.QUOTA_CAPITALE
                          FROM            dbo.PREVISIONALI_TRIB_DATI
                          WHERE        (dbo.PREVISIONALI_TRIB_DATI.ID_AZIENDA = " + cIdAzienda.ToString + ") AND (dbo.PREVISIONALI_TRIB_DATI.ID_PREVISIONALE_TRIB = " + xPrevisione("ID").ToString + ")
                          ORDER BY dbo.PREVISIONALI_TRIB_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE) FOR DATA IN " + cStringaColonne + ") AS PIVOTTABLE"
            tDati.Clear()
            RiempiDataTable(tDati, xSqlProgressivo)
            xColonnaRitorno = ""
            xRigaExcel = xcl.ConvertToNumber(xColonnaScriviDati)
            xCella = xColonnaScriviDati + xRigaScriviDati.ToString + ":" + xColonnaFinale + xRigaScriviDati.ToString
            xWorkSheet.Clear(xWorkSheet(xCella))
            Try
                Dim xDato As DataRow = tDati.Rows(0)
                For i = 1 To xNumeroColonne
                    xColonna = xcl.ConvertToLetter(xRigaExcel) & xRigaScriviDati.ToString
                    If IsDBNull(xDato(cNomiColonne(i))) = False Then
                        xcl.ScriviNumero(xColonna, xDato(cNomiColonne(i)))
                    End If
                    xRigaExcel = xRigaExcel + 1
                Next
            Catch ex As Exception

            End Try

            xRigaScriviDati = xRigaScriviDati + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Writes monthly budget values for each account with CE=1 and BUDGET=1 in the company's chart
    ''' version, in ORDINE order, one sheet row per account starting at vRiga. It writes to
    ''' whichever sheet is current when it is called: it does not select vNomeFoglio, and vTitolo is
    ''' not used.
    ''' </summary>
    Public Sub ScriviRigaPrevisionale(vIdBudget As Long, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, vColonne As Int16)
        Dim tPrevisioni As New DataTable
        Dim xPrevisione As DataRow
        Dim tDati As New DataTable
        Dim xDatoRiga() As DataRow
        Dim xDato As DataRow
        Dim xSql As String = "SELECT ID FROM BPE_PC WHERE CE=1 and BUDGET=1 and ID_BPE_VER=" + cAziende.ID_BPE_VER.ToString + " ORDER BY ORDINE"
        RiempiDataTable(tPrevisioni, xSql)
        xSql = "SELECT * FROM BUDGET_RIGHE WHERE ID_BUDGET=" + vIdBudget.ToString
        RiempiDataTable(tDati, xSql)
        Dim xRigaInt As Int16 = CShort(vRiga)
        Dim xCella As String = ""
        Dim xColonnaExcel As Int32 = 0
        Dim xColonna As String
        For Each xPrevisione In tPrevisioni.Rows
            ' Budget rows are matched to the account in memory by ID_BPE_PC; when several match,
            ' only the first is written.
            xDatoRiga = tDati.Select("ID_BPE_PC = " + xPrevisione("ID").ToString)
            If xDatoRiga.Count > 0 Then
                ' Month m is read from the column named M followed by m as two digits, and written
                ' m-1 columns to the right of vColonna. Example: with vColonne 12 and a start
                ' column numbered 3, months 1 to 12 go to columns 3 through 14.
                For Mese As Int32 = 1 To vColonne
                    xColonna = "M" + Format(Mese, "00")
                    xColonnaExcel = xcl.ConvertToNumber(vColonna) + Mese - 1
                    xCella = xcl.ConvertToLetter(xColonnaExcel) + xRigaInt.ToString
                    xDato = xDatoRiga(0)
                    xcl.ScriviNumero(xCella, xDato(xColonna))
                Next
            End If
            ' The row advances even for an account with no budget row, so each account keeps its
            ' fixed row in the template.
            xRigaInt = xRigaInt + 1
        Next
    End Sub

    ''' <summary>
    ''' Writes the reference year and the name of its month into the header cells set in BCTool row
    ''' 3: the year at the column in G3 and the row in H3, and the month name from xMesiAnno two
    ''' rows further down. Example: G3 = D and H3 = 5 put the year in D5 and the month name in D7.
    ''' </summary>
    Public Sub InserisciData(vData As Date)

        Dim xColonnaPrev, xColonnaScriviDati As String
        Dim xRigaPrev, xRigaScriviDati As Int16
        Dim xColonna As String = ""

        xcl.VaiAFoglio("BCTool")
        xColonnaPrev = xcl.LeggiTesto("F3")
        xColonnaScriviDati = xcl.LeggiTesto("G3")
        ' If G3 holds the literal text COLONNA, if G3 is empty, or if the sheet cannot be
        ' selected, the header is left untouched.
        If xColonnaScriviDati = "COLONNA" Then Exit Sub
        xRigaPrev = xcl.LeggiNumero("H3")
        xColonna = xColonnaScriviDati + xRigaPrev.ToString
        If Len(Trim(xColonnaScriviDati)) = 0 OrElse xcl.VaiAFoglio(xColonnaPrev) = False Then Exit Sub
        If Len(Trim(xColonna)) > 0 Then
            xcl.ScriviNumero(xColonna, vData.Year)
        End If
        xRigaPrev = xRigaPrev + 2
        xColonna = xColonnaScriviDati + xRigaPrev.ToString
        xcl.ScriviTesto(xColonna, xMesiAnno(vData.Month))

    End Sub


    ''' <summary>
    ''' Writes the twelve months of the selected budget through ScriviBudget. The sheet, first
    ''' column and first row come from BCTool row 19, and the chart version comes from cAziende.
    ''' </summary>
    Public Sub InserisciBudget(vIdBudget As Long, vTitolo As String)
        Dim xSql As String = "SELECT        TOP (100) PERCENT dbo.BUDGET_RIGHE.ID, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.TIPO, dbo.BPE_CAT.CATEGORIA, dbo.BUDGET_RIGHE.ID_BPE_PC, dbo.BUDGET_RIGHE.ID_BUDGET, 
                         dbo.BUDGET_RIGHE.M01, dbo.BUDGET_RIGHE.M02, dbo.BUDGET_RIGHE.M04, dbo.BUDGET_RIGHE.M03, dbo.BUDGET_RIGHE.M05, dbo.BUDGET_RIGHE.M06, dbo.BUDGET_RIGHE.M08, dbo.BUDGET_RIGHE.M07, 
                         dbo.BUDGET_RIGHE.M10, dbo.BUDGET_RIGHE.M12, dbo.BUDGET_RIGHE.M11, dbo.BUDGET_RIGHE.M09, dbo.BUDGET_RIGHE.IMPORTO 
FROM            dbo.BPE_CAT RIGHT OUTER JOIN
                         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
                         dbo.BUDGET_RIGHE ON dbo.BPE_PC.ID = dbo.BUDGET_RIGHE.ID_BPE_PC
WHERE        (dbo.BUDGET_RIGHE.ID_BUDGET = " + vIdBudget.ToString() + ")
ORDER BY dbo.BPE_PC.ORDINE"

        xcl.VaiAFoglio("BCTool")
        Dim xNomeFoglio As String = xcl.LeggiTesto("F19")
        Dim xColonna As String = xcl.LeggiTesto("G19")
        Dim xRiga As Int16 = xcl.LeggiNumero("H19")

        ScriviBudget(vIdBudget, xNomeFoglio, xColonna, xRiga, vTitolo, 12, cAziende.ID_BPE_VER)

    End Sub

    ''' <summary>
    ''' Uses the same row layout as ScriviRigaPrevisionale, but it selects vNomeFoglio first and
    ''' advances the progress bar. The account list comes from the BPE_PC rows with CE=1 and
    ''' BUDGET=1 for the chart version passed in vID_BPE_PC, in ORDINE order.
    ''' </summary>
    Public Sub ScriviBudget(vIdBudget As Long, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, vColonne As Int16, vID_BPE_PC As Long)
        Dim tPrevisioni As New DataTable
        Dim xPrevisione As DataRow
        Dim tDati As New DataTable
        Dim xDatoRiga() As DataRow
        Dim xDato As DataRow
        Dim xSql As String = "SELECT ID FROM BPE_PC WHERE CE=1 and BUDGET=1 and ID_BPE_VER=" + vID_BPE_PC.ToString + "ORDER BY ORDINE"
        RiempiDataTable(tPrevisioni, xSql)
        xSql = "SELECT * FROM BUDGET_RIGHE WHERE ID_BUDGET=" + vIdBudget.ToString
        RiempiDataTable(tDati, xSql)
        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = tPrevisioni.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        ' The progress bar is reset before the sheet check, so a missing sheet leaves it at zero
        ' under the budget title, with no message shown.
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        Dim xRigaInt As Int16 = CShort(vRiga)
        Dim xCella As String = ""
        Dim xColonnaExcel As Int32 = 0
        Dim xColonna As String
        For Each xPrevisione In tPrevisioni.Rows
            xDatoRiga = tDati.Select("ID_BPE_PC = " + xPrevisione("ID").ToString)
            If xDatoRiga.Count > 0 Then
                For Mese As Int32 = 1 To vColonne
                    xColonna = "M" + Format(Mese, "00")
                    xColonnaExcel = xcl.ConvertToNumber(vColonna) + Mese - 1
                    xCella = xcl.ConvertToLetter(xColonnaExcel) + xRigaInt.ToString
                    xDato = xDatoRiga(0)
                    xcl.ScriviNumero(xCella, xDato(xColonna))
                Next
            End If
            ' The row advances even for accounts without a budget row, which keeps the template
            ' rows aligned with the account list.
            xRigaInt = xRigaInt + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub


    ''' <summary>
    ''' Writes one prior-year elaboration as two single columns: the CE accounts go to the target in
    ''' BCTool row vRiga, and the SP accounts go to the target in row vRiga + 5. Values are written
    ''' one per line in BPE_PC.ORDINE order, so the rows of the target sheet must follow that order.
    ''' </summary>
    Public Sub InserisciBilancioN(vIdEsportazione As Long, vRiga As Int16, vTitolo As String, Optional vSenzaRettifiche As Boolean = False)
        Dim xSql As String = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        ' The filter on BPE_PC.CE drops elaboration lines that have no matching account, despite
        ' the outer join.
        xSql = xSql + " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " + vIdEsportazione.ToString + ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"

        xcl.VaiAFoglio("BCTool")
        Dim xNomeFoglio As String = xcl.LeggiTesto("F" + vRiga.ToString)
        Dim xColonna As String = xcl.LeggiTesto("G" + vRiga.ToString)
        Dim xRiga As Int16 = xcl.LeggiNumero("H" + vRiga.ToString)
        ScriviSuFoglio(xSql, xNomeFoglio, xColonna, xRiga, vTitolo + " CE", vSenzaRettifiche)
        xSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        xSql = xSql + " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " + vIdEsportazione.ToString + ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"
        xcl.VaiAFoglio("BCTool")
        ' Example: N-2 passes 10, so its SP target is read from row 15.
        vRiga = vRiga + 5
        xNomeFoglio = xcl.LeggiTesto("F" + vRiga.ToString)
        xColonna = xcl.LeggiTesto("G" + vRiga.ToString)
        xRiga = xcl.LeggiNumero("H" + vRiga.ToString)
        ScriviSuFoglio(xSql, xNomeFoglio, xColonna, xRiga, vTitolo + " SP", vSenzaRettifiche)

    End Sub
    ''' <summary>
    ''' Same as InserisciBilancioN, applied to cIdUltimoCESP, with the CE target in BCTool row 4 and
    ''' the SP target in row 5.
    ''' </summary>
    Public Sub InserisciUltimoCESP(Optional vSenzaRettifiche As Boolean = False)
        Dim xSql As String = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        xSql = xSql + " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " + cIdUltimoCESP.ToString + ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"

        xcl.VaiAFoglio("BCTool")
        Dim xNomeFoglio As String = xcl.LeggiTesto("F4")
        Dim xColonna As String = xcl.LeggiTesto("G4")
        Dim xRiga As Int16 = xcl.LeggiNumero("H4")
        ScriviSuFoglio(xSql, xNomeFoglio, xColonna, xRiga, "Ultimo CE", vSenzaRettifiche)
        xSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        xSql = xSql + " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " + cIdUltimoCESP.ToString + ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"
        xcl.VaiAFoglio("BCTool")
        xNomeFoglio = xcl.LeggiTesto("F5")
        xColonna = xcl.LeggiTesto("G5")
        xRiga = xcl.LeggiNumero("H5")
        ScriviSuFoglio(xSql, xNomeFoglio, xColonna, xRiga, "Ultimo SP", vSenzaRettifiche)

    End Sub

    ''' <summary>
    ''' Keeps one REPORT_RICLASSIFICAZIONI line per report, account and imported account code, and
    ''' fills column VALOREn for position n from 0 to 4. An existing line is updated in place
    ''' through Registra; otherwise a new line is filled and inserted. A position outside 0 to 4
    ''' sets no value.
    ''' </summary>
    Public Sub ElaboraRiassuntivoCESP_OLD(vIdElaborazione As Long, vPosizione As Int16)
        Dim xSql As String
        Dim xReportRic As New clsREPORT_RICLASSIFICAZIONI
        Dim tDati As New DataTable
        Dim xDato As DataRow
        xSql = "SELECT        TOP (100) PERCENT dbo.IMPORTAZIONI_RIGHE.ID, dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE, dbo.IMPORTAZIONI_RIGHE.CONTO AS CONTOIMP, dbo.IMPORTAZIONI_RIGHE.ABBINATO, 
                         dbo.IMPORTAZIONI_RIGHE.DESCRIZIONE AS DESCRIZIONEIMP, dbo.IMPORTAZIONI_RIGHE.VALORE, dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.CE, 
                         dbo.BPE_PC.SP
FROM            dbo.IMPORTAZIONI_RIGHE LEFT OUTER JOIN
                         dbo.BPE_PC ON dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC = dbo.BPE_PC.ID
WHERE        (dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE = " + vIdElaborazione.ToString + ")
ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID"

        RiempiDataTable(tDati, xSql)
        For Each xDato In tDati.Rows

            ' The lookup key is cIdReport plus the line's ID_BPE_PC and CONTOIMP, so the same
            ' imported account from several elaborations collects into one line.
            xReportRic.LocateReport(cIdReport, xDato("ID_BPE_PC"), xDato("CONTOIMP"))
            If xReportRic.SELEZIONATO Then
                Select Case vPosizione
                    Case 0
                        xReportRic.VALORE0 = xDato("VALORE")
                    Case 1
                        xReportRic.VALORE1 = xDato("VALORE")
                    Case 2
                        xReportRic.VALORE2 = xDato("VALORE")
                    Case 3
                        xReportRic.VALORE3 = xDato("VALORE")
                    Case 4
                        xReportRic.VALORE4 = xDato("VALORE")
                End Select
                xReportRic.Registra()
            Else
                xReportRic.CONTO = xDato("CONTOIMP")
                xReportRic.DESCRIZIONE = xDato("DESCRIZIONEIMP")
                xReportRic.ID_BPE_PC = xDato("ID_BPE_PC")
                xReportRic.ID_REPORT = cIdReport
                Select Case vPosizione
                    Case 0
                        xReportRic.VALORE0 = xDato("VALORE")
                    Case 1
                        xReportRic.VALORE1 = xDato("VALORE")
                    Case 2
                        xReportRic.VALORE2 = xDato("VALORE")
                    Case 3
                        xReportRic.VALORE3 = xDato("VALORE")
                    Case 4
                        xReportRic.VALORE4 = xDato("VALORE")
                End Select
                xReportRic.Inserisci(0)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Stages every line of the import with ID vIdElaborazione as a new REPORT_RICLASSIFICAZIONI
    ''' row under cIdReport, with vPosizione (S01, AP1 to AP4) in CONTENUTO and VALORE in VALORE0.
    ''' No merging happens here; InserisciRiassuntivoCESP combines the lines later by pivoting on
    ''' CONTENUTO.
    ''' </summary>
    Public Sub ElaboraRiassuntivoCESP(vIdElaborazione As Long, vPosizione As String)
        Dim xSql As String
        Dim xReportRic As New clsREPORT_RICLASSIFICAZIONI
        Dim tDati As New DataTable
        Dim xDato As DataRow
        xSql = "SELECT        TOP (100) PERCENT dbo.IMPORTAZIONI_RIGHE.ID, dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE, dbo.IMPORTAZIONI_RIGHE.CONTO AS CONTOIMP, dbo.IMPORTAZIONI_RIGHE.ABBINATO, 
                         dbo.IMPORTAZIONI_RIGHE.DESCRIZIONE AS DESCRIZIONEIMP, dbo.IMPORTAZIONI_RIGHE.VALORE, dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.CE, 
                         dbo.BPE_PC.SP
FROM            dbo.IMPORTAZIONI_RIGHE LEFT OUTER JOIN
                         dbo.BPE_PC ON dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC = dbo.BPE_PC.ID
WHERE        (dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE = " + vIdElaborazione.ToString + ")
ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID"

        RiempiDataTable(tDati, xSql)
        For Each xDato In tDati.Rows
            xReportRic.CONTO = xDato("CONTOIMP")
            xReportRic.DESCRIZIONE = xDato("DESCRIZIONEIMP")
            xReportRic.ID_BPE_PC = xDato("ID_BPE_PC")
            xReportRic.ID_REPORT = cIdReport
            xReportRic.CONTENUTO = vPosizione
            xReportRic.VALORE0 = xDato("VALORE")
            xReportRic.Inserisci(0)
        Next
    End Sub

    ''' <summary>
    ''' Reads back the staged rows of cIdReport twice: the accounts with CE=1 go to the target in
    ''' BCTool row 6, and those with SP=1 go to row 7, both through ScriviReport. The PIVOT sums
    ''' VALORE0 into one column per slot code and groups on the remaining columns. Example: an
    ''' imported account staged with 100 as AP1 and 120 as S01 yields a single row with AP1 = 100,
    ''' S01 = 120 and AP2 to AP4 null.
    ''' </summary>
    Public Sub InserisciRiassuntivoCESP()

        Dim xSql As String = "SELECT  * FROM (SELECT        TOP (100) PERCENT dbo.BPE_PC.CONTO AS CONTOPDC, dbo.BPE_PC.DESCRIZIONE AS DESCRIZIONEPDC, dbo.REPORT_RICLASSIFICAZIONI.CONTO, dbo.REPORT_RICLASSIFICAZIONI.DESCRIZIONE, 
                         dbo.REPORT_RICLASSIFICAZIONI.VALORE0, dbo.REPORT_RICLASSIFICAZIONI.CONTENUTO, dbo.BPE_PC.CE, dbo.BPE_PC.SP, dbo.BPE_CAT.CATEGORIA
FROM            dbo.REPORT_RICLASSIFICAZIONI LEFT OUTER JOIN
                         dbo.BPE_PC ON dbo.REPORT_RICLASSIFICAZIONI.ID_BPE_PC = dbo.BPE_PC.ID LEFT OUTER JOIN
                         dbo.BPE_CAT ON dbo.BPE_PC.ID_CAT = dbo.BPE_CAT.ID
WHERE        (dbo.REPORT_RICLASSIFICAZIONI.ID_REPORT = " + cIdReport.ToString + ") AND (dbo.BPE_PC.CE = 1)
ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID) T
    PIVOT (SUM(VALORE0) 
       FOR CONTENUTO IN ([AP4],[AP3],[AP2],[AP1],[S01]) 
                                ) AS pvt;"
        xcl.VaiAFoglio("BCTool")
        Dim xNomeFoglio As String = xcl.LeggiTesto("F6")
        Dim xColonna As String = xcl.LeggiTesto("G6")
        Dim xRiga As Int16 = xcl.LeggiNumero("H6")
        ' An empty F6 skips both parts, including the SP part.
        If Len(Trim(xNomeFoglio)) = 0 Then Exit Sub
        ScriviReport(xSql, xNomeFoglio, xColonna, xRiga, "Report CE")

        xSql = "SELECT  * FROM (SELECT        TOP (100) PERCENT dbo.BPE_PC.CONTO AS CONTOPDC, dbo.BPE_PC.DESCRIZIONE AS DESCRIZIONEPDC, dbo.REPORT_RICLASSIFICAZIONI.CONTO, dbo.REPORT_RICLASSIFICAZIONI.DESCRIZIONE, 
                         dbo.REPORT_RICLASSIFICAZIONI.VALORE0, dbo.REPORT_RICLASSIFICAZIONI.CONTENUTO, dbo.BPE_PC.CE, dbo.BPE_PC.SP, dbo.BPE_CAT.CATEGORIA
FROM            dbo.REPORT_RICLASSIFICAZIONI LEFT OUTER JOIN
                         dbo.BPE_PC ON dbo.REPORT_RICLASSIFICAZIONI.ID_BPE_PC = dbo.BPE_PC.ID LEFT OUTER JOIN
                         dbo.BPE_CAT ON dbo.BPE_PC.ID_CAT = dbo.BPE_CAT.ID
WHERE        (dbo.REPORT_RICLASSIFICAZIONI.ID_REPORT = " + cIdReport.ToString + ") AND (dbo.BPE_PC.SP = 1)
ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID) T
    PIVOT (SUM(VALORE0) 
       FOR CONTENUTO IN ([AP4],[AP3],[AP2],[AP1],[S01]) 
                                ) AS pvt;"
        ' The SP part has no empty-name check; ScriviReport returns early when the sheet cannot be
        ' selected.
        xcl.VaiAFoglio("BCTool")
        xNomeFoglio = xcl.LeggiTesto("F7")
        xColonna = xcl.LeggiTesto("G7")
        xRiga = xcl.LeggiNumero("H7")
        ScriviReport(xSql, xNomeFoglio, xColonna, xRiga, "Report SP")
    End Sub

    ''' <summary>
    ''' Writes each pivoted report line across nine adjacent columns starting at vColonna: CONTOPDC,
    ''' CONTO, DESCRIZIONE, AP4, AP3, AP2, AP1, S01 and DESCRIZIONEPDC. Lines go one sheet row each,
    ''' from vRiga downward.
    ''' </summary>
    Public Sub ScriviReport(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String)
        Dim tDato As New DataTable
        Dim xDato As DataRow
        Dim xColonnaInt As Int16 = 0
        Dim xRigaInt As Int16 = CShort(vRiga)
        Dim xCella As String = ""
        RiempiDataTable(tDato, vSql)
        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = tDato.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        ' Clears the nine written columns from the first cell down to row 19000 before writing, so
        ' lines from an earlier, longer report do not remain in that range.
        Dim xRangeCella As String = vColonna + vRiga.ToString + ":" + xcl.ConvertToLetter(xcl.ConvertToNumber(vColonna) + 8) + "19000"
        xcl.CancellaContenutoCelle(xRangeCella)
        For Each xDato In tDato.Rows
            ' The column counter restarts at vColonna for every line; with vColonna = B, a line
            ' fills B through J.
            xColonnaInt = xcl.ConvertToNumber(vColonna)
            xCella = xcl.ConvertToLetter(xColonnaInt) + xRigaInt.ToString
            xcl.ScriviTesto(xCella, xDato("CONTOPDC"))
            xColonnaInt = xColonnaInt + 1
            xCella = xcl.ConvertToLetter(xColonnaInt) + xRigaInt.ToString
            xcl.ScriviTesto(xCella, xDato("CONTO"))
            xColonnaInt = xColonnaInt + 1
            xCella = xcl.ConvertToLetter(xColonnaInt) + xRigaInt.ToString
            xcl.ScriviTesto(xCella, xDato("DESCRIZIONE"))
            xColonnaInt = xColonnaInt + 1
            xCella = xcl.ConvertToLetter(xColonnaInt) + xRigaInt.ToString
            ' Each of the five slot columns is written only when that slot staged a value for the
            ' line; otherwise the cell stays empty after the clear.
            If IsDBNull(xDato("AP4")) = False Then
                xcl.ScriviNumero(xCella, xDato("AP4"))
            End If
            xColonnaInt = xColonnaInt + 1
            xCella = xcl.ConvertToLetter(xColonnaInt) + xRigaInt.ToString
            If IsDBNull(xDato("AP3")) = False Then
                xcl.ScriviNumero(xCella, xDato("AP3"))
            End If
            xColonnaInt = xColonnaInt + 1
            xCella = xcl.ConvertToLetter(xColonnaInt) + xRigaInt.ToString
            If IsDBNull(xDato("AP2")) = False Then
                xcl.ScriviNumero(xCella, xDato("AP2"))
            End If
            xColonnaInt = xColonnaInt + 1
            xCella = xcl.ConvertToLetter(xColonnaInt) + xRigaInt.ToString
            If IsDBNull(xDato("AP1")) = False Then
                xcl.ScriviNumero(xCella, xDato("AP1"))
            End If
            xColonnaInt = xColonnaInt + 1
            xCella = xcl.ConvertToLetter(xColonnaInt) + xRigaInt.ToString
            If IsDBNull(xDato("S01")) = False Then
                xcl.ScriviNumero(xCella, xDato("S01"))
            End If
            xColonnaInt = xColonnaInt + 1
            xCella = xcl.ConvertToLetter(xColonnaInt) + xRigaInt.ToString
            xcl.ScriviTesto(xCella, xDato("DESCRIZIONEPDC"))
            xColonnaInt = xColonnaInt + 1
            xRigaInt = xRigaInt + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Writes either IMPORTO or VALORE of each result line into one fixed column, one row per line
    ''' from vRiga downward. Nothing links a value to its account except its position, so the row
    ''' order of the sheet must match the ORDER BY of the query. If the sheet cannot be selected,
    ''' the method returns without a message after resetting the progress bar.
    ''' </summary>
    Public Sub ScriviSuFoglio(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, Optional vSenzaRettifiche As Boolean = True)
        Dim tDato As New DataTable
        Dim xDato As DataRow
        Dim xRigaInt As Int16 = CShort(vRiga)
        Dim xCella As String = ""
        RiempiDataTable(tDato, vSql)
        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = tDato.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        For Each xDato In tDato.Rows
            xCella = vColonna + xRigaInt.ToString
            ' False writes IMPORTO and True writes VALORE. SimpleButton27_Click passes
            ' chkRettifiche.Checked for every elaboration slot.
            If vSenzaRettifiche = False Then
                xcl.ScriviNumero(xCella, xDato("IMPORTO"))
            Else
                xcl.ScriviNumero(xCella, xDato("VALORE"))
            End If
            xRigaInt = xRigaInt + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Writes a simplified balance into the sheet named in BCTool F20, one column per year slot: E
    ''' for N-1, D for N-2, C for N-3 and B for N-4. The writer places each value by the line's
    ''' RIGA, not by the row 3 passed in, so only the sheet name comes from configuration.
    ''' </summary>
    Public Sub InserisciBilancioSemplificato(vAnno As Int16)
        Dim xSql As String
        Dim xColonnaPrev, xRigaPrev As String
        Dim xRigaScriviDati As Int16
        Dim xIdBilancio As Long = 0
        Dim xColonnaDati As String = ""
        ' A vAnno outside 1 to 4 leaves the ID at 0 and the column empty.
        Select Case vAnno
            Case 1
                xIdBilancio = cIdBilancioN1
                xColonnaDati = "E"
            Case 2
                xIdBilancio = cIdBilancioN2
                xColonnaDati = "D"
            Case 3
                xIdBilancio = cIdBilancioN3
                xColonnaDati = "C"
            Case 4
                xIdBilancio = cIdBilancioN4
                xColonnaDati = "B"
        End Select
        xSql = "SELECT TOP (100) PERCENT dbo.BILANCI_SEMP_RIGHE.RIGA, dbo.BILANCI_SEMP_RIGHE.CORRENTE
        FROM  dbo.BILANCI_SEMP_RIGHE"
        xSql = xSql + " WHERE (dbo.BILANCI_SEMP_RIGHE.ID_BILANCIO = " + xIdBilancio.ToString + ") ORDER BY dbo.BILANCI_SEMP_RIGHE.RIGA"

        xcl.VaiAFoglio("BCTool")
        xColonnaPrev = xcl.LeggiTesto("F20")
        xRigaScriviDati = 3
        ScriviSuFoglioBilancioAbbreviato(xSql, xColonnaPrev, xColonnaDati, xRigaScriviDati, "Bilancio Abbreviato", True)

    End Sub
    ''' <summary>
    ''' Unlike ScriviSuFoglio, each value goes to the row given by its own RIGA, so gaps or a
    ''' different order in the data do not shift the other values. Example: a line with RIGA 17 in
    ''' the N-2 column lands in D17.
    ''' </summary>
    Public Sub ScriviSuFoglioBilancioAbbreviato(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, Optional vSenzaRettifiche As Boolean = True)
        Dim tDato As New DataTable
        Dim xDato As DataRow
        Dim xRigaInt As Int16 = CShort(vRiga)
        Dim xCella As String = ""
        RiempiDataTable(tDato, vSql)
        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = tDato.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        For Each xDato In tDato.Rows
            ' RIGA is converted to text and appended to the column letter, so it must be a valid
            ' row number.
            xCella = vColonna + xDato("RIGA").ToString
            xcl.ScriviNumero(xCella, xDato("CORRENTE"))
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub

    Private Sub ButtonEdit6_EditValueChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Opens the company's budget picker; when a budget is chosen, stores its ID and shows its
    ''' year. With no choice, the previous budget is kept.
    ''' </summary>
    Public Sub SelezionaBudget()
        cBudget.SelezionaLimitato(cIdAzienda)
        If cBudget.SELEZIONATO Then
            cIdBudget = cBudget.ID
            ButtonEdit6.Text = cBudget.ANNO.ToString
        End If
    End Sub
    ''' <summary>
    ''' Every year change, including those made by SelezionaUltimo, relabels the year checkboxes.
    ''' </summary>
    Private Sub intAnno_EditValueChanged(sender As Object, e As EventArgs) Handles intAnno.EditValueChanged
        AggiornaLabelAnni()
    End Sub

    ''' <summary>
    ''' Labels the prior-year checkboxes relative to intAnno: a value of Y shows Y-1 to Y-4. Only
    ''' the labels change; the IDs already chosen for the slots are kept.
    ''' </summary>
    Public Sub AggiornaLabelAnni()
        chkBilancioN1.Text = "Bilancio " & intAnno.Value - 1
        chkBilancioN2.Text = "Bilancio " & intAnno.Value - 2
        chkBilancioN3.Text = "Bilancio " & intAnno.Value - 3
        chkBilancioN4.Text = "Bilancio " & intAnno.Value - 4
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
    ''' Checking the box opens the selection at once when no elaboration is held yet; unchecking it
    ''' clears the ID, so the export skips the slot.
    ''' </summary>
    Private Sub chkUltimoCESP_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkUltimoCESP.CheckedChanged
        panelUltimo.Visible = chkUltimoCESP.Checked
        If panelUltimo.Visible = False Then
            ButtonEdit8.Text = ""
            cIdUltimoCESP = 0
        Else
            If chkUltimoCESP.Checked And (cIdUltimoCESP = 0) Then
                SelezionaUltimo()
            End If
        End If
    End Sub

    Private Sub ButtonEdit8_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit8.ButtonClick
        SelezionaUltimo()
    End Sub

    ''' <summary>
    ''' The prior-year boxes only show or hide their panel: picking happens through the ButtonEdit2
    ''' button, and unchecking clears the ID.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles chkBilancioN1.CheckedChanged
        panelUltimoCESP1.Visible = chkBilancioN1.Checked
        If panelUltimoCESP1.Visible = False Then
            ButtonEdit2.Text = ""
            cIdBilancioN1 = 0
        End If
    End Sub

    ''' <summary>
    ''' Switching mode clears the slot, because the export reads the ID with the writer of the mode
    ''' that is current then.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioAnno1.SelectedIndexChanged
        cIdBilancioN1 = 0
        ButtonEdit2.Text = ""
    End Sub

    Private Sub ButtonEdit7_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit7.ButtonClick
        SelezionaN2()
    End Sub

    Private Sub ButtonEdit7_EditValueChanged_1(sender As Object, e As EventArgs) Handles ButtonEdit7.EditValueChanged
    End Sub

    Private Sub chkBilancioN2_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkBilancioN2.CheckedChanged
        panelUltimoCESP2.Visible = chkBilancioN2.Checked
        If panelUltimoCESP2.Visible = False Then
            ButtonEdit7.Text = ""
            cIdBilancioN2 = 0
        End If
    End Sub

    Private Sub ButtonEdit8_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit8.EditValueChanged

    End Sub

    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        SelezionaN1()
    End Sub

    Private Sub CheckEdit1_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkBilancioN3.CheckedChanged
        panelUltimoCESP3.Visible = chkBilancioN3.Checked
        If panelUltimoCESP3.Visible = False Then
            ButtonEdit4.Text = ""
            cIdBilancioN3 = 0
        End If
    End Sub

    Private Sub ButtonEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit4.EditValueChanged
    End Sub

    Private Sub ButtonEdit4_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit4.ButtonClick
        SelezionaN3()
    End Sub

    Private Sub RadioGroup1_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles RadioAnno3.SelectedIndexChanged
        cIdBilancioN3 = 0
        ButtonEdit4.Text = ""
    End Sub

    Private Sub CheckEdit1_CheckedChanged_2(sender As Object, e As EventArgs) Handles chkBilancioN4.CheckedChanged
        panelUltimoCESP4.Visible = chkBilancioN4.Checked
        If panelUltimoCESP4.Visible = False Then
            ButtonEdit5.Text = ""
            cIdBilancioN4 = 0
        End If
    End Sub

    Private Sub RadioGroup1_SelectedIndexChanged_2(sender As Object, e As EventArgs) Handles RadioAnno4.SelectedIndexChanged
        cIdBilancioN4 = 0
        ButtonEdit5.Text = ""
    End Sub

    Private Sub ButtonEdit5_EditValueChanged_1(sender As Object, e As EventArgs) Handles ButtonEdit5.EditValueChanged
    End Sub

    Private Sub ButtonEdit5_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit5.ButtonClick
        SelezionaN4()
    End Sub

    Private Sub ButtonEdit6_EditValueChanged_1(sender As Object, e As EventArgs) Handles ButtonEdit6.EditValueChanged

    End Sub

    Private Sub ButtonEdit6_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit6.ButtonClick
        SelezionaBudget()
    End Sub

    ''' <summary>
    ''' Unchecking clears the budget, so InserisciBudget is skipped; checking only shows the panel,
    ''' and the budget is picked through ButtonEdit6.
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
End Class
