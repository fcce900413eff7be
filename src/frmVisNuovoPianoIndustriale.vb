' Fills a spreadsheet workbook with one company's figures from the database. These include
' income-statement and balance-sheet exports for the latest period and for the two prior years,
' plus 120 months of forecast income accounts, bank financing and tax debt. Each Inserisci method
' first reads a control row on the BCTool sheet: the target sheet name in column F, the start
' column in G and the start row in H. It then selects the target sheet and writes values in query
' order. Exports are picked through cElab, and the three export ids are kept distinct from one
' another. SimpleButton27_Click runs the writers in a fixed order, builds the monthly column names
' before the PIVOT-based writers that depend on them, then recalculates and saves the workbook.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Mask.Design
Imports DevExpress.XtraSpreadsheet.Commands

Public Class frmVisNuovoPianoIndustriale
    Private cNomeFile As String = ""
    Private cNomeModello As String = ""
    ''' <summary>
    ''' Filters every per-company query in this form and is passed to cElab.SelezionaPronte when an
    ''' export is picked. It is set only through ID_AZIENDA.
    ''' </summary>
    Private cIdAzienda As Long = 0
    ''' <summary>
    ''' Positioned by ID_AZIENDA. InserisciPrevisionaliEconomici later reads its ID_BPE_VER, so the
    ''' company must be set before any insert runs.
    ''' </summary>
    Private cAziende As New clsAZIENDE
    Private cElab As New clsELABORAZIONI
    Private cImportazioni As New clsIMPORTAZIONI
    Private cBudget As New clsBUDGET
    ''' <summary>
    ''' Ids of the exports chosen for the latest CE/SP and for the N-1 and N-2 balances. 0 means no
    ''' export is chosen, and SimpleButton27_Click writes a block only when its id is above 0.
    ''' </summary>
    Private cIdUltimoCESP As Long = 0
    Private cIdBilancioN1 As Long = 0
    Private cIdBilancioN2 As Long = 0
    Private cIdBilancioN3 As Long = 0
    Private cIdBilancioN4 As Long = 0
    Private cIdBudget As Long = 0
    ''' <summary>
    ''' Slots 1 to 120 hold one yyyyMM name per forecast month; slot 0 is never filled. Slot f is
    ''' read with the writers' loop counter RigaMesi, so month f lands f-1 columns to the right of
    ''' the start column.
    ''' </summary>
    Dim cNomiColonne(120) As String
    ''' <summary>
    ''' The same 120 names as a bracketed, comma-separated list, used as the IN list of every PIVOT
    ''' query. It stays empty until CreaNomiColonna runs.
    ''' </summary>
    Dim cStringaColonne As String = ""

    Dim cFlagColonne As Boolean = False

    ''' <summary>
    ''' Names start with the month after vDataElaborazione, not the month itself. Example: 15 Nov
    ''' 2023 gives slot 1 = 202312 and slot 2 = 202401, because wM reaching 13 rolls over to January
    ''' of the next year. Slot 120 = 203311, and cStringaColonne becomes
    ''' ([202312],[202401],...,[203311]).
    ''' </summary>
    Public Sub CreaNomiColonna(vDataElaborazione As Date)
        Dim wY As Short = Year(vDataElaborazione)
        Dim wM As Short = Month(vDataElaborazione)
        Dim wPrimo As Boolean = False

        cStringaColonne = "("
        For f As Integer = 1 To 120
            wM += 1
            If wM = 13 Then
                wY += 1
                wM = 1
            End If
            ' wPrimo puts a comma before every name except the first, so the list has no leading
            ' or trailing comma.
            If wPrimo Then cStringaColonne += ","
            ' Each name doubles as a PIVOT value: rows whose DATA equals the name become that
            ' month's column. Source rows matching no name are dropped by the PIVOT.
            cNomiColonne(f) = wY.ToString("0000") + wM.ToString("00")
            cStringaColonne += "[" + cNomiColonne(f) + "]"
            wPrimo = True
        Next
        cStringaColonne += ")"
    End Sub

    ''' <summary>
    ''' Writes one sheet row per forecast account, with 120 monthly amounts per row, at the place
    ''' set by BCTool row 17: sheet in F17, start column in G17, first row in H17. For each account
    ''' a PIVOT query averages IMPORTO per month over the names in cStringaColonne, so
    ''' CreaNomiColonna must have run first. Unlike the financing and tax writers, no description is
    ''' written in column A.
    ''' </summary>
    Public Sub InserisciPrevisionaliEconomici()
        Dim wColonnaCella As String
        Dim wCella As String
        Dim wRigaIniziale As Short

        Dim wCellaRiferimento As String = ""
        Dim wColonnaProgressiva As String = ""
        Dim wRigaProgressiva As Short = 0
        Dim wMesi As Short

        Dim wCelleIntervallo As String = ""


        ' Must equal the number of names built by CreaNomiColonna. A larger value would read past
        ' the end of cNomiColonne.
        wMesi = 120

        '-------------------------------------------------------------------------------------------------------------
        '-------- leggiamo le informazioni su dove inserire il Preventivo/Budget
        '-------------------------------------------------------------------------------------------------------------
        xcl.VaiAFoglio("BCTool")
        wCella = xcl.LeggiTesto("F17")
        wColonnaCella = xcl.LeggiTesto("G17")
        ' The last column of the 120-month block is the start column number plus 119. Example: if
        ' ConvertToNumber gives 3 for G17, the block ends at column number 122.
        wColonnaProgressiva = xcl.ConvertToLetter(xcl.ConvertToNumber(wColonnaCella) + wMesi - 1)
        wRigaIniziale = xcl.LeggiNumero("H17")
        '----------------------------------------------------------------------------------------------------------
        'TROVIAMO I DATI DEL BUDGET CREANDO LA QUERY E CREANDO IL RECORDSET APPOSITO
        '----------------------------------------------------------------------------------------------------------
        Dim wStringSql As String = ""
        Dim dtPrevisionali As New DataTable
        Dim drPrevisionali As DataRow
        Dim dt As New DataTable
        ' Only forecast accounts of the company's chart version are read, in ORDINE order. That
        ' order fixes which sheet row each account lands on.
        RiempiDataTable(dtPrevisionali, "SELECT TOP (100) PERCENT [ID], [CONTO], [DESCRIZIONE] FROM [dbo].[BPE_PC] WHERE ID_BPE_VER=" + cAziende.ID_BPE_VER.ToString + " AND  PREVISIONALE=1 ORDER BY ORDINE")

        lblInserimento.Text = "Inserimento Previsionali Economici"
        ' The progress bar counts accounts, advancing one step per account row.
        pb1.EditValue = 0
        pb1.Properties.Maximum = dtPrevisionali.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        '----------------------------------------------------------------------
        'SCRIVIAMO SUL FOGLIO
        '----------------------------------------------------------------------
        If Len(Trim(wCella)) = 0 OrElse xcl.VaiAFoglio(wCella) = False Then
            MsgBox("Il foglio per i Previsionali Economici non è stato trovato", vbCritical, cApplicationName)
            Return
        End If
        For Each drPrevisionali In dtPrevisionali.Rows
            ' For each account, this joins PREVISIONALI_ECONOMICI_DATI to the account, filters by
            ' company and account ID, and pivots the result into a single row with one column per
            ' month in cStringaColonne. A month with no data comes back as NULL.
            wStringSql = "SELECT * FROM ( " + vbCrLf +
            "SELECT        TOP (100) PERCENT dbo.PREVISIONALI_ECONOMICI_DATI.DATA, dbo.PREVISIONALI_ECONOMICI_DATI.IMPORTO, dbo.BPE_PC.ID" + vbCrLf +
            "FROM            dbo.PREVISIONALI_ECONOMICI LEFT OUTER JOIN" + vbCrLf +
            "                         dbo.PREVISIONALI_ECONOMICI_DATI ON dbo.PREVISIONALI_ECONOMICI.ID_BPE_PC = dbo.PREVISIONALI_ECONOMICI_DATI.ID_BPE_PC LEFT OUTER JOIN" + vbCrLf +
            "                         dbo.BPE_PC ON dbo.PREVISIONALI_ECONOMICI.ID_BPE_PC = dbo.BPE_PC.ID" + vbCrLf +
            "WHERE        (dbo.PREVISIONALI_ECONOMICI_DATI.ID_AZIENDA = " + cIdAzienda.ToString + ") AND (dbo.BPE_PC.ID = " + drPrevisionali.Item("ID").ToString + ")" + vbCrLf +
            "ORDER BY dbo.PREVISIONALI_ECONOMICI_DATI.DATA) as source_table PIVOT (avg(importo) FOR DATA IN " + cStringaColonne + ") AS PIVOTTABLE"

            ' dt is reused across accounts. Clear drops the previous account's rows before the
            ' table is filled again.
            dt.Clear()
            RiempiDataTable(dt, wStringSql)
            ' Despite its name, wRigaProgressiva holds a column number here. It is reset to the
            ' start column for every account and advances by one per month.
            wRigaProgressiva = xcl.ConvertToNumber(wColonnaCella)
            wCelleIntervallo = wColonnaCella + wRigaIniziale.ToString + ":" + wColonnaProgressiva + wRigaIniziale.ToString
            ' The whole 120-cell row is cleared first, so a month that is now NULL does not keep a
            ' value left by an earlier run.
            xWorkSheet.Clear(xWorkSheet(wCelleIntervallo))


            Dim drDato As DataRow
            Try
                ' If the query returned no row, Rows(0) throws and the empty Catch skips the
                ' account. Its sheet row stays cleared, and the next account still moves down one
                ' row.
                drDato = dt.Rows(0)
                For RigaMesi As Integer = 1 To wMesi
                    'INSERIAMO SOLO LE COLONNE CHE ABBIANO UNA VALIDITA'
                    wCellaRiferimento = xcl.ConvertToLetter(wRigaProgressiva) + wRigaIniziale.ToString
                    ' Example with the CreaNomiColonna dates above: RigaMesi 1 reads pivot column
                    ' 202312 into the start column, RigaMesi 2 reads 202401 into the next column,
                    ' and so on up to 203311.
                    If Not IsDBNull(drDato(cNomiColonne(RigaMesi))) Then xcl.ScriviNumero(wCellaRiferimento, drDato(cNomiColonne(RigaMesi)))
                    wRigaProgressiva += 1
                Next
            Catch ex As Exception

            End Try

            wRigaIniziale += 1 'aumentiamo la riga quando abbiamo processato tutte le colonne dei mesi
            pb1.PerformStep()
            ' DoEvents lets the form repaint the label and progress bar between accounts while the
            ' loop runs on the UI thread.
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Stores the path later passed to SalvaWorkbook, then runs ControllaFile at once.
    ''' ControllaFile reads the workbook currently loaded through xcl, not this path.
    ''' </summary>
    Public WriteOnly Property NOMEFILE() As String
        Set(ByVal value As String)
            cNomeFile = value
            ControllaFile()
        End Set
    End Property

    ''' <summary>
    ''' The model name also becomes the form caption.
    ''' </summary>
    Public WriteOnly Property NOMEMODELLO() As String
        Set(ByVal value As String)
            cNomeModello = value
            Text = cNomeModello
        End Set
    End Property

    ''' <summary>
    ''' Positions cAziende on the company and shows its name on btnAzienda. This is the position
    ''' InserisciPrevisionaliEconomici reads ID_BPE_VER from.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA() As Long
        Set(ByVal value As Long)
            cIdAzienda = value
            cAziende.Locate(value)
            btnAzienda.Text = cAziende.AZIENDA
        End Set
    End Property


    ''' <summary>
    ''' Reads column A of BCtool rows 4, 9 and 10, the same rows whose F:H cells InserisciUltimoCESP
    ''' and InserisciBilancioN(9 or 10) use. A value of 0 disables the matching check box. This
    ''' method only disables; it does not re-enable a box.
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
    End Sub

    Private Sub frmVisPianoIndustriale_Load(sender As Object, e As EventArgs) Handles Me.Load


    End Sub

    ''' <summary>
    ''' The year defaults to the current year until SelezionaUltimo replaces it with the year of the
    ''' chosen export.
    ''' </summary>
    Public Sub New()

        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        intAnno.Value = Now.Year

        Call AggiornaLabelAnni()

    End Sub

    Private Sub btnAzienda_EditValueChanged(sender As Object, e As EventArgs) Handles btnAzienda.EditValueChanged

    End Sub

    ''' <summary>
    ''' Unchecking hides the panel and forgets the choice (id 0, empty box), so the released export
    ''' no longer blocks the same export in SelezionaN1 or SelezionaN2. Checking while no id is
    ''' stored opens the picker at once.
    ''' </summary>
    Private Sub chkUltimoCESP_CheckedChanged(sender As Object, e As EventArgs) Handles chkUltimoCESP.CheckedChanged

        panelUltimo.Visible = chkUltimoCESP.Checked
        If Not panelUltimo.Visible Then
            ButtonEdit7.Text = ""
            cIdUltimoCESP = 0
            Return
        End If
        If chkUltimoCESP.Checked And cIdUltimoCESP = 0 Then
            Call SelezionaUltimo()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as chkUltimoCESP_CheckedChanged, for the N-1 export and its panel.
    ''' </summary>
    Private Sub chkBilancioN1_CheckedChanged(sender As Object, e As EventArgs) Handles chkBilancioN1.CheckedChanged

        panelUltimoCESP1.Visible = chkBilancioN1.Checked
        If Not panelUltimoCESP1.Visible Then
            ButtonEdit2.Text = ""
            cIdBilancioN1 = 0
            Return
        End If
        If chkBilancioN1.Checked And cIdBilancioN1 = 0 Then
            Call SelezionaN1()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern again, for the N-2 export.
    ''' </summary>
    Private Sub chkBilancioN2_CheckedChanged(sender As Object, e As EventArgs) Handles chkBilancioN2.CheckedChanged

        panelUltimoCESP2.Visible = chkBilancioN2.Checked
        If Not panelUltimoCESP2.Visible Then
            ButtonEdit3.Text = ""
            cIdBilancioN2 = 0
            Return
        End If
        If chkBilancioN2.Checked And cIdBilancioN2 = 0 Then
            Call SelezionaN2()
        End If

    End Sub

    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        Call SelezionaN1()
    End Sub
    ''' <summary>
    ''' Refuses an export that is already used as N-2 or as the latest CE/SP. The id is reset to 0
    ''' and the box text is cleared.
    ''' </summary>
    Public Sub SelezionaN1()
        '-------------------------------------------------------------------------------------------------------------
        'SELEZIONIAMO L'ESPORTAZIONE VALIDA
        '-------------------------------------------------------------------------------------------------------------
        Call cElab.SelezionaPronte(cIdAzienda, True)
        ' When SELEZIONATO is False nothing changes here: the previous id and box text are kept.
        If cElab.SELEZIONATO Then
            ' Locate runs before the duplicate check, so the DESCRIZIONE shown below belongs to
            ' the export just picked.
            cImportazioni.Locate(cElab.ID)
            cIdBilancioN1 = cElab.ID
            ' The id was already overwritten, so a rejection also discards any earlier valid N-1
            ' choice. Example: with cIdUltimoCESP = 57, picking export 57 leaves cIdBilancioN1 at
            ' 0 even if it held another id before.
            If cIdBilancioN1 = cIdBilancioN2 Or cIdBilancioN1 = cIdUltimoCESP Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, cApplicationName)
                cIdBilancioN1 = 0
                ButtonEdit2.Text = ""
                Return
            End If
            ButtonEdit2.Text = cImportazioni.DESCRIZIONE

        End If
    End Sub

    ''' <summary>
    ''' Disposes the shared workbook without saving and hides the form with Tag "C". This is the
    ''' same Tag set after a successful save.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click

        Variabili.xWorkBook.Dispose()

        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub ButtonEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit3.EditValueChanged

    End Sub

    Private Sub ButtonEdit4_EditValueChanged(sender As Object, e As EventArgs)

    End Sub
    Private Sub ButtonEdit7_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit7.ButtonClick
        Call SelezionaUltimo()
    End Sub


    ''' <summary>
    ''' The date and year are taken from the chosen export only when the pick is accepted.
    ''' </summary>
    Public Sub SelezionaUltimo()
        '-------------------------------------------------------------------------------------------------------------
        'SELEZIONIAMO L'ESPORTAZIONE VALIDA
        '-------------------------------------------------------------------------------------------------------------
        Call cElab.SelezionaPronte(cIdAzienda, True)
        ' Same accept-and-check flow as SelezionaN1, compared against the N-1 and N-2 ids.
        If cElab.SELEZIONATO Then
            cImportazioni.Locate(cElab.ID)
            cIdUltimoCESP = cElab.ID
            If cIdUltimoCESP = cIdBilancioN1 Or cIdUltimoCESP = cIdBilancioN2 Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, cApplicationName)
                cIdUltimoCESP = 0
                ButtonEdit7.Text = ""
                Return
            End If
            ' dTData is the date InserisciData writes and the base of the monthly names. Example:
            ' an export dated 31 Dec 2022 gives intAnno 2022 and a first forecast column 202301.
            dTData.DateTime = cImportazioni.DATA
            intAnno.Value = Year(cImportazioni.DATA)
            Call AggiornaLabelAnni()
            ButtonEdit7.Text = cImportazioni.DESCRIZIONE
        End If
    End Sub

    Private Sub ButtonEdit3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit3.ButtonClick
        Call SelezionaN2()
    End Sub
    ''' <summary>
    ''' Same flow as SelezionaN1, but the pick is compared against every other export slot. A
    ''' rejection clears only the N-2 id and box.
    ''' </summary>
    Public Sub SelezionaN2()
        '-------------------------------------------------------------------------------------------------------------
        'SELEZIONIAMO L'ESPORTAZIONE VALIDA
        '-------------------------------------------------------------------------------------------------------------
        Call cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO Then
            cImportazioni.Locate(cElab.ID)
            cIdBilancioN2 = cElab.ID
            If cIdBilancioN2 = cIdBilancioN1 Or cIdBilancioN2 = cIdBilancioN3 Or cIdBilancioN2 = cIdBilancioN4 Or cIdBilancioN2 = cIdUltimoCESP Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, cApplicationName)
                cIdBilancioN2 = 0
                ButtonEdit3.Text = ""
                Return
            End If
            ButtonEdit3.Text = cImportazioni.DESCRIZIONE
        End If
    End Sub

    Private Sub ButtonEdit7_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit7.EditValueChanged

    End Sub

    Private Sub SimpleButton27_Click(sender As Object, e As EventArgs) Handles SimpleButton27.Click
        ' Nothing runs unless at least one of the three balance boxes is checked; forecast boxes
        ' alone do not start a run.
        If chkUltimoCESP.Checked = False And chkBilancioN1.Checked = False And chkBilancioN2.Checked = False Then Return
        panelCalcolo.Visible = True
        ' Both buttons stay disabled while DoEvents processes input during the run, so no second
        ' run or workbook disposal can start midway. The Finally block re-enables them even if a
        ' writer throws; panelCalcolo stays visible.
        SimpleButton27.Enabled = False
        SimpleButton3.Enabled = False

        Try
            ' The date cell is written first, from dTData, before any balance block.
            InserisciData(dTData.DateTime)

            '-------------------------------------------------------------------------------------------------------------
            'INSERIMENTO ULTIMO CESP
            '-------------------------------------------------------------------------------------------------------------
            If chkUltimoCESP.Checked And cIdUltimoCESP > 0 Then Call InserisciUltimoCESP(chkRettifiche.Checked)

            '-------------------------------------------------------------------------------------------------------------
            'INSERIMENTO N1
            '-------------------------------------------------------------------------------------------------------------
            If chkBilancioN1.Checked And cIdBilancioN1 > 0 Then Call InserisciBilancioN(cIdBilancioN1, 9, "Bilancio Anno N-1", chkRettifiche.Checked)

            '-------------------------------------------------------------------------------------------------------------
            'INSERIMENTO N2
            '-------------------------------------------------------------------------------------------------------------
            If chkBilancioN2.Checked And cIdBilancioN2 > 0 Then Call InserisciBilancioN(cIdBilancioN2, 10, "Bilancio Anno N-2", chkRettifiche.Checked)

            ' Column names come from dTData and must exist before any PIVOT writer runs. With
            ' cStringaColonne still empty, those queries would end in "IN ) AS PIVOTTABLE".
            If cFlagColonne = False Then CreaNomiColonna(dTData.DateTime)
            '---------------------------------------------------------------------------------------------------------
            'INSERIAMO I PREVISIONALI ECONOMICI
            '---------------------------------------------------------------------------------------------------------
            If chkPrevisionaliEconomici.Checked Then InserisciPrevisionaliEconomici()

            '---------------------------------------------------------------------------------------------------------
            'INSERIAMO I PREVISIONALI FINANZIAMENTI BANCARI
            '---------------------------------------------------------------------------------------------------------
            If chkNuoviFinanziamentiBancari.Checked And cIdUltimoCESP > 0 Then
                Call InserisciFinanziamentiBancariQuotaCapitale()
                Call InserisciFinanziamentiBancariOneriFinanziari()
            End If

            '---------------------------------------------------------------------------------------------------------
            'INSERIAMO I PREVISIONALI DEBITI TRIBUTARI
            '---------------------------------------------------------------------------------------------------------
            If chkDebitiTributari.Checked And cIdUltimoCESP > 0 Then
                Call InserisciDebitiTributariQuotaCapitale()
                Call InserisciDebitiTributariOneriFinanziari()
            End If

            ' A full recalculation before saving stores formulas that depend on the written cells
            ' with up-to-date results.
            Variabili.xWorkBook.CalculateFullRebuild()
            Call SalvaWorkbook(cNomeFile)
            MsgBox("Inserimento su file completato", vbOKOnly, Variabili.cApplicationName)
            ' Tag and Hide are reached only after the save. An exception skips them and leaves the
            ' form open.
            Me.Tag = "C"
            Me.Hide()
        Finally
            SimpleButton27.Enabled = True
            SimpleButton3.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Writes vData into the cell named by BCTool row 3: sheet in F3, column in G3, row in H3.
    ''' Example: G3 = B and H3 = 2 give cell B2.
    ''' </summary>
    Public Sub InserisciData(vData As Date)
        Dim wCella As String
        Dim wColonna As String
        Dim wRiga As Short
        Dim wCellaRiferimento As String = ""

        xcl.VaiAFoglio("BCTool")
        wCella = xcl.LeggiTesto("F3")
        wColonna = xcl.LeggiTesto("G3")
        ' The literal text COLONNA in G3 means no date cell is configured, and the method leaves
        ' before H3 is read.
        If wColonna = "COLONNA" Then Exit Sub
        wRiga = xcl.LeggiNumero("H3")
        wCellaRiferimento = wColonna + wRiga.ToString

        If Len(Trim(wColonna)) = 0 Then Return

        ' An empty column or a sheet that cannot be selected ends the method silently, without a
        ' message.
        If xcl.VaiAFoglio(wCella) = False Then Return
        xcl.ScriviData(wCellaRiferimento, vData)
    End Sub

    ''' <summary>
    ''' Writes one row per active bank financing of the company, ordered by DESCRIZIONE, at BCTool
    ''' row 23. Column A gets the description, and the 120 monthly QUOTA_CAPITALE averages start at
    ''' the G23 column. Unlike the economic forecasts, an empty F23 is reported before any query
    ''' runs. The method depends on cIdAzienda and on cStringaColonne.
    ''' </summary>
    Public Sub InserisciFinanziamentiBancariQuotaCapitale()
        Dim wColonnaCella As String
        Dim wCella As String
        Dim wRigaIniziale As Short

        Dim wCellaRiferimento As String = ""
        Dim wColonnaProgressiva As String = ""
        Dim wRigaProgressiva As Short = 0
        Dim wMesi As Short

        Dim wCelleIntervallo As String = ""


        wMesi = 120

        '-------------------------------------------------------------------------------------------------------------
        '-------- leggiamo le informazioni su dove inserire il Preventivo/Budget
        '-------------------------------------------------------------------------------------------------------------
        xcl.VaiAFoglio("BCTool")
        wCella = xcl.LeggiTesto("F23")
        If Len(Trim(wCella)) = 0 Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Quota Capitale) non è stato trovato", vbCritical, cApplicationName)
            Return
        End If
        wColonnaCella = xcl.LeggiTesto("G23")
        wColonnaProgressiva = xcl.ConvertToLetter(xcl.ConvertToNumber(wColonnaCella) + wMesi - 1)
        wRigaIniziale = xcl.LeggiNumero("H23")
        '----------------------------------------------------------------------------------------------------------
        'TROVIAMO I DATI DEL BUDGET CREANDO LA QUERY E CREANDO IL RECORDSET APPOSITO
        '----------------------------------------------------------------------------------------------------------
        Dim wStringSql As String = ""
        Dim dtFinanziamenti As New DataTable
        Dim drFinanziamenti As DataRow
        Dim dt As New DataTable
        RiempiDataTable(dtFinanziamenti, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_FIN_BANCA] WHERE ATTIVO=1 AND ID_AZIENDA=" + cIdAzienda.ToString + " ORDER BY DESCRIZIONE")

        lblInserimento.Text = "Inserimento Previsionali Finanziamenti Bancari - Quota Capitale"
        pb1.EditValue = 0
        pb1.Properties.Maximum = dtFinanziamenti.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        '----------------------------------------------------------------------
        'SCRIVIAMO SUL FOGLIO
        '----------------------------------------------------------------------
        If xcl.VaiAFoglio(wCella) = False Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Quota Capitale) non è stato trovato", vbCritical, cApplicationName)
            Return
        End If
        For Each drFinanziamenti In dtFinanziamenti.Rows
            ' The description goes in before the data query, so a financing without monthly data
            ' still shows its name on its row.
            wCellaRiferimento = "A" + wRigaIniziale.ToString
            xcl.ScriviTesto(wCellaRiferimento, drFinanziamenti.Item("DESCRIZIONE"))
            wStringSql = "SELECT        *" + vbCrLf +
            "FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.QUOTA_CAPITALE" + vbCrLf +
            "                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI" + vbCrLf +
            "                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = " + cIdAzienda.ToString + ") AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " + drFinanziamenti.Item("ID").ToString + ")" + vbCrLf +
            "                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE) FOR DATA IN " + cStringaColonne + ") AS PIVOTTABLE"

            dt.Clear()
            RiempiDataTable(dt, wStringSql)
            ' Reset to the start column for each financing; it advances once per month below.
            wRigaProgressiva = xcl.ConvertToNumber(wColonnaCella)
            wCelleIntervallo = wColonnaCella + wRigaIniziale.ToString + ":" + wColonnaProgressiva + wRigaIniziale.ToString
            ' The 120 cells to the right are cleared each time, so stale months from a previous
            ' run are removed.
            xWorkSheet.Clear(xWorkSheet(wCelleIntervallo))


            Dim drDato As DataRow
            Try
                ' With no pivot row, Rows(0) throws, the empty Catch skips the months, and the row
                ' keeps only its description.
                drDato = dt.Rows(0)
                For RigaMesi As Integer = 1 To wMesi
                    'INSERIAMO SOLO LE COLONNE CHE ABBIANO UNA VALIDITA'
                    wCellaRiferimento = xcl.ConvertToLetter(wRigaProgressiva) + wRigaIniziale.ToString
                    If Not IsDBNull(drDato(cNomiColonne(RigaMesi))) Then xcl.ScriviNumero(wCellaRiferimento, drDato(cNomiColonne(RigaMesi)))
                    wRigaProgressiva += 1
                Next
            Catch ex As Exception

            End Try

            wRigaIniziale += 1 'aumentiamo la riga quando abbiamo processato tutte le colonne dei mesi
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Same steps as InserisciFinanziamentiBancariQuotaCapitale, driven by BCTool row 24 and
    ''' pivoting ONERI_FINANZIARI from the same data table.
    ''' </summary>
    Public Sub InserisciFinanziamentiBancariOneriFinanziari()
        Dim wColonnaCella As String
        Dim wCella As String
        Dim wRigaIniziale As Short

        Dim wCellaRiferimento As String = ""
        Dim wColonnaProgressiva As String = ""
        Dim wRigaProgressiva As Short = 0
        Dim wMesi As Short

        Dim wCelleIntervallo As String = ""


        wMesi = 120

        '-------------------------------------------------------------------------------------------------------------
        '-------- leggiamo le informazioni su dove inserire il Preventivo/Budget
        '-------------------------------------------------------------------------------------------------------------
        xcl.VaiAFoglio("BCTool")
        ' An empty F24 stops the method before the financing list is read.
        wCella = xcl.LeggiTesto("F24")
        If Len(Trim(wCella)) = 0 Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Oneri Finanziari) non è stato trovato", vbCritical, cApplicationName)
            Return
        End If
        wColonnaCella = xcl.LeggiTesto("G24")
        wColonnaProgressiva = xcl.ConvertToLetter(xcl.ConvertToNumber(wColonnaCella) + wMesi - 1)
        wRigaIniziale = xcl.LeggiNumero("H24")
        '----------------------------------------------------------------------------------------------------------
        'TROVIAMO I DATI DEL BUDGET CREANDO LA QUERY E CREANDO IL RECORDSET APPOSITO
        '----------------------------------------------------------------------------------------------------------
        Dim wStringSql As String = ""
        Dim dtFinanziamenti As New DataTable
        Dim drFinanziamenti As DataRow
        Dim dt As New DataTable
        RiempiDataTable(dtFinanziamenti, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_FIN_BANCA] WHERE ATTIVO=1 AND ID_AZIENDA=" + cIdAzienda.ToString + " ORDER BY DESCRIZIONE")

        lblInserimento.Text = "Inserimento Previsionali Finanziamenti Bancari - Oneri Finanziari"
        pb1.EditValue = 0
        pb1.Properties.Maximum = dtFinanziamenti.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        '----------------------------------------------------------------------
        'SCRIVIAMO SUL FOGLIO
        '----------------------------------------------------------------------
        If xcl.VaiAFoglio(wCella) = False Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Oneri Finanziari) non è stato trovato", vbCritical, cApplicationName)
            Return
        End If
        For Each drFinanziamenti In dtFinanziamenti.Rows
            wCellaRiferimento = "A" + wRigaIniziale.ToString
            xcl.ScriviTesto(wCellaRiferimento, drFinanziamenti.Item("DESCRIZIONE"))
            wStringSql = "SELECT        *" + vbCrLf +
            "FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.ONERI_FINANZIARI" + vbCrLf +
            "                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI" + vbCrLf +
            "                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = " + cIdAzienda.ToString + ") AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " + drFinanziamenti.Item("ID").ToString + ")" + vbCrLf +
            "                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(ONERI_FINANZIARI) FOR DATA IN " + cStringaColonne + ") AS PIVOTTABLE"

            dt.Clear()
            RiempiDataTable(dt, wStringSql)
            wRigaProgressiva = xcl.ConvertToNumber(wColonnaCella)
            wCelleIntervallo = wColonnaCella + wRigaIniziale.ToString + ":" + wColonnaProgressiva + wRigaIniziale.ToString
            xWorkSheet.Clear(xWorkSheet(wCelleIntervallo))


            Dim drDato As DataRow
            Try
                drDato = dt.Rows(0)
                For RigaMesi As Integer = 1 To wMesi
                    'INSERIAMO SOLO LE COLONNE CHE ABBIANO UNA VALIDITA'
                    wCellaRiferimento = xcl.ConvertToLetter(wRigaProgressiva) + wRigaIniziale.ToString
                    ' NULL months stay blank, so a financing with charges only in some months
                    ' fills only those cells.
                    If Not IsDBNull(drDato(cNomiColonne(RigaMesi))) Then xcl.ScriviNumero(wCellaRiferimento, drDato(cNomiColonne(RigaMesi)))
                    wRigaProgressiva += 1
                Next
            Catch ex As Exception

            End Try

            wRigaIniziale += 1 'aumentiamo la riga quando abbiamo processato tutte le colonne dei mesi
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Tax-debt charges, from BCTool row 26, pivoting SAN_INT. The PREVISIONALI_TRIB list has no
    ''' ATTIVO filter, so every tax debt of the company gets a row. SimpleButton27_Click calls this
    ''' after the capital-share writer for row 25.
    ''' </summary>
    Public Sub InserisciDebitiTributariOneriFinanziari()
        Dim wColonnaCella As String
        Dim wCella As String
        Dim wRigaIniziale As Short

        Dim wCellaRiferimento As String = ""
        Dim wColonnaProgressiva As String = ""
        Dim wRigaProgressiva As Short = 0
        Dim wMesi As Short

        Dim wCelleIntervallo As String = ""


        wMesi = 120

        '-------------------------------------------------------------------------------------------------------------
        '-------- leggiamo le informazioni su dove inserire il Preventivo/Budget
        '-------------------------------------------------------------------------------------------------------------
        xcl.VaiAFoglio("BCTool")
        wCella = xcl.LeggiTesto("F26")
        If Len(Trim(wCella)) = 0 Then
            MsgBox("Il foglio per i Debiti Tributari (Sanzioni e Interessi) non è stato trovato", vbCritical, cApplicationName)
            Return
        End If
        wColonnaCella = xcl.LeggiTesto("G26")
        wColonnaProgressiva = xcl.ConvertToLetter(xcl.ConvertToNumber(wColonnaCella) + wMesi - 1)
        wRigaIniziale = xcl.LeggiNumero("H26")
        '----------------------------------------------------------------------------------------------------------
        'TROVIAMO I DATI DEL BUDGET CREANDO LA QUERY E CREANDO IL RECORDSET APPOSITO
        '----------------------------------------------------------------------------------------------------------
        Dim wStringSql As String = ""
        Dim dtDebitiTributari As New DataTable
        Dim drDebitiTributari As DataRow
        Dim dt As New DataTable
        ' Rows come out in DESCRIZIONE order, which decides each debt's sheet row starting at H26.
        RiempiDataTable(dtDebitiTributari, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_TRIB] WHERE ID_AZIENDA=" + cIdAzienda.ToString + " ORDER BY DESCRIZIONE")

        lblInserimento.Text = "Inserimento Previsionali Debiti Tributari - Sanzioni e Interessi"
        pb1.EditValue = 0
        pb1.Properties.Maximum = dtDebitiTributari.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        '----------------------------------------------------------------------
        'SCRIVIAMO SUL FOGLIO
        '----------------------------------------------------------------------
        If xcl.VaiAFoglio(wCella) = False Then
            MsgBox("Il foglio per i Debiti Tributari (Sanzioni e Interessi) non è stato trovato", vbCritical, cApplicationName)
            Return
        End If
        For Each drDebitiTributari In dtDebitiTributari.Rows
            wCellaRiferimento = "A" + wRigaIniziale.ToString
            xcl.ScriviTesto(wCellaRiferimento, drDebitiTributari.Item("DESCRIZIONE"))
            wStringSql = "SELECT        *" + vbCrLf +
            "FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_TRIB_DATI.DATA, dbo.PREVISIONALI_TRIB_DATI.SAN_INT" + vbCrLf +
            "                          FROM            dbo.PREVISIONALI_TRIB_DATI" + vbCrLf +
            "                          WHERE        (dbo.PREVISIONALI_TRIB_DATI.ID_AZIENDA = " + cIdAzienda.ToString + ") AND (dbo.PREVISIONALI_TRIB_DATI.ID_PREVISIONALE_TRIB = " + drDebitiTributari.Item("ID").ToString + ")" + vbCrLf +
            "                          ORDER BY dbo.PREVISIONALI_TRIB_DATI.DATA) AS source_table PIVOT (avg(SAN_INT) FOR DATA IN " + cStringaColonne + ") AS PIVOTTABLE"

            dt.Clear()
            RiempiDataTable(dt, wStringSql)
            wRigaProgressiva = xcl.ConvertToNumber(wColonnaCella)
            wCelleIntervallo = wColonnaCella + wRigaIniziale.ToString + ":" + wColonnaProgressiva + wRigaIniziale.ToString
            xWorkSheet.Clear(xWorkSheet(wCelleIntervallo))


            Dim drDato As DataRow
            Try
                drDato = dt.Rows(0)
                For RigaMesi As Integer = 1 To wMesi
                    'INSERIAMO SOLO LE COLONNE CHE ABBIANO UNA VALIDITA'
                    wCellaRiferimento = xcl.ConvertToLetter(wRigaProgressiva) + wRigaIniziale.ToString
                    ' Example: with slot 3 = 202402, a debt whose SAN_INT for that month averages
                    ' to a number gets it two columns right of the G26 column.
                    If Not IsDBNull(drDato(cNomiColonne(RigaMesi))) Then xcl.ScriviNumero(wCellaRiferimento, drDato(cNomiColonne(RigaMesi)))
                    wRigaProgressiva += 1
                Next
            Catch ex As Exception

            End Try

            wRigaIniziale += 1 'aumentiamo la riga quando abbiamo processato tutte le colonne dei mesi
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Same steps as the other tax writer, from BCTool row 25 and pivoting QUOTA_CAPITALE of
    ''' PREVISIONALI_TRIB_DATI.
    ''' </summary>
    Public Sub InserisciDebitiTributariQuotaCapitale()
        Dim wColonnaCella As String
        Dim wCella As String
        Dim wRigaIniziale As Short

        Dim wCellaRiferimento As String = ""
        Dim wColonnaProgressiva As String = ""
        Dim wRigaProgressiva As Short = 0
        Dim wMesi As Short

        Dim wCelleIntervallo As String = ""


        wMesi = 120

        '-------------------------------------------------------------------------------------------------------------
        '-------- leggiamo le informazioni su dove inserire il Preventivo/Budget
        '-------------------------------------------------------------------------------------------------------------
        xcl.VaiAFoglio("BCTool")
        ' Empty F25 stops the method with a message before anything is read or written.
        wCella = xcl.LeggiTesto("F25")
        If Len(Trim(wCella)) = 0 Then
            MsgBox("Il foglio per i Debiti Tributari (Quota Capitale) non è stato trovato", vbCritical, cApplicationName)
            Return
        End If
        wColonnaCella = xcl.LeggiTesto("G25")
        wColonnaProgressiva = xcl.ConvertToLetter(xcl.ConvertToNumber(wColonnaCella) + wMesi - 1)
        wRigaIniziale = xcl.LeggiNumero("H25")
        '----------------------------------------------------------------------------------------------------------
        'TROVIAMO I DATI DEL BUDGET CREANDO LA QUERY E CREANDO IL RECORDSET APPOSITO
        '----------------------------------------------------------------------------------------------------------
        Dim wStringSql As String = ""
        Dim dtDebitiTributari As New DataTable
        Dim drDebitiTributari As DataRow
        Dim dt As New DataTable
        RiempiDataTable(dtDebitiTributari, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_TRIB] WHERE ID_AZIENDA=" + cIdAzienda.ToString + " ORDER BY DESCRIZIONE")

        lblInserimento.Text = "Inserimento Previsionali Debiti Tributari - Quota Capitale"
        pb1.EditValue = 0
        pb1.Properties.Maximum = dtDebitiTributari.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        '----------------------------------------------------------------------
        'SCRIVIAMO SUL FOGLIO
        '----------------------------------------------------------------------
        If xcl.VaiAFoglio(wCella) = False Then
            MsgBox("Il foglio per i Debiti Tributari (Quota Capitale) non è stato trovato", vbCritical, cApplicationName)
            Return
        End If
        For Each drDebitiTributari In dtDebitiTributari.Rows
            wCellaRiferimento = "A" + wRigaIniziale.ToString
            xcl.ScriviTesto(wCellaRiferimento, drDebitiTributari.Item("DESCRIZIONE"))
            wStringSql = "SELECT        *" + vbCrLf +
            "FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_TRIB_DATI.DATA, dbo.PREVISIONALI_TRIB_DATI.QUOTA_CAPITALE" + vbCrLf +
            "                          FROM            dbo.PREVISIONALI_TRIB_DATI" + vbCrLf +
            "                          WHERE        (dbo.PREVISIONALI_TRIB_DATI.ID_AZIENDA = " + cIdAzienda.ToString + ") AND (dbo.PREVISIONALI_TRIB_DATI.ID_PREVISIONALE_TRIB = " + drDebitiTributari.Item("ID").ToString + ")" + vbCrLf +
            "                          ORDER BY dbo.PREVISIONALI_TRIB_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE) FOR DATA IN " + cStringaColonne + ") AS PIVOTTABLE"

            dt.Clear()
            RiempiDataTable(dt, wStringSql)
            wRigaProgressiva = xcl.ConvertToNumber(wColonnaCella)
            wCelleIntervallo = wColonnaCella + wRigaIniziale.ToString + ":" + wColonnaProgressiva + wRigaIniziale.ToString
            xWorkSheet.Clear(xWorkSheet(wCelleIntervallo))


            Dim drDato As DataRow
            Try
                drDato = dt.Rows(0)
                For RigaMesi As Integer = 1 To wMesi
                    'INSERIAMO SOLO LE COLONNE CHE ABBIANO UNA VALIDITA'
                    wCellaRiferimento = xcl.ConvertToLetter(wRigaProgressiva) + wRigaIniziale.ToString
                    If Not IsDBNull(drDato(cNomiColonne(RigaMesi))) Then xcl.ScriviNumero(wCellaRiferimento, drDato(cNomiColonne(RigaMesi)))
                    wRigaProgressiva += 1
                Next
            Catch ex As Exception

            End Try

            wRigaIniziale += 1 'aumentiamo la riga quando abbiamo processato tutte le colonne dei mesi
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Writes twelve monthly values per budget row, ordered by account ORDINE, at the place given
    ''' by BCTool row 19. The SELECT lists the M columns out of order; this has no effect because
    ''' ScriviSuFoglioMulticolonna reads them by name.
    ''' </summary>
    Public Sub InserisciBudget(vIdBudget As Long, vTitolo As String)
        Dim wStr As String = "SELECT        TOP (100) PERCENT dbo.BUDGET_RIGHE.ID, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.TIPO, dbo.BPE_CAT.CATEGORIA, dbo.BUDGET_RIGHE.ID_BPE_PC, dbo.BUDGET_RIGHE.ID_BUDGET, " + vbCrLf +
"                         dbo.BUDGET_RIGHE.M01, dbo.BUDGET_RIGHE.M02, dbo.BUDGET_RIGHE.M04, dbo.BUDGET_RIGHE.M03, dbo.BUDGET_RIGHE.M05, dbo.BUDGET_RIGHE.M06, dbo.BUDGET_RIGHE.M08, dbo.BUDGET_RIGHE.M07, " + vbCrLf +
"                         dbo.BUDGET_RIGHE.M10, dbo.BUDGET_RIGHE.M12, dbo.BUDGET_RIGHE.M11, dbo.BUDGET_RIGHE.M09, dbo.BUDGET_RIGHE.IMPORTO " + vbCrLf +
"FROM            dbo.BPE_CAT RIGHT OUTER JOIN" + vbCrLf +
"                         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" + vbCrLf +
"                         dbo.BUDGET_RIGHE ON dbo.BPE_PC.ID = dbo.BUDGET_RIGHE.ID_BPE_PC" + vbCrLf +
"WHERE        (dbo.BUDGET_RIGHE.ID_BUDGET = " + vIdBudget.ToString + ")" + vbCrLf +
"ORDER BY dbo.BPE_PC.ORDINE"

        Dim wColonnaCella As String
        Dim wCella As String
        Dim wRiga As Short

        xcl.VaiAFoglio("BCTool")
        wCella = xcl.LeggiTesto("F19")
        wColonnaCella = xcl.LeggiTesto("G19")
        wRiga = xcl.LeggiNumero("H19")

        ' With 12 columns, M01 lands in the G19 column and M12 eleven columns to its right. Each
        ' budget row moves down one sheet row.
        ScriviSuFoglioMulticolonna(wStr, wCella, wColonnaCella, wRiga, vTitolo, 12)

    End Sub


    ''' <summary>
    ''' Writes the export's income-statement accounts (BPE_PC.CE = 1), then its balance-sheet
    ''' accounts (SP = 1), each as one column of values in ORDINE order. vRiga selects the BCTool
    ''' row for the CE block, and vRiga + 5 the row for the SP block: 9 gives rows 9 and 14, 10
    ''' gives rows 10 and 15.
    ''' </summary>
    Public Sub InserisciBilancioN(vIdEsportazione As Long, vRiga As Short, vTitolo As String, Optional ByVal vSenzaRettifiche As Boolean = False)
        Dim wStr As String = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" + vbCrLf +
"FROM  dbo.BPE_CAT RIGHT OUTER JOIN" + vbCrLf +
"         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" + vbCrLf +
"         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"

        ' The RIGHT OUTER JOINs keep every export row, but the filter on BPE_PC.CE drops rows with
        ' no matching account, because a NULL CE fails the test.
        wStr += " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " + vIdEsportazione.ToString + ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"


        Dim wColonnaCella As String
        Dim wCella As String
        Dim wRiga As Short

        xcl.VaiAFoglio("BCTool")
        wCella = xcl.LeggiTesto("F" + vRiga.ToString)
        wColonnaCella = xcl.LeggiTesto("G" + vRiga.ToString)
        wRiga = xcl.LeggiNumero("H" + vRiga.ToString)


        ' The Optional default here (False) differs from ScriviSuFoglio's default (True). On this
        ' path the value is passed on explicitly, so ScriviSuFoglio's default does not apply.
        ScriviSuFoglio(wStr, wCella, wColonnaCella, wRiga, vTitolo + " CE", vSenzaRettifiche)


        wStr = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" + vbCrLf +
"FROM  dbo.BPE_CAT RIGHT OUTER JOIN" + vbCrLf +
"         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" + vbCrLf +
"         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"

        wStr += " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " + vIdEsportazione.ToString + ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"

        xcl.VaiAFoglio("BCTool")
        ' vRiga is passed ByVal, so adding 5 leaves the caller's 9 or 10 unchanged.
        vRiga += 5
        wCella = xcl.LeggiTesto("F" + vRiga.ToString)
        wColonnaCella = xcl.LeggiTesto("G" + vRiga.ToString)
        wRiga = xcl.LeggiNumero("H" + vRiga.ToString)

        ScriviSuFoglio(wStr, wCella, wColonnaCella, wRiga, vTitolo + " SP", vSenzaRettifiche)

    End Sub

    ''' <summary>
    ''' Same two blocks as InserisciBilancioN, but for cIdUltimoCESP and using fixed BCTool rows 4
    ''' (CE) and 5 (SP) instead of a +5 offset.
    ''' </summary>
    Public Sub InserisciUltimoCESP(Optional ByVal vSenzaRettifiche As Boolean = False)
        Dim wStr As String = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" + vbCrLf +
"FROM  dbo.BPE_CAT RIGHT OUTER JOIN" + vbCrLf +
"         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" + vbCrLf +
"         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"

        wStr += " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " + cIdUltimoCESP.ToString + ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"


        Dim wColonnaCella As String
        Dim wCella As String
        Dim wRiga As Short

        xcl.VaiAFoglio("BCTool")
        ' Row 4 is also the row ControllaFile checks in column A to enable chkUltimoCESP.
        wCella = xcl.LeggiTesto("F4")
        wColonnaCella = xcl.LeggiTesto("G4")
        wRiga = xcl.LeggiNumero("H4")


        ScriviSuFoglio(wStr, wCella, wColonnaCella, wRiga, "Ultimo CE", vSenzaRettifiche)


        wStr = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" + vbCrLf +
"FROM  dbo.BPE_CAT RIGHT OUTER JOIN" + vbCrLf +
"         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" + vbCrLf +
"         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"

        wStr += " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " + cIdUltimoCESP.ToString + ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"

        xcl.VaiAFoglio("BCTool")
        wCella = xcl.LeggiTesto("F5")
        wColonnaCella = xcl.LeggiTesto("G5")
        wRiga = xcl.LeggiNumero("H5")

        ScriviSuFoglio(wStr, wCella, wColonnaCella, wRiga, "Ultimo SP", vSenzaRettifiche)

    End Sub

    ''' <summary>
    ''' Writes one number per query row down a single column, starting at vRiga. Rows map to cells
    ''' purely by position, so the query's ORDER BY decides which account lands on which row. The
    ''' progress bar is reset before the sheet is selected. If the sheet cannot be selected, the
    ''' method returns without writing and without a message.
    ''' </summary>
    Public Sub ScriviSuFoglio(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, Optional ByVal vSenzaRettifiche As Boolean = True)
        Dim dt As New DataTable
        Dim dr As DataRow

        RiempiDataTable(dt, vSql)

        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = dt.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If xcl.VaiAFoglio(vNomeFoglio) = False Then Return
        Dim wRiga As Short = vRiga
        Dim wCella As String = ""
        For Each dr In dt.Rows
            wCella = vColonna + wRiga.ToString
            ' vSenzaRettifiche True writes VALORE; False writes IMPORTO. Example: an account with
            ' VALORE 100 and IMPORTO 120 gets 120 when the flag is False.
            If Not vSenzaRettifiche Then xcl.ScriviNumero(wCella, dr.Item("IMPORTO")) Else xcl.ScriviNumero(wCella, dr.Item("VALORE"))
            wRiga += 1
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' For each query row, writes vColonne values from fields M01, M02 and so on into consecutive
    ''' columns starting at vColonna, then moves down one row.
    ''' </summary>
    Public Sub ScriviSuFoglioMulticolonna(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, vColonne As Short)
        Dim dt As New DataTable
        Dim dr As DataRow

        RiempiDataTable(dt, vSql)

        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = dt.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If xcl.VaiAFoglio(vNomeFoglio) = False Then Return
        Dim wRiga As Short = vRiga
        Dim wCella As String = ""
        Dim wColonnaProgressiva As Integer = 0
        Dim wCampo As String

        For Each dr In dt.Rows
            For y As Integer = 1 To vColonne
                ' Format(y, "00") gives M01 to M09, then M10 to M12, matching the field names the
                ' budget query returns.
                wCampo = "M" + Format(y, "00")
                ' Example: a start column numbered 4 with y = 3 reads M03 into column 6.
                wColonnaProgressiva = xcl.ConvertToNumber(vColonna) + y - 1
                wCella = xcl.ConvertToLetter(wColonnaProgressiva) + wRiga.ToString
                xcl.ScriviNumero(wCella, dr.Item(wCampo))
            Next
            wRiga += 1
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub

    Private Sub ButtonEdit6_EditValueChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Any change to the year, whether typed or set by SelezionaUltimo, calls AggiornaLabelAnni.
    ''' </summary>
    Private Sub intAnno_EditValueChanged(sender As Object, e As EventArgs) Handles intAnno.EditValueChanged
        Call AggiornaLabelAnni()
    End Sub

    Public Sub AggiornaLabelAnni()

    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub
End Class
