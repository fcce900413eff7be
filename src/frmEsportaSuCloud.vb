' Copies an XML backup with the .bpc extension into the database. Each row of up to nine tables is
' loaded into a per-table class and handed to Inserisci(0), with the IDCODE typed on the form. The
' returned ID and the ID in the file are appended as a pair to a form-level map. After all
' inserts, SQL UPDATEs sent through EseguiSql swap old reference values for the new IDs, touching
' only rows whose ID exceeds a ticket value taken before the first insert. On any exception,
' EliminaInseriti hands every recorded new ID to EliminaRecord. The file button sets
' cNomeCompleto; the Importa button validates the input, clears the maps and runs
' EsportaDatiNuovo.
Imports System.IO

Public Class frmEsportaSuCloud

    ''' <summary>
    ''' Full path picked in the file dialog. It stays empty until a file is chosen, and the Importa
    ''' handler refuses to start while it is blank after Trim. ReadXml opens this path as given.
    ''' </summary>
    Dim cNomeCompleto As String = ""
    ''' <summary>
    ''' Each map holds (new ID, old ID) pairs. Column 1 is the ID returned by Inserisci and column 2
    ''' is the ID from the backup file. Slots start at 1, and row 0 and column 0 are never written.
    ''' The counters are reset before each run started from the Importa button.
    ''' </summary>
    Dim aTemplate(100000, 2) As Long
    ''' <summary>
    ''' Each counter is both the number of pairs stored and the index of the last slot written. The
    ''' remapping and deletion loops run from 1 to it, so at 0 they do nothing.
    ''' </summary>
    Dim aCntTemplate As Integer = 0

    Dim aTemplateRighe(100000, 2) As Long
    Dim aCntTemplateRighe As Integer = 0

    Dim aImportazioni(100000, 2) As Long
    Dim aCntImportazioni As Integer = 0

    Dim aImportazioniRighe(100000, 2) As Long
    Dim aCntImportazioniRighe As Integer = 0

    Dim aElaborazioni(100000, 2) As Long
    Dim aCntElaborazioni As Integer = 0

    ''' <summary>
    ''' This map is sized for 100000 pairs, like the others.
    ''' </summary>
    Dim aElaborazioniRighe(100000, 2) As Long
    Dim aCntElaborazioniRighe As Integer = 0

    Dim aBudget(100000, 2) As Long
    Dim aCntBudget As Integer = 0

    Dim aBudgetRighe(100000, 2) As Long
    Dim aCntBudgetRighe As Integer = 0

    Dim aAziende(100000, 2) As Long
    Dim aCntAziende As Integer = 0

    ''' <summary>
    ''' Nothing happens when the text changes. cNomeCompleto is set only by the button click below,
    ''' so typing in the box does not change the file that is read.
    ''' </summary>
    Private Sub btnFile_EditValueChanged(sender As Object, e As EventArgs) Handles btnFile.EditValueChanged

    End Sub


    ''' <summary>
    ''' Opens the file dialog limited to *.bpc files. It then keeps the full path for the import and
    ''' shows only the file name in the box.
    ''' </summary>
    Private Sub btnFile_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnFile.ButtonClick
        Dim desktopPath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

        OpenFileDialog1.Filter = "Archivio BP Tool|*.bpc"
        OpenFileDialog1.Title = "File di backup da esportare"

        ' On Cancel, neither cNomeCompleto nor the box text changes, so an earlier choice stays in
        ' effect.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            cNomeCompleto = OpenFileDialog1.FileName
            ' Path.GetFileName drops the folder, so D:\backup\archivio.bpc is shown as
            ' archivio.bpc while the full path is kept in cNomeCompleto.
            btnFile.Text = Path.GetFileName(OpenFileDialog1.FileName)
        End If
    End Sub


    ''' <summary>
    ''' Runs in three phases. First it inserts AZIENDE, TEMPLATE and TEMPLATE_RIGHE, which must be
    ''' present. Then it inserts the six optional tables, each only if the file has it. Finally it
    ''' remaps references between the inserted rows. Each insert records its ID pair before the next
    ''' row starts, so a failure leaves the maps holding the rows whose Inserisci returned. The
    ''' caller must clear the maps first, as the Importa handler does; otherwise earlier pairs are
    ''' remapped and rolled back too.
    ''' </summary>
    Sub EsportaDatiNuovo()
        Dim ds As New DataSet()

        ' The Try also covers ReadXml, so a missing or malformed file ends in the same error box.
        ' Because the maps were just cleared, EliminaInseriti then has nothing to pass on.
        Try

            ' Carica il DataSet dal file XML
            ds.ReadXml(cNomeCompleto)

            Dim dtAziende As New DataTable
            Dim dr As DataRow
            ' One object per table is reused for all its rows. Each loop assigns the same set of
            ' properties on every pass, so the previous row's values are overwritten before the
            ' next Inserisci.
            Dim aziende As New clsAZIENDE

            Dim dtBudget As New DataTable
            Dim drBudget As DataRow
            Dim budget As New clsBUDGET


            Dim dtBudgetRighe As New DataTable
            Dim drBudgetRighe As DataRow
            Dim budgetRighe As New clsBUDGET_RIGHE


            Dim dtTemplate As New DataTable
            Dim template As New clsTEMPLATE

            Dim dtTemplateRighe As New DataTable
            Dim templateRighe As New clsTEMPLATE_RIGHE


            Dim dtImportazioni As New DataTable
            Dim drImportazioni As DataRow
            Dim importazioni As New clsIMPORTAZIONI

            Dim dtImportazioniRighe As New DataTable
            Dim drImportazioniRighe As DataRow
            Dim importazioniRighe As New clsIMPORTAZIONI_RIGHE

            Dim dtElaborazioni As New DataTable
            Dim drElaborazioni As DataRow
            Dim elaborazioni As New clsELABORAZIONI

            Dim dtElaborazioniRighe As New DataTable
            Dim drElaborazioniRighe As DataRow
            Dim elaborazioniRighe As New clsELABORAZIONI_RIGHE

            Dim nIDNEW As Long
            ' Taken once, before any row is inserted. Every UPDATE below adds "ID>" and this
            ' value, so only rows with a higher ID change. Example: with a ticket of 5000, an
            ' existing row with ID 4200 and ID_AZIENDA 7 is left alone. A row with ID 5003 and
            ' ID_AZIENDA 7 is rewritten.
            Dim nticket As Long = xSys.GetNextTicket(0)

            ' Ottiene la tabella "AZIENDE"
            dtAziende = ds.Tables("AZIENDE")

            ' Reset to 0 so a second run through the same form instance starts the bar from empty.
            pbAziende.EditValue = 0
            pbAziende.Properties.Maximum = dtAziende.Rows.Count
            pbAziende.Properties.Minimum = 0
            pbAziende.Properties.Step = 1
            pbAziende.Properties.PercentView = True

            For Each dr In dtAziende.Rows

                aziende.AZIENDA = dr.Item("AZIENDA")
                aziende.CARTELLA_PREDEFINITA = dr.Item("CARTELLA_PREDEFINITA")
                ' IDCODE comes from the text box, not the file, so every row of this run gets the
                ' same code. It is the untrimmed text, while the Importa handler checks the length
                ' after Trim.
                aziende.IDCODE = txtIDCODE.Text
                ' Still the template's ID from the file. The template remap below replaces it with
                ' the ID that template received.
                aziende.ID_TEMPLATE = dr.Item("ID_TEMPLATE")
                ' Every company inserted by this method gets ID_BPE_VER 1, whatever the file
                ' holds.
                aziende.ID_BPE_VER = 1

                nIDNEW = aziende.Inserisci(0)
                ' Column lookup by name falls back to a case-insensitive match, so "id" finds a
                ' column named ID. The company remap reads this pair to rewrite ID_AZIENDA in
                ' BUDGET, IMPORTAZIONI and TEMPLATE.
                InserisciAzienda(nIDNEW, dr.Item("id"))

                ' Maximum equals the row count and Step is 1, so the bar reaches 100% after the
                ' last row. An empty table leaves Maximum at 0. DoEvents repaints between rows,
                ' and it also processes clicks, so the close button stays live during the run.
                pbAziende.PerformStep()
                Application.DoEvents()

            Next


            ' Ottiene la tabella "TEMPLATE"
            dtTemplate = ds.Tables("TEMPLATE")

            pbTemplate.EditValue = 0
            pbTemplate.Properties.Maximum = dtTemplate.Rows.Count
            pbTemplate.Properties.Minimum = 0
            pbTemplate.Properties.Step = 1
            pbTemplate.Properties.PercentView = True

            For Each dr In dtTemplate.Rows

                template.AC = dr.Item("AC")
                template.AZIENDALE = dr.Item("AZIENDALE")
                template.DESCRIZIONE = dr.Item("DESCRIZIONE")
                template.GENERALE = dr.Item("GENERALE")
                template.IDCODE = txtIDCODE.Text
                ' Old company ID from the file, replaced later through the company pairs.
                template.ID_AZIENDA = dr.Item("ID_AZIENDA")

                nIDNEW = template.Inserisci(0)
                ' These pairs drive the rewrite of ID_TEMPLATE in TEMPLATE_RIGHE, AZIENDE and
                ' IMPORTAZIONI.
                InserisciTemplate(nIDNEW, dr.Item("ID"))

                pbTemplate.PerformStep()
                Application.DoEvents()
            Next

            ' Ottiene la tabella "TEMPLATE_RIGHE"
            dtTemplateRighe = ds.Tables("TEMPLATE_RIGHE")

            pbTemplateRighe.EditValue = 0
            pbTemplateRighe.Properties.Maximum = dtTemplateRighe.Rows.Count
            pbTemplateRighe.Properties.Minimum = 0
            pbTemplateRighe.Properties.Step = 1
            pbTemplateRighe.Properties.PercentView = True

            For Each dr In dtTemplateRighe.Rows

                templateRighe.CONTO = dr.Item("CONTO")
                templateRighe.DESCRIZIONE = dr.Item("DESCRIZIONE")
                templateRighe.ID_PC_BPEXCEL = dr.Item("ID_PC_BPEXCEL")
                ' Old template ID. The template remap changes it once all tables are in.
                templateRighe.ID_TEMPLATE = dr.Item("ID_TEMPLATE")
                templateRighe.INVERTI_SEGNO = dr.Item("INVERTI_SEGNO")
                templateRighe.NOTE = dr.Item("NOTE")

                ' Nothing in the remapping refers to a template row's own ID, only to its
                ' ID_TEMPLATE; the pair is kept so a failed run can remove the row.
                nIDNEW = templateRighe.Inserisci(0)
                InserisciTemplateRighe(nIDNEW, dr.Item("ID"))
                pbTemplateRighe.PerformStep()
                Application.DoEvents()

            Next

            ' Ottiene la tabella "BUDGET"
            If ds.Tables.Contains("BUDGET") Then

                dtBudget = ds.Tables("BUDGET")

                pbBudget.EditValue = 0
                pbBudget.Properties.Maximum = dtBudget.Rows.Count
                pbBudget.Properties.Minimum = 0
                pbBudget.Properties.Step = 1
                pbBudget.Properties.PercentView = True

                For Each drBudget In dtBudget.Rows

                    budget.ANNO = drBudget.Item("ANNO")
                    budget.FLG01 = drBudget.Item("FLG01")
                    budget.FLG02 = drBudget.Item("FLG02")
                    budget.ID01 = drBudget.Item("ID01")
                    budget.ID02 = drBudget.Item("ID02")
                    budget.IDCODE = txtIDCODE.Text
                    ' Old company ID, rewritten by the company remap.
                    budget.ID_AZIENDA = drBudget.Item("ID_AZIENDA")

                    nIDNEW = budget.Inserisci(0)
                    ' These pairs rewrite BUDGET_RIGHE.ID_BUDGET and nothing else.
                    InserisciBudget(nIDNEW, drBudget.Item("ID"))

                    pbBudget.PerformStep()
                    Application.DoEvents()

                Next

            End If

            ' Ottiene la tabella "BUDGET_RIGHE"
            If ds.Tables.Contains("BUDGET_RIGHE") Then

                dtBudgetRighe = ds.Tables("BUDGET_RIGHE")

                pbBudgetRighe.EditValue = 0
                pbBudgetRighe.Properties.Maximum = dtBudgetRighe.Rows.Count
                pbBudgetRighe.Properties.Minimum = 0
                pbBudgetRighe.Properties.Step = 1
                pbBudgetRighe.Properties.PercentView = True

                For Each drBudgetRighe In dtBudgetRighe.Rows

                    budgetRighe.FL01 = drBudgetRighe.Item("FL01")
                    budgetRighe.FL02 = drBudgetRighe.Item("FL02")
                    budgetRighe.ID01 = drBudgetRighe.Item("ID01")
                    budgetRighe.ID02 = drBudgetRighe.Item("ID02")
                    budgetRighe.ID_BPE_PC = drBudgetRighe.Item("ID_BPE_PC")
                    ' Old budget ID from the file. The budget remap replaces it.
                    budgetRighe.ID_BUDGET = drBudgetRighe.Item("ID_BUDGET")
                    ' IMPORTO and each monthly value have the decimal point turned into a comma
                    ' before assignment. For example, "1500.75" becomes "1500,75".
                    budgetRighe.IMPORTO = Replace(drBudgetRighe.Item("IMPORTO"), ".", ",")
                    budgetRighe.M01 = Replace(drBudgetRighe.Item("M01"), ".", ",")
                    budgetRighe.M02 = Replace(drBudgetRighe.Item("M02"), ".", ",")
                    budgetRighe.M03 = Replace(drBudgetRighe.Item("M03"), ".", ",")
                    budgetRighe.M04 = Replace(drBudgetRighe.Item("M04"), ".", ",")
                    budgetRighe.M05 = Replace(drBudgetRighe.Item("M05"), ".", ",")
                    budgetRighe.M06 = Replace(drBudgetRighe.Item("M06"), ".", ",")
                    budgetRighe.M07 = Replace(drBudgetRighe.Item("M07"), ".", ",")
                    budgetRighe.M08 = Replace(drBudgetRighe.Item("M08"), ".", ",")
                    budgetRighe.M09 = Replace(drBudgetRighe.Item("M09"), ".", ",")
                    budgetRighe.M10 = Replace(drBudgetRighe.Item("M10"), ".", ",")
                    budgetRighe.M11 = Replace(drBudgetRighe.Item("M11"), ".", ",")
                    budgetRighe.M12 = Replace(drBudgetRighe.Item("M12"), ".", ",")

                    nIDNEW = budgetRighe.Inserisci(0)
                    ' No UPDATE reads the budget row pairs. They serve only the rollback in
                    ' EliminaInseriti.
                    InserisciBudgetRighe(nIDNEW, drBudgetRighe.Item("ID"))

                    pbBudgetRighe.PerformStep()
                    Application.DoEvents()

                Next

            End If

            ' Ottiene la tabella "IMPORTAZIONI"
            If ds.Tables.Contains("IMPORTAZIONI") Then

                dtImportazioni = ds.Tables("IMPORTAZIONI")

                pbImportazioni.EditValue = 0
                pbImportazioni.Properties.Maximum = dtImportazioni.Rows.Count
                pbImportazioni.Properties.Minimum = 0
                pbImportazioni.Properties.Step = 1
                pbImportazioni.Properties.PercentView = True

                For Each drImportazioni In dtImportazioni.Rows

                    importazioni.CE = drImportazioni.Item("CE")
                    importazioni.CE_ELABORABILE = drImportazioni.Item("CE_ELABORABILE")
                    importazioni.CE_ELABORATO = drImportazioni.Item("CE_ELABORATO")
                    importazioni.DATA = drImportazioni.Item("DATA")
                    importazioni.DESCRIZIONE = drImportazioni.Item("DESCRIZIONE")
                    importazioni.IDCODE = txtIDCODE.Text
                    ' Both ID_AZIENDA and ID_TEMPLATE keep their file values until the company and
                    ' template remaps run.
                    importazioni.ID_AZIENDA = drImportazioni.Item("ID_AZIENDA")
                    importazioni.ID_TEMPLATE = drImportazioni.Item("ID_TEMPLATE")
                    importazioni.SP = drImportazioni.Item("SP")
                    importazioni.SP_ELABORABILE = drImportazioni.Item("SP_ELABORABILE")
                    importazioni.SP_ELABORATO = drImportazioni.Item("SP_ELABORATO")
                    importazioni.SP_QUADRATO = drImportazioni.Item("SP_QUADRATO")

                    nIDNEW = importazioni.Inserisci(0)
                    ' These pairs are used three ways later: to rewrite
                    ' IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE, to rewrite
                    ' ELABORAZIONI_RIGHE.ID_ELABORAZIONE, and to renumber a matching ELABORAZIONI
                    ' row.
                    InserisciImportazioni(nIDNEW, drImportazioni.Item("ID"))

                    pbImportazioni.PerformStep()
                    Application.DoEvents()
                Next

            End If

            ' Ottiene la tabella "IMPORTAZIONI_RIGHE"
            If ds.Tables.Contains("IMPORTAZIONI_RIGHE") Then

                dtImportazioniRighe = ds.Tables("IMPORTAZIONI_RIGHE")

                pbImportazioniRighe.EditValue = 0
                pbImportazioniRighe.Properties.Maximum = dtImportazioniRighe.Rows.Count
                pbImportazioniRighe.Properties.Minimum = 0
                pbImportazioniRighe.Properties.Step = 1
                pbImportazioniRighe.Properties.PercentView = True

                For Each drImportazioniRighe In dtImportazioniRighe.Rows

                    ' Only DARE, AVERE, IMPORTO and VALORE get the point-to-comma rewrite.
                    ' ABBINATO, CE, CONTO, SP and DESCRIZIONE pass through unchanged.
                    importazioniRighe.ABBINATO = drImportazioniRighe.Item("ABBINATO")
                    importazioniRighe.AVERE = Replace(drImportazioniRighe.Item("AVERE"), ".", ",")
                    importazioniRighe.CE = drImportazioniRighe.Item("CE")
                    importazioniRighe.CONTO = drImportazioniRighe.Item("CONTO")
                    importazioniRighe.DARE = Replace(drImportazioniRighe.Item("DARE"), ".", ",")
                    importazioniRighe.DESCRIZIONE = drImportazioniRighe.Item("DESCRIZIONE")
                    importazioniRighe.ID_BPE_PC = drImportazioniRighe.Item("ID_BPE_PC")
                    ' Old importazione ID from the file.
                    importazioniRighe.ID_IMPORTAZIONE = drImportazioniRighe.Item("ID_IMPORTAZIONE")
                    importazioniRighe.IMPORTO = Replace(drImportazioniRighe.Item("IMPORTO"), ".", ",")
                    importazioniRighe.SP = drImportazioniRighe.Item("SP")
                    importazioniRighe.VALORE = Replace(drImportazioniRighe.Item("VALORE"), ".", ",")

                    ' Only their ID_IMPORTAZIONE is rewritten later; the pair is kept so a failed
                    ' run can remove the row.
                    nIDNEW = importazioniRighe.Inserisci(0)
                    InserisciImportazioniRighe(nIDNEW, drImportazioniRighe.Item("ID"))

                    pbImportazioniRighe.PerformStep()
                    Application.DoEvents()

                Next

            End If

            ' Ottiene la tabella "ELABORAZIONI"
            If ds.Tables.Contains("ELABORAZIONI") Then

                dtElaborazioni = ds.Tables("ELABORAZIONI")

                pbElaborazioni.EditValue = 0
                pbElaborazioni.Properties.Maximum = dtElaborazioni.Rows.Count
                pbElaborazioni.Properties.Minimum = 0
                pbElaborazioni.Properties.Step = 1
                pbElaborazioni.Properties.PercentView = True

                For Each drElaborazioni In dtElaborazioni.Rows

                    ' Processing rows carry no company or template reference here, so none of the
                    ' company or template UPDATEs touch ELABORAZIONI.
                    elaborazioni.CE = drElaborazioni.Item("CE")
                    elaborazioni.DATA = drElaborazioni.Item("DATA")
                    elaborazioni.DESCRIZIONE = drElaborazioni.Item("DESCRIZIONE")
                    elaborazioni.IDCODE = txtIDCODE.Text
                    elaborazioni.SP = drElaborazioni.Item("SP")

                    nIDNEW = elaborazioni.Inserisci(0)
                    ' The old ID recorded here is compared with old importazioni IDs in the remap.
                    ' The new ID is the row that remap looks for when it renumbers.
                    InserisciElaborazioni(nIDNEW, drElaborazioni.Item("ID"))

                    pbElaborazioni.PerformStep()
                    Application.DoEvents()

                Next

            End If

            ' Ottiene la tabella "ELABORAZIONI_RIGHE"
            If ds.Tables.Contains("ELABORAZIONI_RIGHE") Then

                dtElaborazioniRighe = ds.Tables("ELABORAZIONI_RIGHE")

                PbElaborazioniRighe.EditValue = 0
                PbElaborazioniRighe.Properties.Maximum = dtElaborazioniRighe.Rows.Count
                PbElaborazioniRighe.Properties.Minimum = 0
                PbElaborazioniRighe.Properties.Step = 1
                PbElaborazioniRighe.Properties.PercentView = True

                For Each drElaborazioniRighe In dtElaborazioniRighe.Rows

                    elaborazioniRighe.AVERE = Replace(drElaborazioniRighe.Item("AVERE"), ".", ",")
                    elaborazioniRighe.DARE = Replace(drElaborazioniRighe.Item("DARE"), ".", ",")
                    elaborazioniRighe.ID_BPE_PC = drElaborazioniRighe.Item("ID_BPE_PC")
                    ' Holds an old ID. The remap rewrites it through the importazioni pairs,
                    ' matching it against old IMPORTAZIONI IDs rather than against the
                    ' elaborazioni pairs.
                    elaborazioniRighe.ID_ELABORAZIONE = drElaborazioniRighe.Item("ID_ELABORAZIONE")
                    elaborazioniRighe.IMPORTO = Replace(drElaborazioniRighe.Item("IMPORTO"), ".", ",")
                    elaborazioniRighe.VALORE = Replace(drElaborazioniRighe.Item("VALORE"), ".", ",")

                    nIDNEW = elaborazioniRighe.Inserisci(0)
                    ' The processing-row pairs are read only by the rollback.
                    InserisciElaborazioniRighe(nIDNEW, drElaborazioniRighe.Item("ID"))

                    PbElaborazioniRighe.PerformStep()
                    Application.DoEvents()

                Next

            End If

            ' The remapping runs only after all tables are inserted, because a row can point at a
            ' record inserted later. For example, AZIENDE.ID_TEMPLATE refers to TEMPLATE, which is
            ' loaded afterwards. Every row is first inserted with its old reference values, and
            ' each UPDATE swaps old for new. New IDs are first written negated, so a row already
            ' rewritten cannot match a later pair, and the sign is restored afterwards. Example:
            ' company pair new 1052, old 7 gives "UPDATE BUDGET SET ID_AZIENDA=-1052 WHERE
            ' ID_AZIENDA=7 AND ID>" followed by the ticket.
            For k As Integer = 1 To aCntAziende
                ' Example of the clash the negation avoids: take pairs (new 7, old 3) then (new
                ' 12, old 7). A row rewritten by the first pair holds -7, so the second pair's
                ' WHERE ID_AZIENDA=7 no longer finds it.
                Dim cQuery As String = "UPDATE BUDGET SET ID_AZIENDA=-" & aAziende(k, 1) & " WHERE ID_AZIENDA=" & aAziende(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
                cQuery = "UPDATE IMPORTAZIONI SET ID_AZIENDA=-" & aAziende(k, 1) & " WHERE ID_AZIENDA=" & aAziende(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
                cQuery = "UPDATE TEMPLATE SET ID_AZIENDA=-" & aAziende(k, 1) & " WHERE ID_AZIENDA=" & aAziende(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
            Next
            ' Flips every negated value back once all pairs are applied; for example, -1052
            ' becomes 1052. A value that no pair matched was never negated, so it stays as the
            ' file had it.
            EseguiSql("UPDATE BUDGET SET ID_AZIENDA=-ID_AZIENDA WHERE ID_AZIENDA<0 AND ID>" & nticket.ToString)
            EseguiSql("UPDATE IMPORTAZIONI SET ID_AZIENDA=-ID_AZIENDA WHERE ID_AZIENDA<0 AND ID>" & nticket.ToString)
            EseguiSql("UPDATE TEMPLATE SET ID_AZIENDA=-ID_AZIENDA WHERE ID_AZIENDA<0 AND ID>" & nticket.ToString)

            ' Same negate-then-restore pattern for ID_BUDGET. Budget pairs touch only
            ' BUDGET_RIGHE.
            For k As Integer = 1 To aCntBudget
                Dim cQuery As String = "UPDATE BUDGET_RIGHE SET ID_BUDGET=-" & aBudget(k, 1) & " WHERE ID_BUDGET=" & aBudget(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
            Next
            EseguiSql("UPDATE BUDGET_RIGHE SET ID_BUDGET=-ID_BUDGET WHERE ID_BUDGET<0 AND ID>" & nticket.ToString)

            ' For each importazione pair, the inner loop finds the first elaborazione whose old ID
            ' equals the importazione's old ID and sets that row's ID to the importazione's new
            ' ID. Example: importazione (new 880, old 15) and elaborazione (new 902, old 15) give
            ' UPDATE ELABORAZIONI SET ID=880 WHERE ID=902. Its rows get ID_ELABORAZIONE -880,
            ' later 880. The ID change is written directly, not negated, and the elaborazioni map
            ' still records 902.
            For k As Integer = 1 To aCntImportazioni
                Dim cQuery As String = "UPDATE IMPORTAZIONI_RIGHE SET ID_IMPORTAZIONE=-" & aImportazioni(k, 1) & " WHERE ID_IMPORTAZIONE=" & aImportazioni(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
                cQuery = "UPDATE ELABORAZIONI_RIGHE SET ID_ELABORAZIONE=-" & aImportazioni(k, 1) & " WHERE ID_ELABORAZIONE=" & aImportazioni(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
                ' A linear scan over all elaborazioni pairs for every importazione pair. With 500
                ' of each, that is up to 250000 comparisons, while each scan issues at most one
                ' UPDATE.
                For i As Integer = 1 To aCntElaborazioni
                    If aElaborazioni(i, 2) = aImportazioni(k, 2) Then
                        cQuery = "UPDATE ELABORAZIONI SET ID=" & aImportazioni(k, 1) & " WHERE ID=" & aElaborazioni(i, 1) & " AND ID>" & nticket.ToString
                        EseguiSql(cQuery)
                        ' Exit For stops at the first match, so at most one elaborazione is
                        ' renumbered per importazione.
                        Exit For
                    End If
                Next

            Next
            ' Both columns are restored only after every importazioni pair has run, so no negated
            ' value is restored while a later pair could still match it.
            EseguiSql("UPDATE IMPORTAZIONI_RIGHE SET ID_IMPORTAZIONE=-ID_IMPORTAZIONE WHERE ID_IMPORTAZIONE<0 AND ID>" & nticket.ToString)
            EseguiSql("UPDATE ELABORAZIONI_RIGHE SET ID_ELABORAZIONE=-ID_ELABORAZIONE WHERE ID_ELABORAZIONE<0 AND ID>" & nticket.ToString)

            ' The four remap blocks write different columns, and none filters on a column another
            ' block writes, so their order among themselves does not change the result. All of
            ' them must follow the last insert.
            For k As Integer = 1 To aCntTemplate
                Dim cQuery As String = "UPDATE TEMPLATE_RIGHE SET ID_TEMPLATE=-" & aTemplate(k, 1) & " WHERE ID_TEMPLATE=" & aTemplate(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
                ' The ID>ticket filter on AZIENDE limits this to companies inserted in this run.
                cQuery = "UPDATE AZIENDE SET ID_TEMPLATE=-" & aTemplate(k, 1) & " WHERE ID_TEMPLATE=" & aTemplate(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
                cQuery = "UPDATE IMPORTAZIONI SET ID_TEMPLATE=-" & aTemplate(k, 1) & " WHERE ID_TEMPLATE=" & aTemplate(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
            Next
            ' Restores the sign on all three template reference columns. It must come after the
            ' loop, since a flip inside it would let later pairs match restored values.
            EseguiSql("UPDATE TEMPLATE_RIGHE SET ID_TEMPLATE=-ID_TEMPLATE WHERE ID_TEMPLATE<0 AND ID>" & nticket.ToString)
            EseguiSql("UPDATE AZIENDE SET ID_TEMPLATE=-ID_TEMPLATE WHERE ID_TEMPLATE<0 AND ID>" & nticket.ToString)
            EseguiSql("UPDATE IMPORTAZIONI SET ID_TEMPLATE=-ID_TEMPLATE WHERE ID_TEMPLATE<0 AND ID>" & nticket.ToString)

        Catch ex As Exception
            ' Any exception stops the remaining inserts and updates, and the rows this run inserted
            ' are removed. The message gives no detail of which step failed.
            EliminaInseriti()
            MsgBox("Errore", vbCritical + vbOKOnly, cApplicationName)
            Exit Sub
        End Try

        ' Reached only when every insert and every UPDATE completed without an exception.
        MsgBox("Esportazione completata", vbOKOnly, cApplicationName)

    End Sub

    ''' <summary>
    ''' Same sequence and remapping as EsportaDatiNuovo, with two differences. ID_BPE_VER is not set
    ''' on companies. Budget rows take IMPORTO and M01 to M12 as they are, without the
    ''' point-to-comma rewrite. Import and processing rows still get the comma rewrite.
    ''' </summary>
    Sub EsportaDatiNuovissimo()
        Dim ds As New DataSet()

        ' Carica il DataSet dal file XML
        ds.ReadXml(cNomeCompleto)


        Try

            Dim dtAziende As New DataTable
            Dim dr As DataRow
            Dim aziende As New clsAZIENDE

            Dim dtBudget As New DataTable
            Dim drBudget As DataRow
            Dim budget As New clsBUDGET


            Dim dtBudgetRighe As New DataTable
            Dim drBudgetRighe As DataRow
            Dim budgetRighe As New clsBUDGET_RIGHE


            Dim dtTemplate As New DataTable
            Dim template As New clsTEMPLATE

            Dim dtTemplateRighe As New DataTable
            Dim templateRighe As New clsTEMPLATE_RIGHE


            Dim dtImportazioni As New DataTable
            Dim drImportazioni As DataRow
            Dim importazioni As New clsIMPORTAZIONI

            Dim dtImportazioniRighe As New DataTable
            Dim drImportazioniRighe As DataRow
            Dim importazioniRighe As New clsIMPORTAZIONI_RIGHE

            Dim dtElaborazioni As New DataTable
            Dim drElaborazioni As DataRow
            Dim elaborazioni As New clsELABORAZIONI

            Dim dtElaborazioniRighe As New DataTable
            Dim drElaborazioniRighe As DataRow
            Dim elaborazioniRighe As New clsELABORAZIONI_RIGHE

            Dim nIDNEW As Long
            ' Same ticket bound as in EsportaDatiNuovo: every UPDATE below is limited to rows with
            ' an ID above it.
            Dim nticket As Long = xSys.GetNextTicket(0)

            ' Ottiene la tabella "AZIENDE"
            dtAziende = ds.Tables("AZIENDE")

            pbAziende.EditValue = 0
            pbAziende.Properties.Maximum = dtAziende.Rows.Count
            pbAziende.Properties.Minimum = 0
            pbAziende.Properties.Step = 1
            pbAziende.Properties.PercentView = True

            For Each dr In dtAziende.Rows

                aziende.AZIENDA = dr.Item("AZIENDA")
                aziende.CARTELLA_PREDEFINITA = dr.Item("CARTELLA_PREDEFINITA")
                aziende.IDCODE = txtIDCODE.Text
                aziende.ID_TEMPLATE = dr.Item("ID_TEMPLATE")


                nIDNEW = aziende.Inserisci(0)
                InserisciAzienda(nIDNEW, dr.Item("id"))

                pbAziende.PerformStep()
                Application.DoEvents()

            Next


            ' Ottiene la tabella "TEMPLATE"
            dtTemplate = ds.Tables("TEMPLATE")

            pbTemplate.EditValue = 0
            pbTemplate.Properties.Maximum = dtTemplate.Rows.Count
            pbTemplate.Properties.Minimum = 0
            pbTemplate.Properties.Step = 1
            pbTemplate.Properties.PercentView = True

            For Each dr In dtTemplate.Rows

                template.AC = dr.Item("AC")
                template.AZIENDALE = dr.Item("AZIENDALE")
                template.DESCRIZIONE = dr.Item("DESCRIZIONE")
                template.GENERALE = dr.Item("GENERALE")
                template.IDCODE = txtIDCODE.Text
                template.ID_AZIENDA = dr.Item("ID_AZIENDA")

                nIDNEW = template.Inserisci(0)
                InserisciTemplate(nIDNEW, dr.Item("ID"))

                pbTemplate.PerformStep()
                Application.DoEvents()
            Next

            ' Ottiene la tabella "TEMPLATE_RIGHE"
            dtTemplateRighe = ds.Tables("TEMPLATE_RIGHE")

            pbTemplateRighe.EditValue = 0
            pbTemplateRighe.Properties.Maximum = dtTemplateRighe.Rows.Count
            pbTemplateRighe.Properties.Minimum = 0
            pbTemplateRighe.Properties.Step = 1
            pbTemplateRighe.Properties.PercentView = True

            For Each dr In dtTemplateRighe.Rows

                templateRighe.CONTO = dr.Item("CONTO")
                templateRighe.DESCRIZIONE = dr.Item("DESCRIZIONE")
                templateRighe.ID_PC_BPEXCEL = dr.Item("ID_PC_BPEXCEL")
                templateRighe.ID_TEMPLATE = dr.Item("ID_TEMPLATE")
                templateRighe.INVERTI_SEGNO = dr.Item("INVERTI_SEGNO")
                templateRighe.NOTE = dr.Item("NOTE")

                nIDNEW = templateRighe.Inserisci(0)
                InserisciTemplateRighe(nIDNEW, dr.Item("ID"))
                pbTemplateRighe.PerformStep()
                Application.DoEvents()

            Next

            ' Ottiene la tabella "BUDGET"
            If ds.Tables.Contains("BUDGET") Then

                dtBudget = ds.Tables("BUDGET")

                pbBudget.EditValue = 0
                pbBudget.Properties.Maximum = dtBudget.Rows.Count
                pbBudget.Properties.Minimum = 0
                pbBudget.Properties.Step = 1
                pbBudget.Properties.PercentView = True

                For Each drBudget In dtBudget.Rows

                    budget.ANNO = drBudget.Item("ANNO")
                    budget.FLG01 = drBudget.Item("FLG01")
                    budget.FLG02 = drBudget.Item("FLG02")
                    budget.ID01 = drBudget.Item("ID01")
                    budget.ID02 = drBudget.Item("ID02")
                    budget.IDCODE = txtIDCODE.Text
                    budget.ID_AZIENDA = drBudget.Item("ID_AZIENDA")

                    nIDNEW = budget.Inserisci(0)
                    InserisciBudget(nIDNEW, drBudget.Item("ID"))

                    pbBudget.PerformStep()
                    Application.DoEvents()

                Next

            End If

            ' Ottiene la tabella "BUDGET_RIGHE"
            If ds.Tables.Contains("BUDGET_RIGHE") Then

                dtBudgetRighe = ds.Tables("BUDGET_RIGHE")

                pbBudgetRighe.EditValue = 0
                pbBudgetRighe.Properties.Maximum = dtBudgetRighe.Rows.Count
                pbBudgetRighe.Properties.Minimum = 0
                pbBudgetRighe.Properties.Step = 1
                pbBudgetRighe.Properties.PercentView = True

                For Each drBudgetRighe In dtBudgetRighe.Rows

                    budgetRighe.FL01 = drBudgetRighe.Item("FL01")
                    budgetRighe.FL02 = drBudgetRighe.Item("FL02")
                    budgetRighe.ID01 = drBudgetRighe.Item("ID01")
                    budgetRighe.ID02 = drBudgetRighe.Item("ID02")
                    budgetRighe.ID_BPE_PC = drBudgetRighe.Item("ID_BPE_PC")
                    budgetRighe.ID_BUDGET = drBudgetRighe.Item("ID_BUDGET")
                    ' Example: a cell read as "1500.75" reaches IMPORTO as "1500.75".
                    budgetRighe.IMPORTO = drBudgetRighe.Item("IMPORTO")
                    budgetRighe.M01 = drBudgetRighe.Item("M01")
                    budgetRighe.M02 = drBudgetRighe.Item("M02")
                    budgetRighe.M03 = drBudgetRighe.Item("M03")
                    budgetRighe.M04 = drBudgetRighe.Item("M04")
                    budgetRighe.M05 = drBudgetRighe.Item("M05")
                    budgetRighe.M06 = drBudgetRighe.Item("M06")
                    budgetRighe.M07 = drBudgetRighe.Item("M07")
                    budgetRighe.M08 = drBudgetRighe.Item("M08")
                    budgetRighe.M09 = drBudgetRighe.Item("M09")
                    budgetRighe.M10 = drBudgetRighe.Item("M10")
                    budgetRighe.M11 = drBudgetRighe.Item("M11")
                    budgetRighe.M12 = drBudgetRighe.Item("M12")

                    nIDNEW = budgetRighe.Inserisci(0)
                    InserisciBudgetRighe(nIDNEW, drBudgetRighe.Item("ID"))

                    pbBudgetRighe.PerformStep()
                    Application.DoEvents()

                Next

            End If

            ' Ottiene la tabella "IMPORTAZIONI"
            If ds.Tables.Contains("IMPORTAZIONI") Then

                dtImportazioni = ds.Tables("IMPORTAZIONI")

                pbImportazioni.EditValue = 0
                pbImportazioni.Properties.Maximum = dtImportazioni.Rows.Count
                pbImportazioni.Properties.Minimum = 0
                pbImportazioni.Properties.Step = 1
                pbImportazioni.Properties.PercentView = True

                For Each drImportazioni In dtImportazioni.Rows

                    importazioni.CE = drImportazioni.Item("CE")
                    importazioni.CE_ELABORABILE = drImportazioni.Item("CE_ELABORABILE")
                    importazioni.CE_ELABORATO = drImportazioni.Item("CE_ELABORATO")
                    importazioni.DATA = drImportazioni.Item("DATA")
                    importazioni.DESCRIZIONE = drImportazioni.Item("DESCRIZIONE")
                    importazioni.IDCODE = txtIDCODE.Text
                    importazioni.ID_AZIENDA = drImportazioni.Item("ID_AZIENDA")
                    importazioni.ID_TEMPLATE = drImportazioni.Item("ID_TEMPLATE")
                    importazioni.SP = drImportazioni.Item("SP")
                    importazioni.SP_ELABORABILE = drImportazioni.Item("SP_ELABORABILE")
                    importazioni.SP_ELABORATO = drImportazioni.Item("SP_ELABORATO")
                    importazioni.SP_QUADRATO = drImportazioni.Item("SP_QUADRATO")

                    nIDNEW = importazioni.Inserisci(0)
                    InserisciImportazioni(nIDNEW, drImportazioni.Item("ID"))

                    pbImportazioni.PerformStep()
                    Application.DoEvents()
                Next

            End If

            ' Ottiene la tabella "IMPORTAZIONI_RIGHE"
            If ds.Tables.Contains("IMPORTAZIONI_RIGHE") Then

                dtImportazioniRighe = ds.Tables("IMPORTAZIONI_RIGHE")

                pbImportazioniRighe.EditValue = 0
                pbImportazioniRighe.Properties.Maximum = dtImportazioniRighe.Rows.Count
                pbImportazioniRighe.Properties.Minimum = 0
                pbImportazioniRighe.Properties.Step = 1
                pbImportazioniRighe.Properties.PercentView = True

                For Each drImportazioniRighe In dtImportazioniRighe.Rows

                    importazioniRighe.ABBINATO = drImportazioniRighe.Item("ABBINATO")
                    importazioniRighe.AVERE = Replace(drImportazioniRighe.Item("AVERE"), ".", ",")
                    importazioniRighe.CE = drImportazioniRighe.Item("CE")
                    importazioniRighe.CONTO = drImportazioniRighe.Item("CONTO")
                    importazioniRighe.DARE = Replace(drImportazioniRighe.Item("DARE"), ".", ",")
                    importazioniRighe.DESCRIZIONE = drImportazioniRighe.Item("DESCRIZIONE")
                    importazioniRighe.ID_BPE_PC = drImportazioniRighe.Item("ID_BPE_PC")
                    importazioniRighe.ID_IMPORTAZIONE = drImportazioniRighe.Item("ID_IMPORTAZIONE")
                    importazioniRighe.IMPORTO = Replace(drImportazioniRighe.Item("IMPORTO"), ".", ",")
                    importazioniRighe.SP = drImportazioniRighe.Item("SP")
                    importazioniRighe.VALORE = Replace(drImportazioniRighe.Item("VALORE"), ".", ",")

                    nIDNEW = importazioniRighe.Inserisci(0)
                    InserisciImportazioniRighe(nIDNEW, drImportazioniRighe.Item("ID"))

                    pbImportazioniRighe.PerformStep()
                    Application.DoEvents()

                Next

            End If

            ' Ottiene la tabella "ELABORAZIONI"
            If ds.Tables.Contains("ELABORAZIONI") Then

                dtElaborazioni = ds.Tables("ELABORAZIONI")

                pbElaborazioni.EditValue = 0
                pbElaborazioni.Properties.Maximum = dtElaborazioni.Rows.Count
                pbElaborazioni.Properties.Minimum = 0
                pbElaborazioni.Properties.Step = 1
                pbElaborazioni.Properties.PercentView = True

                For Each drElaborazioni In dtElaborazioni.Rows

                    elaborazioni.CE = drElaborazioni.Item("CE")
                    elaborazioni.DATA = drElaborazioni.Item("DATA")
                    elaborazioni.DESCRIZIONE = drElaborazioni.Item("DESCRIZIONE")
                    elaborazioni.IDCODE = txtIDCODE.Text
                    elaborazioni.SP = drElaborazioni.Item("SP")

                    nIDNEW = elaborazioni.Inserisci(0)
                    InserisciElaborazioni(nIDNEW, drElaborazioni.Item("ID"))

                    pbElaborazioni.PerformStep()
                    Application.DoEvents()

                Next

            End If

            ' Ottiene la tabella "ELABORAZIONI_RIGHE"
            If ds.Tables.Contains("ELABORAZIONI_RIGHE") Then

                dtElaborazioniRighe = ds.Tables("ELABORAZIONI_RIGHE")

                PbElaborazioniRighe.EditValue = 0
                PbElaborazioniRighe.Properties.Maximum = dtElaborazioniRighe.Rows.Count
                PbElaborazioniRighe.Properties.Minimum = 0
                PbElaborazioniRighe.Properties.Step = 1
                PbElaborazioniRighe.Properties.PercentView = True

                For Each drElaborazioniRighe In dtElaborazioniRighe.Rows

                    elaborazioniRighe.AVERE = Replace(drElaborazioniRighe.Item("AVERE"), ".", ",")
                    elaborazioniRighe.DARE = Replace(drElaborazioniRighe.Item("DARE"), ".", ",")
                    elaborazioniRighe.ID_BPE_PC = drElaborazioniRighe.Item("ID_BPE_PC")
                    elaborazioniRighe.ID_ELABORAZIONE = drElaborazioniRighe.Item("ID_ELABORAZIONE")
                    elaborazioniRighe.IMPORTO = Replace(drElaborazioniRighe.Item("IMPORTO"), ".", ",")
                    elaborazioniRighe.VALORE = Replace(drElaborazioniRighe.Item("VALORE"), ".", ",")

                    nIDNEW = elaborazioniRighe.Inserisci(0)
                    InserisciElaborazioniRighe(nIDNEW, drElaborazioniRighe.Item("ID"))

                    PbElaborazioniRighe.PerformStep()
                    Application.DoEvents()

                Next

            End If

            ' Each pair writes the new ID directly, with no negated step and no sign-restoring
            ' pass. Pairs are applied in the order they were recorded, and each UPDATE matches the
            ' column's value at that moment.
            For k As Integer = 1 To aCntAziende
                Dim cQuery As String = "UPDATE BUDGET SET ID_AZIENDA=" & aAziende(k, 1) & " WHERE ID_AZIENDA=" & aAziende(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
                cQuery = "UPDATE IMPORTAZIONI SET ID_AZIENDA=" & aAziende(k, 1) & " WHERE ID_AZIENDA=" & aAziende(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
                cQuery = "UPDATE TEMPLATE SET ID_AZIENDA=" & aAziende(k, 1) & " WHERE ID_AZIENDA=" & aAziende(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
            Next

            For k As Integer = 1 To aCntBudget
                Dim cQuery As String = "UPDATE BUDGET_RIGHE SET ID_BUDGET=" & aBudget(k, 1) & " WHERE ID_BUDGET=" & aBudget(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
            Next

            For k As Integer = 1 To aCntImportazioni
                Dim cQuery As String = "UPDATE IMPORTAZIONI_RIGHE SET ID_IMPORTAZIONE=" & aImportazioni(k, 1) & " WHERE ID_IMPORTAZIONE=" & aImportazioni(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
                cQuery = "UPDATE ELABORAZIONI_RIGHE SET ID_ELABORAZIONE=" & aImportazioni(k, 1) & " WHERE ID_ELABORAZIONE=" & aImportazioni(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
                For i As Integer = 1 To aCntElaborazioni
                    If aElaborazioni(i, 2) = aImportazioni(k, 2) Then
                        ' Renumbers the first elaborazione that shares the importazione's old ID,
                        ' as in EsportaDatiNuovo.
                        cQuery = "UPDATE ELABORAZIONI SET ID=" & aImportazioni(k, 1) & " WHERE ID=" & aElaborazioni(i, 1) & " AND ID>" & nticket.ToString
                        EseguiSql(cQuery)
                        Exit For
                    End If
                Next

            Next

            ' Template references are also written directly here, and the AZIENDE update keeps the
            ' same ID>ticket bound as the rest.
            For k As Integer = 1 To aCntTemplate
                Dim cQuery As String = "UPDATE TEMPLATE_RIGHE SET ID_TEMPLATE=" & aTemplate(k, 1) & " WHERE ID_TEMPLATE=" & aTemplate(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
                cQuery = "UPDATE AZIENDE SET ID_TEMPLATE=" & aTemplate(k, 1) & " WHERE ID_TEMPLATE=" & aTemplate(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
                cQuery = "UPDATE IMPORTAZIONI SET ID_TEMPLATE=" & aTemplate(k, 1) & " WHERE ID_TEMPLATE=" & aTemplate(k, 2) & " AND ID>" & nticket.ToString
                EseguiSql(cQuery)
            Next

        Catch ex As Exception
            ' Same rollback as in EsportaDatiNuovo, reaching only rows recorded before the
            ' exception.
            EliminaInseriti()
            MsgBox("Errore", vbCritical + vbOKOnly, cApplicationName)
            Exit Sub
        End Try

        MsgBox("Esportazione completata", vbOKOnly, cApplicationName)

    End Sub

    ''' <summary>
    ''' Appends one (new, old) pair at the next slot, starting from 1. Past slot 100000 the array
    ''' raises IndexOutOfRangeException.
    ''' </summary>
    Public Sub InserisciAzienda(ByVal vnew As Long, ByVal vold As Long)
        aCntAziende += 1
        aAziende(aCntAziende, 1) = vnew
        aAziende(aCntAziende, 2) = vold
    End Sub

    ''' <summary>
    ''' Same append as InserisciAzienda, on the budget map. These pairs feed the ID_BUDGET remap and
    ''' the rollback.
    ''' </summary>
    Public Sub InserisciBudget(ByVal vnew As Long, ByVal vold As Long)
        aCntBudget += 1
        aBudget(aCntBudget, 1) = vnew
        aBudget(aCntBudget, 2) = vold
    End Sub

    Public Sub InserisciBudgetRighe(ByVal vnew As Long, ByVal vold As Long)
        aCntBudgetRighe += 1
        aBudgetRighe(aCntBudgetRighe, 1) = vnew
        aBudgetRighe(aCntBudgetRighe, 2) = vold
    End Sub

    ''' <summary>
    ''' Template pairs feed the three ID_TEMPLATE rewrites and the rollback.
    ''' </summary>
    Public Sub InserisciTemplate(ByVal vnew As Long, ByVal vold As Long)
        aCntTemplate += 1
        aTemplate(aCntTemplate, 1) = vnew
        aTemplate(aCntTemplate, 2) = vold
    End Sub

    ''' <summary>
    ''' Template row pairs have no reader other than EliminaInseriti.
    ''' </summary>
    Public Sub InserisciTemplateRighe(ByVal vnew As Long, ByVal vold As Long)
        aCntTemplateRighe += 1
        aTemplateRighe(aCntTemplateRighe, 1) = vnew
        aTemplateRighe(aCntTemplateRighe, 2) = vold
    End Sub

    ''' <summary>
    ''' Both columns of these pairs are used later. Column 1 is the value written. Column 2 matches
    ''' old IMPORTAZIONI_RIGHE and ELABORAZIONI_RIGHE references and old elaborazioni IDs.
    ''' </summary>
    Public Sub InserisciImportazioni(ByVal vnew As Long, ByVal vold As Long)
        aCntImportazioni += 1
        aImportazioni(aCntImportazioni, 1) = vnew
        aImportazioni(aCntImportazioni, 2) = vold
    End Sub

    Public Sub InserisciImportazioniRighe(ByVal vnew As Long, ByVal vold As Long)
        aCntImportazioniRighe += 1
        aImportazioniRighe(aCntImportazioniRighe, 1) = vnew
        aImportazioniRighe(aCntImportazioniRighe, 2) = vold
    End Sub

    ''' <summary>
    ''' Column 2 of these pairs is scanned for each importazione pair. Column 1 names the row to
    ''' renumber and, on failure, the ID handed to EliminaRecord.
    ''' </summary>
    Public Sub InserisciElaborazioni(ByVal vnew As Long, ByVal vold As Long)
        aCntElaborazioni += 1
        aElaborazioni(aCntElaborazioni, 1) = vnew
        aElaborazioni(aCntElaborazioni, 2) = vold
    End Sub

    ''' <summary>
    ''' This map has 100000 slots, so the 100001st pair raises IndexOutOfRangeException.
    ''' </summary>
    Public Sub InserisciElaborazioniRighe(ByVal vnew As Long, ByVal vold As Long)
        aCntElaborazioniRighe += 1
        aElaborazioniRighe(aCntElaborazioniRighe, 1) = vnew
        aElaborazioniRighe(aCntElaborazioniRighe, 2) = vold
    End Sub

    ''' <summary>
    ''' Load does nothing. The server and catalog boxes are filled in the constructor.
    ''' </summary>
    Private Sub frmEsportaSuCloud_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Fills the two connection boxes from xDatabaseName and xCatalog once, at construction. Later
    ''' changes to those values do not reach an open form.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtDatabaseServer.Text = xDatabaseName
        txtCatalog.Text = xCatalog
    End Sub

    Private Sub SimpleButton35_Click(sender As Object, e As EventArgs) Handles SimpleButton35.Click
        ' Trim makes a path made only of spaces count as empty.
        If Len(Trim(cNomeCompleto)) = 0 Then
            MsgBox("Selezionare il file da importare", vbCritical + vbOKOnly, cApplicationName)
            Exit Sub
        End If
        ' Only a code of exactly 10 characters after Trim passes, such as "AB12345678". "  AB123 "
        ' trims to 5 characters and is rejected.
        If Len(Trim(txtIDCODE.Text)) = 0 Or Not Len(Trim(txtIDCODE.Text)) = 10 Then
            MsgBox("Inserire un IDCODE corretto", vbCritical + vbOKOnly, cApplicationName)
            Exit Sub
        End If
        ' The Importa button runs EsportaDatiNuovo, starting from empty ID maps.
        AzzeraMappe()
        ' Disabled during the run because DoEvents inside the loops processes clicks. A second
        ' click would clear the maps and start another run mid-loop. Finally re-enables the button
        ' even if an exception escapes.
        SimpleButton35.Enabled = False
        Try
            EsportaDatiNuovo()
        Finally
            SimpleButton35.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every row recorded in the maps, by its new ID. An ELABORAZIONI row may already carry
    ''' its importazione's new ID.
    ''' </summary>
    Private Sub EliminaInseriti()
        EliminaMappa("AZIENDE", aAziende, aCntAziende)
        EliminaMappa("TEMPLATE", aTemplate, aCntTemplate)
        EliminaMappa("TEMPLATE_RIGHE", aTemplateRighe, aCntTemplateRighe)
        EliminaMappa("BUDGET", aBudget, aCntBudget)
        EliminaMappa("BUDGET_RIGHE", aBudgetRighe, aCntBudgetRighe)
        EliminaMappa("IMPORTAZIONI", aImportazioni, aCntImportazioni)
        EliminaMappa("IMPORTAZIONI_RIGHE", aImportazioniRighe, aCntImportazioniRighe)
        EliminaMappa("ELABORAZIONI", aElaborazioni, aCntElaborazioni)
        ' A second pass on ELABORAZIONI with the importazioni new IDs. Example: for an
        ' elaborazione inserted as 902 and renumbered to 880, the pass on its own map asks for
        ' 902, and this one asks for 880.
        EliminaMappa("ELABORAZIONI", aImportazioni, aCntImportazioni)
        EliminaMappa("ELABORAZIONI_RIGHE", aElaborazioniRighe, aCntElaborazioniRighe)
    End Sub

    ''' <summary>
    ''' The array parameter is ByVal, but an array is a reference type, so only the reference is
    ''' copied, not the 100001-by-3 contents. EliminaRecord is called once per recorded pair with
    ''' its new ID; a count of 0 makes no call.
    ''' </summary>
    Private Sub EliminaMappa(ByVal vTabella As String, ByVal aMappa(,) As Long, ByVal nCnt As Integer)
        For k As Integer = 1 To nCnt
            EliminaRecord(vTabella, aMappa(k, 1))
        Next
    End Sub

    ''' <summary>
    ''' Resets only the counters. Old pairs stay in the arrays, but every loop stops at its counter,
    ''' so they are never read and are overwritten as slots refill.
    ''' </summary>
    Private Sub AzzeraMappe()
        aCntTemplate = 0
        aCntTemplateRighe = 0
        aCntImportazioni = 0
        aCntImportazioniRighe = 0
        aCntElaborazioni = 0
        aCntElaborazioniRighe = 0
        aCntBudget = 0
        aCntBudgetRighe = 0
        aCntAziende = 0
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Hide keeps the instance alive, and with it the ID maps and counters. A later import
        ' through the same instance clears them before it starts.
        Me.Tag = "C"
        Me.Hide()
    End Sub
End Class
