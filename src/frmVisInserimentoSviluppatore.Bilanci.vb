' Fills worksheets of an open workbook, through the xcl helper, with budget, financial-statement
' and reclassification-report figures read from SQL Server. Most methods find their destination in
' the BCTool sheet, where a configuration row gives the sheet name in F (cSuffissoFoglio is
' appended), the start column letter in G and the first row in H. The Inserisci methods build a
' query split into CE and SP accounts, read that configuration and hand off to ScriviSuFoglio or
' ScriviReport. Those two write one sheet row per record while pb1 and lblInserimento show
' progress. The Elabora methods store records tagged with a CONTENUTO code under cIdReport, and
' InserisciRiassuntivoCESP pivots the REPORT_RICLASSIFICAZIONI rows of cIdReport by those same
' codes, so they have to run first.
Partial Public Class frmVisInserimentoSviluppatore
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each budgeted CE account of the chart version vID_BPE_PC (matched against ID_BPE_VER) gets
    ''' its code in column A and its description in B. Its fields M01 onward go into vColonne
    ''' consecutive columns starting at vColonna. The row advances for every account, including
    ''' those with no budget line, so the rows follow the ORDINE sequence.
    ''' </summary>
    Public Sub ScriviBudget(vIdBudget As Int64, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, vColonne As Int16, vID_BPE_PC As Int64)
        Dim mDTb_BPE_PC As New DataTable
        Dim mDRw_BPE_PC As DataRow
        Dim mDTb_BUDGET_RIGHE As New DataTable
        Dim mDRw_BUDGET_RIGHE As DataRow()
        Dim mDRw_BUDGET As DataRow
        Dim mSQL As String

        mSQL = "SELECT ID, CONTO, DESCRIZIONE FROM BPE_PC WHERE CE=1 and BUDGET=1 and ID_BPE_VER=" & vID_BPE_PC.ToString & " ORDER BY ORDINE"
        RiempiDataTable(mDTb_BPE_PC, mSQL)

        mSQL = "SELECT * FROM BUDGET_RIGHE WHERE ID_BUDGET=" & vIdBudget.ToString
        ' All budget lines of vIdBudget are loaded once and searched in memory per account with
        ' DataTable.Select, so there is no query per account.
        RiempiDataTable(mDTb_BUDGET_RIGHE, mSQL)

        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        ' The bar counts accounts. It is reset before the sheet check, so a missing sheet leaves
        ' it at zero with the new title already shown.
        pb1.Properties.Maximum = mDTb_BPE_PC.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If Not (xcl.VaiAFoglio(vNomeFoglio)) Then
            MsgBox("Foglio di destinazione del budget [" & vNomeFoglio & "] non trovato", vbCritical, cApplicationName)
            Exit Sub
        End If

        ' CShort throws if vRiga is not numeric text within the Int16 range, and every later row
        ' number must also stay within that range.
        Dim mRiga As Int16 = CShort(vRiga)
        Dim mCella As String
        Dim mColonna As Integer
        Dim mCampo As String

        For Each mDRw_BPE_PC In mDTb_BPE_PC.Rows
            mCella = "A" & mRiga.ToString
            xcl.ScriviTesto(mCella, mDRw_BPE_PC("CONTO"))
            mCella = "B" & mRiga.ToString
            xcl.ScriviTesto(mCella, mDRw_BPE_PC("DESCRIZIONE"))
            ' With duplicate budget lines for one account, only the first match (index 0) is
            ' written below.
            mDRw_BUDGET_RIGHE = mDTb_BUDGET_RIGHE.Select("ID_BPE_PC = " & mDRw_BPE_PC("ID").ToString)
            If mDRw_BUDGET_RIGHE.Count > 0 Then
                ' Example: vColonna "C" and vColonne 12 put M01 in column C (vX = 1) and M12 in
                ' column N (3 + 12 - 1 = 14).
                For vX = 1 To vColonne
                    mCampo = "M" & Format(vX, "00")
                    mColonna = xcl.ConvertToNumber(vColonna) + vX - 1
                    mCella = xcl.ConvertToLetter(mColonna) & mRiga.ToString
                    mDRw_BUDGET = mDRw_BUDGET_RIGHE(0)
                    xcl.ScriviNumero(mCella, mDRw_BUDGET(mCampo))
                Next
            End If
            mRiga = mRiga + 1
            pb1.PerformStep()
            ' DoEvents lets the form repaint the bar and label while this loop runs on the UI
            ' thread.
            Application.DoEvents()
        Next mDRw_BPE_PC
    End Sub


    ''' <summary>
    ''' Writes the CE and SP columns of elaboration vIdEsportazione. vRiga is the BCTool row for the
    ''' CE destination, and the SP destination sits five rows lower. Example: vRiga 8 reads F8, G8
    ''' and H8 for CE, and F13, G13 and H13 for SP.
    ''' </summary>
    Public Sub InserisciBilancioN(vIdEsportazione As Int64, vRiga As Int16, vTitolo As String, Optional vSenzaRettifiche As Boolean = False)
        Dim mSQL, mNomeFoglio, mColonna As String
        Dim mRiga As Short

        ' The filter on BPE_PC.CE drops lines with no matching account despite the outer joins,
        ' because their CE is NULL. ORDER BY ORDINE sets the order in which values are stacked on
        ' the sheet.
        mSQL = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" & vbCrLf
        mSQL = mSQL & "FROM  dbo.BPE_CAT RIGHT OUTER JOIN" & vbCrLf
        mSQL = mSQL & "         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" & vbCrLf
        mSQL = mSQL & "         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        mSQL = mSQL & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & vIdEsportazione.ToString & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"
        xcl.VaiAFoglio("BCTool")
        mNomeFoglio = xcl.LeggiTesto("F" & vRiga.ToString)
        mNomeFoglio = mNomeFoglio & cSuffissoFoglio
        mColonna = xcl.LeggiTesto("G" & vRiga.ToString)
        mRiga = xcl.LeggiNumero("H" & vRiga.ToString)

        ' vSenzaRettifiche is passed explicitly, so this method's False default applies rather
        ' than the True default of ScriviSuFoglio.
        ScriviSuFoglio(mSQL, mNomeFoglio, mColonna, mRiga, vTitolo & " CE", vSenzaRettifiche)

        mSQL = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" & vbCrLf
        mSQL = mSQL & "FROM  dbo.BPE_CAT RIGHT OUTER JOIN" & vbCrLf
        mSQL = mSQL & "         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" & vbCrLf
        mSQL = mSQL & "         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        mSQL = mSQL & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & vIdEsportazione.ToString & ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"
        xcl.VaiAFoglio("BCTool")
        vRiga = vRiga + 5
        mNomeFoglio = xcl.LeggiTesto("F" & vRiga.ToString)
        mNomeFoglio = mNomeFoglio & cSuffissoFoglio
        mColonna = xcl.LeggiTesto("G" & vRiga.ToString)
        mRiga = xcl.LeggiNumero("H" & vRiga.ToString)

        ScriviSuFoglio(mSQL, mNomeFoglio, mColonna, mRiga, vTitolo & " SP", vSenzaRettifiche)
    End Sub

    ''' <summary>
    ''' Same CE and SP export as InserisciBilancioN, but for elaboration cIdUltimoCESP, with
    ''' destinations fixed at BCTool rows 4 (CE) and 5 (SP). The infra-annual methods use these same
    ''' rows to place their columns.
    ''' </summary>
    Public Sub InserisciUltimoCESP(Optional vSenzaRettifiche As Boolean = False)
        Dim mSQL, mNomeFoglio, mColonna As String
        Dim mRiga As Short

        mSQL = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" & vbCrLf
        mSQL = mSQL & "FROM  dbo.BPE_CAT RIGHT OUTER JOIN" & vbCrLf
        mSQL = mSQL & "         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" & vbCrLf
        mSQL = mSQL & "         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        mSQL = mSQL & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdUltimoCESP.ToString & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"
        xcl.VaiAFoglio("BCTool")
        mNomeFoglio = xcl.LeggiTesto("F4")
        mNomeFoglio = mNomeFoglio & cSuffissoFoglio
        mColonna = xcl.LeggiTesto("G4")
        mRiga = xcl.LeggiNumero("H4")

        ScriviSuFoglio(mSQL, mNomeFoglio, mColonna, mRiga, "Ultimo CE", vSenzaRettifiche)

        mSQL = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" & vbCrLf
        mSQL = mSQL & "FROM  dbo.BPE_CAT RIGHT OUTER JOIN" & vbCrLf
        mSQL = mSQL & "         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" & vbCrLf
        mSQL = mSQL & "         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        mSQL = mSQL & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdUltimoCESP.ToString & ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"
        xcl.VaiAFoglio("BCTool")
        mNomeFoglio = xcl.LeggiTesto("F5")
        mNomeFoglio = mNomeFoglio & cSuffissoFoglio
        mColonna = xcl.LeggiTesto("G5")
        mRiga = xcl.LeggiNumero("H5")

        ScriviSuFoglio(mSQL, mNomeFoglio, mColonna, mRiga, "Ultimo SP", vSenzaRettifiche)
    End Sub

    ''' <summary>
    ''' For each month index from 1 to cMesiResidui whose cSituazioniInfra entry is not zero, the CE
    ''' and SP values are written a number of columns to the left of the G4 and G5 columns equal to
    ''' the index. The month label from cSituazioniInfraMese goes above them. Zero entries are
    ''' skipped and their columns are left untouched.
    ''' </summary>
    Public Sub InserisciSituazioniInfraAnnuali(Optional vSenzaRettifiche As Boolean = False)
        Dim mSQL, mNomeFoglio, mColonna As String
        Dim mRiga As Short

        For vX As Integer = 1 To cMesiResidui
            If Not (cSituazioniInfra(vX) = 0) Then
                mSQL = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" & vbCrLf
                mSQL = mSQL & "FROM  dbo.BPE_CAT RIGHT OUTER JOIN" & vbCrLf
                mSQL = mSQL & "         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" & vbCrLf
                mSQL = mSQL & "         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
                mSQL = mSQL & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cSituazioniInfra(vX).ToString & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"
                xcl.VaiAFoglio("BCTool")
                mNomeFoglio = xcl.LeggiTesto("F4")
                mNomeFoglio = mNomeFoglio & cSuffissoFoglio
                ' Example: G4 = "P" (column 16) puts month 1 in column O and month 3 in column M.
                mColonna = xcl.ConvertToLetter(xcl.ConvertToNumber(xcl.LeggiTesto("G4")) - vX)
                mRiga = xcl.LeggiNumero("H4")
                'Scrivo la data qui
                ' The month label goes in the row just above the first value row of that column.
                If xcl.VaiAFoglio(mNomeFoglio) Then xcl.ScriviTesto(mColonna + (mRiga - 1).ToString, cSituazioniInfraMese(vX))

                ScriviSuFoglio(mSQL, mNomeFoglio, mColonna, mRiga, "CE infra-annuali", vSenzaRettifiche)

                mSQL = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" & vbCrLf
                mSQL = mSQL & "FROM  dbo.BPE_CAT RIGHT OUTER JOIN" & vbCrLf
                mSQL = mSQL & "         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" & vbCrLf
                mSQL = mSQL & "         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
                mSQL = mSQL & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cSituazioniInfra(vX).ToString & ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"
                xcl.VaiAFoglio("BCTool")
                mNomeFoglio = xcl.LeggiTesto("F5")
                mNomeFoglio = mNomeFoglio & cSuffissoFoglio
                mColonna = xcl.ConvertToLetter(xcl.ConvertToNumber(xcl.LeggiTesto("G5")) - vX)
                mRiga = xcl.LeggiNumero("H5")
                'Scrivo la data qui
                If xcl.VaiAFoglio(mNomeFoglio) Then xcl.ScriviTesto(mColonna + (mRiga - 1).ToString, cSituazioniInfraMese(vX))
                ScriviSuFoglio(mSQL, mNomeFoglio, mColonna, mRiga, "SP infra-annuali", vSenzaRettifiche)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Every row of import vIdElaborazione becomes a reclassification record under cIdReport,
    ''' tagged with vPosizione as CONTENUTO. That tag is what selects its pivot column in
    ''' InserisciRiassuntivoCESP. The imported code and description are stored, and ID_BPE_PC links
    ''' the record to its chart account.
    ''' </summary>
    Public Sub ElaboraRiassuntivoCESP(vIdElaborazione As Int64, vPosizione As String)
        ' One instance is reused for all rows, and the six properties below are reassigned before
        ' each Inserisci call.
        Dim mREPORT_RICLASSIFICAZIONE As New clsREPORT_RICLASSIFICAZIONI
        Dim mDTB As New DataTable
        Dim mSQL As String
        Dim dRW As DataRow

        mSQL = "SELECT        TOP (100) PERCENT dbo.IMPORTAZIONI_RIGHE.ID, dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE, dbo.IMPORTAZIONI_RIGHE.CONTO AS CONTOIMP, dbo.IMPORTAZIONI_RIGHE.ABBINATO, " & vbCrLf
        mSQL = mSQL & "                         dbo.IMPORTAZIONI_RIGHE.DESCRIZIONE AS DESCRIZIONEIMP, dbo.IMPORTAZIONI_RIGHE.VALORE, dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.CE, " & vbCrLf
        mSQL = mSQL & "                         dbo.BPE_PC.SP" & vbCrLf
        ' The LEFT JOIN keeps imported rows that have no matching account, so the loop also
        ' receives them.
        mSQL = mSQL & "FROM            dbo.IMPORTAZIONI_RIGHE LEFT OUTER JOIN" & vbCrLf
        mSQL = mSQL & "                         dbo.BPE_PC ON dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC = dbo.BPE_PC.ID" & vbCrLf
        mSQL = mSQL & "WHERE        (dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE = " & vIdElaborazione.ToString & ")" & vbCrLf
        mSQL = mSQL & "ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID"
        RiempiDataTable(mDTB, mSQL)

        For Each dRW In mDTB.Rows
            With mREPORT_RICLASSIFICAZIONE
                .CONTO = dRW("CONTOIMP")
                .DESCRIZIONE = dRW("DESCRIZIONEIMP")
                .ID_BPE_PC = dRW("ID_BPE_PC")
                .ID_REPORT = cIdReport
                .CONTENUTO = vPosizione
                .VALORE0 = dRW("VALORE")
                .Inserisci(0)
            End With
        Next dRW
    End Sub

    ''' <summary>
    ''' Works like ElaboraRiassuntivoCESP for each non-zero import id in cSituazioniInfra. Each
    ''' month index is tagged as S followed by the index plus one in two digits: vX = 1 gives S02
    ''' and vX = 3 gives S04.
    ''' </summary>
    Public Sub ElaboraRiassuntiviInfraAnnuali()
        Dim mREPORT_RICLASSIFICAZIONE As New clsREPORT_RICLASSIFICAZIONI
        Dim mDTB As New DataTable
        Dim mSQL, mCampo As String
        Dim mDRW As DataRow

        mCampo = ""
        For vX As Integer = 1 To cMesiResidui
            If Not (cSituazioniInfra(vX) = 0) Then
                mCampo = "S" & Format(vX + 1, "00")

                ' The same DataTable is reused for every month, so the previous month's rows are
                ' removed before it is filled again.
                mDTB.Clear()

                mSQL = "SELECT        TOP (100) PERCENT dbo.IMPORTAZIONI_RIGHE.ID, dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE, dbo.IMPORTAZIONI_RIGHE.CONTO AS CONTOIMP, dbo.IMPORTAZIONI_RIGHE.ABBINATO, " & vbCrLf
                mSQL = mSQL & "                         dbo.IMPORTAZIONI_RIGHE.DESCRIZIONE AS DESCRIZIONEIMP, dbo.IMPORTAZIONI_RIGHE.VALORE, dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.CE, " & vbCrLf
                mSQL = mSQL & "                         dbo.BPE_PC.SP" & vbCrLf
                mSQL = mSQL & "FROM            dbo.IMPORTAZIONI_RIGHE LEFT OUTER JOIN" & vbCrLf
                mSQL = mSQL & "                         dbo.BPE_PC ON dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC = dbo.BPE_PC.ID" & vbCrLf
                mSQL = mSQL & "WHERE        (dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE = " & cSituazioniInfra(vX).ToString & ")" & vbCrLf
                mSQL = mSQL & "ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID"
                RiempiDataTable(mDTB, mSQL)

                For Each mDRW In mDTB.Rows
                    With mREPORT_RICLASSIFICAZIONE
                        .CONTO = mDRW("CONTOIMP")
                        .DESCRIZIONE = mDRW("DESCRIZIONEIMP")
                        .ID_BPE_PC = mDRW("ID_BPE_PC")
                        .ID_REPORT = cIdReport
                        .CONTENUTO = mCampo
                        .VALORE0 = mDRW("VALORE")
                        .Inserisci(0)
                    End With
                Next mDRW
            End If
        Next vX
    End Sub

    ''' <summary>
    ''' Writes the cIdReport reclassification report in two blocks, CE accounts and then SP
    ''' accounts, with destinations from BCTool rows 6 and 7.
    ''' </summary>
    Public Sub InserisciRiassuntivoCESP()
        Dim mSQL, mNomeFoglio, mColonna As String
        Dim mRiga As Short

        mNomeFoglio = ""

        mSQL = "SELECT  * FROM (SELECT        TOP (100) PERCENT dbo.BPE_PC.CONTO AS CONTOPDC, dbo.BPE_PC.DESCRIZIONE AS DESCRIZIONEPDC, dbo.REPORT_RICLASSIFICAZIONI.CONTO, dbo.REPORT_RICLASSIFICAZIONI.DESCRIZIONE, " & vbCrLf
        mSQL = mSQL & "                         dbo.REPORT_RICLASSIFICAZIONI.VALORE0, dbo.REPORT_RICLASSIFICAZIONI.CONTENUTO, dbo.BPE_PC.CE, dbo.BPE_PC.SP, dbo.BPE_CAT.CATEGORIA" & vbCrLf
        mSQL = mSQL & "FROM            dbo.REPORT_RICLASSIFICAZIONI LEFT OUTER JOIN" & vbCrLf
        mSQL = mSQL & "                         dbo.BPE_PC ON dbo.REPORT_RICLASSIFICAZIONI.ID_BPE_PC = dbo.BPE_PC.ID LEFT OUTER JOIN" & vbCrLf
        mSQL = mSQL & "                         dbo.BPE_CAT ON dbo.BPE_PC.ID_CAT = dbo.BPE_CAT.ID" & vbCrLf
        mSQL = mSQL & "WHERE        (dbo.REPORT_RICLASSIFICAZIONI.ID_REPORT = " & cIdReport.ToString & ") AND (dbo.BPE_PC.CE = 1)" & vbCrLf
        ' PIVOT sums VALORE0 by CONTENUTO into the 16 listed columns and groups by every other
        ' selected column. Example: two rows of the same account and code tagged S02 with values
        ' 100 and 50 give one row with S02 = 150 and NULL in the other tag columns. Values whose
        ' tag is not listed land in no column.
        mSQL = mSQL & "ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID) T PIVOT (SUM(VALORE0) FOR CONTENUTO IN ([AP4], [AP3], [AP2], [AP1], [S12], [S11], [S10], [S09], [S08], [S07], [S06], [S05], [S04], [S03], [S02], [S01])) AS pvt;"
        'Ricavo il nome del foglio reports
        xcl.VaiAFoglio("BCTool")
        mNomeFoglio = xcl.LeggiTesto("F6")
        mNomeFoglio = mNomeFoglio & cSuffissoFoglio
        mColonna = xcl.LeggiTesto("G6")
        mRiga = xcl.LeggiNumero("H6")

        ' When the name from F6, with the suffix added, is blank after trimming, the method
        ' returns before writing either report. The SP block below has no such check.
        If Len(Trim(mNomeFoglio)) = 0 Then
            Exit Sub
        End If

        ScriviReport(mSQL, mNomeFoglio, mColonna, mRiga, "Report CE")

        mSQL = "SELECT  * FROM (SELECT        TOP (100) PERCENT dbo.BPE_PC.CONTO AS CONTOPDC, dbo.BPE_PC.DESCRIZIONE AS DESCRIZIONEPDC, dbo.REPORT_RICLASSIFICAZIONI.CONTO, dbo.REPORT_RICLASSIFICAZIONI.DESCRIZIONE, " & vbCrLf
        mSQL = mSQL & "                         dbo.REPORT_RICLASSIFICAZIONI.VALORE0, dbo.REPORT_RICLASSIFICAZIONI.CONTENUTO, dbo.BPE_PC.CE, dbo.BPE_PC.SP, dbo.BPE_CAT.CATEGORIA" & vbCrLf
        mSQL = mSQL & "FROM            dbo.REPORT_RICLASSIFICAZIONI LEFT OUTER JOIN" & vbCrLf
        mSQL = mSQL & "                         dbo.BPE_PC ON dbo.REPORT_RICLASSIFICAZIONI.ID_BPE_PC = dbo.BPE_PC.ID LEFT OUTER JOIN" & vbCrLf
        mSQL = mSQL & "                         dbo.BPE_CAT ON dbo.BPE_PC.ID_CAT = dbo.BPE_CAT.ID" & vbCrLf
        mSQL = mSQL & "WHERE        (dbo.REPORT_RICLASSIFICAZIONI.ID_REPORT = " & cIdReport.ToString & ") AND (dbo.BPE_PC.SP = 1)" & vbCrLf
        mSQL = mSQL & "ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID) T PIVOT (SUM(VALORE0) FOR CONTENUTO IN ([AP4], [AP3], [AP2], [AP1], [S12], [S11], [S10], [S09], [S08], [S07], [S06], [S05], [S04], [S03], [S02], [S01])) AS pvt;"
        'Ricavo il nome del foglio reports
        xcl.VaiAFoglio("BCTool")
        mNomeFoglio = xcl.LeggiTesto("F7")
        mNomeFoglio = mNomeFoglio & cSuffissoFoglio
        mColonna = xcl.LeggiTesto("G7")
        mRiga = xcl.LeggiNumero("H7")

        ScriviReport(mSQL, mNomeFoglio, mColonna, mRiga, "Report SP")
    End Sub

    ''' <summary>
    ''' Each query row becomes one 20-cell sheet row: chart code, imported code, imported
    ''' description, AP4 to AP1, S12 to S01, and finally the chart description.
    ''' </summary>
    Public Sub ScriviReport(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String)
        Dim mDTBReport As New DataTable
        Dim mDRWReport As DataRow
        Dim mRiga As Int16 = CShort(vRiga)
        Dim mCella As String = ""
        Dim mColonna As Int16

        xcl.VaiAFoglio("BPTool")
        RiempiDataTable(mDTBReport, vSql)

        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = mDTBReport.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If Not (xcl.VaiAFoglio(vNomeFoglio)) Then
            MsgBox("Foglio di destinazione del report [" & vNomeFoglio & "] non trovato", vbCritical, cApplicationName)
            Exit Sub
        End If
        ' Rows up to 3999 are cleared across the 20 columns that a report row spans.
        Dim mRangeCancella As String = vColonna & vRiga.ToString & ":" & xcl.ConvertToLetter(xcl.ConvertToNumber(vColonna) + 19) & "3999"
        xcl.CancellaContenutoCelle(mRangeCancella)

        For Each mDRWReport In mDTBReport.Rows
            ' The column restarts at vColonna for each row and moves one cell right after each
            ' value.
            mColonna = xcl.ConvertToNumber(vColonna)
            mCella = xcl.ConvertToLetter(mColonna) & mRiga.ToString
            xcl.ScriviTesto(mCella, mDRWReport("CONTOPDC"))
            mColonna = mColonna + 1

            mCella = xcl.ConvertToLetter(mColonna) & mRiga.ToString
            xcl.ScriviTesto(mCella, mDRWReport("CONTO"))
            mColonna = mColonna + 1

            mCella = xcl.ConvertToLetter(mColonna) & mRiga.ToString
            xcl.ScriviTesto(mCella, mDRWReport("DESCRIZIONE"))
            mColonna = mColonna + 1

            mCella = xcl.ConvertToLetter(mColonna) & mRiga.ToString
            ' A NULL here means no row carried this tag for the group, so the cell stays empty.
            If Not (IsDBNull(mDRWReport("AP4"))) Then
                xcl.ScriviNumero(mCella, mDRWReport("AP4"))
            End If
            mColonna = mColonna + 1

            mCella = xcl.ConvertToLetter(mColonna) & mRiga.ToString
            If Not (IsDBNull(mDRWReport("AP3"))) Then
                xcl.ScriviNumero(mCella, mDRWReport("AP3"))
            End If
            mColonna = mColonna + 1

            mCella = xcl.ConvertToLetter(mColonna) & mRiga.ToString
            If Not (IsDBNull(mDRWReport("AP2"))) Then
                xcl.ScriviNumero(mCella, mDRWReport("AP2"))
            End If
            mColonna = mColonna + 1

            mCella = xcl.ConvertToLetter(mColonna) & mRiga.ToString
            If Not (IsDBNull(mDRWReport("AP1"))) Then
                xcl.ScriviNumero(mCella, mDRWReport("AP1"))
            End If
            mColonna = mColonna + 1

            ' The S tags run from S12 down to S01, so S12 follows AP1 and S01 is the 19th column.
            For vX As Integer = 12 To 1 Step -1
                mCella = xcl.ConvertToLetter(mColonna) & mRiga.ToString
                If Not (IsDBNull(mDRWReport("S" & Format(vX, "00")))) Then
                    xcl.ScriviNumero(mCella, mDRWReport("S" & Format(vX, "00")))
                End If
                mColonna = mColonna + 1
            Next

            mCella = xcl.ConvertToLetter(mColonna) & mRiga.ToString
            xcl.ScriviTesto(mCella, mDRWReport("DESCRIZIONEPDC"))
            mColonna = mColonna + 1

            mRiga = mRiga + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next mDRWReport
    End Sub

    ''' <summary>
    ''' Writes one numeric column: the n-th query row goes to vColonna at row vRiga + n - 1.
    ''' Placement therefore follows the query's ORDER BY, not the account code. False writes IMPORTO
    ''' and True writes VALORE. The True default here differs from the False default of the callers.
    ''' </summary>
    Public Sub ScriviSuFoglio(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, Optional vSenzaRettifiche As Boolean = True)
        Dim mDTBRighe As New DataTable

        RiempiDataTable(mDTBRighe, vSql)

        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = mDTBRighe.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If Not (xcl.VaiAFoglio(vNomeFoglio)) Then
            MsgBox("Foglio di destinazione [" & vNomeFoglio & "] non trovato", vbCritical, cApplicationName)
            Exit Sub
        End If
        Dim mDRWRighe As DataRow
        ' Same Int16 limit as in ScriviBudget: vRiga must be numeric text within range.
        Dim mRiga As Int16 = CShort(vRiga)
        Dim mCella As String
        For Each mDRWRighe In mDTBRighe.Rows
            mCella = vColonna & mRiga.ToString
            If vSenzaRettifiche = False Then
                xcl.ScriviNumero(mCella, mDRWRighe("IMPORTO"))
            Else
                xcl.ScriviNumero(mCella, mDRWRighe("VALORE"))
            End If
            mRiga = mRiga + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next mDRWRighe
    End Sub


End Class
