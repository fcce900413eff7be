' Lets the user pick stored elaborations for the company shown (the latest CE/SP and up to three
' earlier balance sheets) and writes their amounts into an open spreadsheet workbook through xcl.
' A sheet named BCtool acts as a map: for each section, column F gives the target sheet, column G
' the column letter and column H the first row. The pick methods keep the four chosen ids
' distinct, and each checkbox handler ties its panel's visibility to its id. SimpleButton27 then
' runs InserisciData, InserisciUltimoCESP and InserisciBilancioN, recalculates, and saves to
' cNomeFile. ID_AZIENDA must be set before any pick, since every pick filters by cIdAzienda.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Treeks.FunzionidiBase
Imports System.IO
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting
Imports Treeks
Imports DevExpress.XtraEditors.Mask


Public Class frmVisValutazioneAzienda
    ''' <summary>
    ''' Path the workbook is saved to after a successful write.
    ''' </summary>
    Private cNomeFile As String = ""
    Private cNomeModello As String = ""
    ''' <summary>
    ''' Company id passed to every selection dialog, so picks are limited to this company.
    ''' </summary>
    Private cIdAzienda As Long = 0

    Private cAziende As New clsAZIENDE
    Private cElab As New clsELABORAZIONI
    Private cImportazioni As New clsIMPORTAZIONI
    Private cBudget As New clsBUDGET

    ''' <summary>
    ''' Ids of the chosen elaborations. Zero means nothing chosen, and the write step skips any
    ''' section whose id is not above zero.
    ''' </summary>
    Private cIdUltimoCESP As Long = 0
    Private cIdBilancioN1 As Long = 0
    Private cIdBilancioN2 As Long = 0
    Private cIdBilancioN3 As Long = 0
    Private cIdBilancioN4 As Long = 0
    Private cIdBudget As Long = 0

    ''' <summary>
    ''' Setting this at once reads the BCtool sheet through ControllaFile, so xcl must already have
    ''' the workbook loaded.
    ''' </summary>
    Public WriteOnly Property NOMEFILE As String
        Set(ByVal value As String)
            cNomeFile = value
            ControllaFile()
        End Set
    End Property

    Public WriteOnly Property NOMEMODELLO As String
        Set(ByVal value As String)
            cNomeModello = value
            Me.Text = cNomeModello
        End Set
    End Property

    ''' <summary>
    ''' Locate positions cAziende on the given record, and AZIENDA is then read from that record for
    ''' the button caption.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA As Long
        Set(ByVal value As Long)
            cIdAzienda = value
            cAziende.Locate(value)

            btnAzienda.Text = cAziende.AZIENDA

        End Set
    End Property

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        intAnno.Value = Now.Year


    End Sub

    ''' <summary>
    ''' Cell A4 = 0 disables the latest CE/SP choice and A9 = 0 disables N-1. This only disables: a
    ''' later call with a nonzero cell does not enable the boxes again, and the N-2 and N-3 boxes
    ''' are not checked here.
    ''' </summary>
    Public Sub ControllaFile()
        xcl.VaiAFoglio("BCtool")
        If xcl.LeggiNumero("A4") = 0 Then
            chkUltimoCESP.Enabled = False

        End If

        If xcl.LeggiNumero("A9") = 0 Then
            chkBilancioN1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Uses BCtool row 3 as a map. F3 names the sheet, and G3 + H3 build the cell address. For
    ''' example, G3 "B" and H3 5 write vData into B5. A G3 of "COLONNA", or one that is blank,
    ''' writes nothing.
    ''' </summary>
    Public Sub InserisciData(ByVal vData As Date)
        Dim vNomeFoglio As String
        Dim vIntestazioneColonna As String
        Dim vNumeroColonna As Int16
        Dim vNomeColonna As String = ""

        xcl.VaiAFoglio("BCTool")

        vNomeFoglio = xcl.LeggiTesto("F3")
        vIntestazioneColonna = xcl.LeggiTesto("G3")

        If vIntestazioneColonna <> "COLONNA" Then


            vNumeroColonna = xcl.LeggiNumero("H3")
            vNomeColonna = vIntestazioneColonna & vNumeroColonna.ToString

            If Len(Trim(vIntestazioneColonna)) > 0 Then
                ' A missing target sheet ends the method silently, with no date written.
                If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
                xcl.ScriviData(vNomeColonna, vData)
            End If

        End If

    End Sub

    Private Sub frmVisValutazioneAzienda_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub btnAzienda_EditValueChanged(sender As Object, e As EventArgs) Handles btnAzienda.EditValueChanged

    End Sub

    ''' <summary>
    ''' Unticking clears the id and caption. Ticking with no id opens the picker. If that pick is
    ''' cancelled, the box stays ticked with id 0, and the confirm step skips it.
    ''' </summary>
    Private Sub chkUltimoCESP_CheckedChanged(sender As Object, e As EventArgs) Handles chkUltimoCESP.CheckedChanged
        panelUltimo.Visible = chkUltimoCESP.Checked
        If Not panelUltimo.Visible Then
            ButtonEdit7.Text = ""
            cIdUltimoCESP = 0
        Else
            If chkUltimoCESP.Checked And cIdUltimoCESP = 0 Then
                SelezionaUltimo()
            End If
        End If


    End Sub

    Private Sub chkBilancioN1_CheckedChanged(sender As Object, e As EventArgs) Handles chkBilancioN1.CheckedChanged
        panelUltimoCESP1.Visible = chkBilancioN1.Checked
        If panelUltimoCESP1.Visible = False Then
            ButtonEdit2.Text = ""
            cIdBilancioN1 = 0
        Else
            If chkBilancioN1.Checked And cIdBilancioN1 = 0 Then
                SelezionaN1()
            End If
        End If

    End Sub

    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        SelezionaN1()

    End Sub

    ''' <summary>
    ''' Shared pick flow: SelezionaPronte shows the dialog for this company, SELEZIONATO and ID
    ''' report the result, and cImportazioni.Locate loads the matching record so its DESCRIZIONE can
    ''' label the field.
    ''' </summary>
    Public Sub SelezionaN1()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO Then
            cImportazioni.Locate(cElab.ID)

            ' A pick equal to the N-2, N-3 or latest CE/SP id is rejected; the previous id and
            ' its description stay.
            If cElab.ID = cIdBilancioN2 Or cElab.ID = cIdBilancioN3 Or cElab.ID = cIdUltimoCESP Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, cApplicationName)
            Else
                cIdBilancioN1 = cElab.ID
                ButtonEdit2.Text = cImportazioni.DESCRIZIONE
            End If
        End If
    End Sub

    Public Sub SelezionaN2()
        cElab.SelezionaPronte(cIdAzienda, True)

        If cElab.SELEZIONATO Then
            cImportazioni.Locate(cElab.ID)
            ' The id is stored before the check, so a rejected pick also drops any N-2 chosen
            ' earlier, unlike SelezionaN1.
            cIdBilancioN2 = cElab.ID

            ' Equality with N-1, N-3 or the latest CE/SP rejects the pick. Ids of 0 never match
            ' here, because a selected import sets a nonzero id first.
            If cIdBilancioN1 = cIdBilancioN2 Or cIdBilancioN2 = cIdBilancioN3 Or cIdBilancioN2 = cIdUltimoCESP Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, cApplicationName)
                cIdBilancioN2 = 0
                ButtonEdit3.Text = ""
            Else

                ButtonEdit3.Text = cImportazioni.DESCRIZIONE
            End If
        End If
    End Sub

    Public Sub SelezionaN3()
        cElab.SelezionaPronte(cIdAzienda, True)

        If cElab.SELEZIONATO Then
            cImportazioni.Locate(cElab.ID)
            ' Same pattern as SelezionaN2: a clash with N-1, N-2 or the latest CE/SP resets N-3 to
            ' 0 and clears its caption.
            cIdBilancioN3 = cElab.ID
            If cIdBilancioN3 = cIdBilancioN2 Or cIdBilancioN3 = cIdBilancioN1 Or cIdBilancioN3 = cIdUltimoCESP Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, cApplicationName)
                cIdBilancioN3 = 0
                ButtonEdit4.Text = ""
            Else

                ButtonEdit4.Text = cImportazioni.DESCRIZIONE
            End If
        End If
    End Sub


    ''' <summary>
    ''' Disposes the workbook without saving, then hides the form with the same Tag "C" used after a
    ''' successful write.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        xWorkBook.Dispose()
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub ButtonEdit3_EditValueChanged(sender As Object, e As EventArgs)

    End Sub


    Private Sub ButtonEdit4_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ButtonEdit5_EditValueChanged(sender As Object, e As EventArgs)

    End Sub


    Private Sub ButtonEdit7_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit7.ButtonClick
        SelezionaUltimo()
    End Sub

    ''' <summary>
    ''' Besides the id, an accepted pick moves the date and year fields to the import's DATA.
    ''' Changing the year relabels the N-1..N-3 checkboxes.
    ''' </summary>
    Public Sub SelezionaUltimo()
        cElab.SelezionaPronte(cIdAzienda, True)

        If cElab.SELEZIONATO Then
            cImportazioni.Locate(cElab.ID)
            cIdUltimoCESP = cElab.ID
            ' Date and year are taken from the pick only when it is accepted.


            If cIdUltimoCESP = cIdBilancioN1 Or cIdUltimoCESP = cIdBilancioN2 Or cIdUltimoCESP = cIdBilancioN3 Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, cApplicationName)
                cIdUltimoCESP = 0
                ButtonEdit7.Text = ""
            Else
                dTData.DateTime = cImportazioni.DATA
                ' For example, an import dated in year Y sets intAnno to Y, and the captions
                ' become Y-1, Y-2 and Y-3.
                intAnno.Value = DateAndTime.Year(cImportazioni.DATA)
                AggiornaLabelAnni()

                ButtonEdit7.Text = cImportazioni.DESCRIZIONE
            End If
        End If
    End Sub

    Private Sub ButtonEdit7_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit7.EditValueChanged

    End Sub

    Private Sub SimpleButton27_Click(sender As Object, e As EventArgs) Handles SimpleButton27.Click
        ' Needs the latest CE/SP box or the N-1 box ticked. Ticking only N-2 or N-3 does nothing.
        If chkUltimoCESP.Checked = False And chkBilancioN1.Checked = False Then
            Exit Sub
        End If

        panelCalcolo.Visible = True
        ' Both buttons stay disabled while writing, because the write loops call
        ' Application.DoEvents, which would otherwise let a second click start again or dispose
        ' the workbook mid-write.
        SimpleButton27.Enabled = False
        SimpleButton3.Enabled = False

        ' There is no Catch. On an error the buttons are re-enabled and the exception carries on
        ' upward, panelCalcolo stays visible, and nothing is saved.
        Try
            ' The date goes in first, from the date field that SelezionaUltimo may have set.
            InserisciData(dTData.DateTime)

            If chkUltimoCESP.Checked And cIdUltimoCESP > 0 Then
                ' chkRettifiche.Checked becomes vSenzaRettifiche. Ticked writes each row's VALORE,
                ' unticked writes IMPORTO.
                InserisciUltimoCESP(chkRettifiche.Checked)
            End If

            If chkBilancioN1.Checked And cIdBilancioN1 > 0 Then
                ' The number is the BCtool row for this year's CE map. InserisciBilancioN adds 5
                ' for SP, so 9, 10 and 11 use rows 14, 15 and 16 for SP.
                InserisciBilancioN(cIdBilancioN1, 9, "Bilancio Anno N-1", chkRettifiche.Checked)

            End If
            If chkBilancioN2.Checked And cIdBilancioN2 > 0 Then
                InserisciBilancioN(cIdBilancioN2, 10, "Bilancio Anno N-2", chkRettifiche.Checked)

            End If
            If chkBilancioN3.Checked And cIdBilancioN3 > 0 Then
                InserisciBilancioN(cIdBilancioN3, 11, "Bilancio Anno N-3", chkRettifiche.Checked)

            End If


            ' A full recalculation runs before saving, so formulas in the saved file reflect the
            ' values just written.
            xWorkBook.CalculateFullRebuild()
            SalvaWorkbook(cNomeFile)

            MsgBox("Inserimento su file completato", MsgBoxStyle.OkOnly, cApplicationName)
            Me.Tag = "C"
            Me.Hide()


        Finally
            SimpleButton27.Enabled = True
            SimpleButton3.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Budget map is BCtool row 19. Each budget row fills twelve adjacent cells from fields
    ''' M01..M12. The SELECT lists the month columns out of order, which does not matter because
    ''' fields are read by name.
    ''' </summary>
    Public Sub InserisciBudget(ByVal vIdBudget As Long, ByVal vTitolo As String)

        Dim vSQL As String = "SELECT        TOP (100) PERCENT dbo.BUDGET_RIGHE.ID, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.TIPO, dbo.BPE_CAT.CATEGORIA, dbo.BUDGET_RIGHE.ID_BPE_PC, dbo.BUDGET_RIGHE.ID_BUDGET, 
                         dbo.BUDGET_RIGHE.M01, dbo.BUDGET_RIGHE.M02, dbo.BUDGET_RIGHE.M04, dbo.BUDGET_RIGHE.M03, dbo.BUDGET_RIGHE.M05, dbo.BUDGET_RIGHE.M06, dbo.BUDGET_RIGHE.M08, dbo.BUDGET_RIGHE.M07, 
                         dbo.BUDGET_RIGHE.M10, dbo.BUDGET_RIGHE.M12, dbo.BUDGET_RIGHE.M11, dbo.BUDGET_RIGHE.M09, dbo.BUDGET_RIGHE.IMPORTO 
FROM            dbo.BPE_CAT RIGHT OUTER JOIN
                         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
                         dbo.BUDGET_RIGHE ON dbo.BPE_PC.ID = dbo.BUDGET_RIGHE.ID_BPE_PC
WHERE        (dbo.BUDGET_RIGHE.ID_BUDGET = " & vIdBudget.ToString & ")
ORDER BY dbo.BPE_PC.ORDINE"

        Dim vNomeFoglio As String
        Dim vIntestazioneColonna As String
        Dim vNumeroColonna As Int16
        Dim vNomeColonna As String = ""

        xcl.VaiAFoglio("BCTool")

        vNomeFoglio = xcl.LeggiTesto("F19")

        vIntestazioneColonna = xcl.LeggiTesto("G19")
        vNumeroColonna = xcl.LeggiNumero("H19")

        ScriviSuFoglioMulticolonna(vSQL, vNomeFoglio, vIntestazioneColonna, vNumeroColonna, vTitolo, 12)

    End Sub
    ''' <summary>
    ''' Runs two passes for one elaboration: CE accounts (BPE_PC.CE = 1) use map row vRiga, and SP
    ''' accounts (BPE_PC.SP = 1) use vRiga + 5. Rows are ordered by BPE_PC.ORDINE, so cells follow
    ''' that order downward.
    ''' </summary>
    Public Sub InserisciBilancioN(ByVal vIdEsportazione As Long, ByVal vRiga As Int16, ByVal vTitolo As String, Optional ByVal vSenzaRettifiche As Boolean = False)

        Dim vSQL As String = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"


        vSQL = vSQL + " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & vIdEsportazione.ToString & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"

        Dim vNomeFoglio As String
        Dim vIntestazioneColonna As String
        Dim vNumeroColonna As Int16
        Dim vNomeColonna As String = ""

        xcl.VaiAFoglio("BCTool")

        vNomeFoglio = xcl.LeggiTesto("F" & vRiga.ToString)


        vIntestazioneColonna = xcl.LeggiTesto("G" & vRiga.ToString)
        vNumeroColonna = xcl.LeggiNumero("H" & vRiga.ToString)

        ' The " CE" or " SP" suffix only labels the progress display.
        ScriviSuFoglio(vSQL, vNomeFoglio, vIntestazioneColonna, vNumeroColonna, vTitolo & " CE", vSenzaRettifiche)

        vSQL = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"


        vSQL = vSQL + " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & vIdEsportazione.ToString & ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"


        xcl.VaiAFoglio("BCTool")

        ' For example, vRiga 10 (N-2) reads the CE map from F10:H10 and the SP map from F15:H15.
        vRiga = vRiga + 5

        vNomeFoglio = xcl.LeggiTesto("F" & vRiga.ToString)
        vIntestazioneColonna = xcl.LeggiTesto("G" & vRiga.ToString)
        vNumeroColonna = xcl.LeggiNumero("H" & vRiga.ToString)

        ScriviSuFoglio(vSQL, vNomeFoglio, vIntestazioneColonna, vNumeroColonna, vTitolo & " SP", vSenzaRettifiche)


    End Sub

    ''' <summary>
    ''' Works like InserisciBilancioN but reads the id from cIdUltimoCESP, not from a parameter, and
    ''' uses fixed map rows 4 (CE) and 5 (SP).
    ''' </summary>
    Public Sub InserisciUltimoCESP(Optional ByVal vSenzaRettifiche As Boolean = False)

        Dim vSQL As String = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"


        vSQL = vSQL + " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdUltimoCESP.ToString & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"

        Dim vNomeFoglio As String
        Dim vIntestazioneColonna As String
        Dim vNumeroColonna As Int16
        Dim vNomeColonna As String = ""

        xcl.VaiAFoglio("BCTool")

        vNomeFoglio = xcl.LeggiTesto("F4")


        vIntestazioneColonna = xcl.LeggiTesto("G4")
        vNumeroColonna = xcl.LeggiNumero("H4")

        ScriviSuFoglio(vSQL, vNomeFoglio, vIntestazioneColonna, vNumeroColonna, "Ultimo CE", vSenzaRettifiche)

        '********************
        '*SP
        vSQL = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"


        vSQL = vSQL + " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdUltimoCESP.ToString & ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"


        xcl.VaiAFoglio("BCTool")

        vNomeFoglio = xcl.LeggiTesto("F5")
        vIntestazioneColonna = xcl.LeggiTesto("G5")
        vNumeroColonna = xcl.LeggiNumero("H5")

        ScriviSuFoglio(vSQL, vNomeFoglio, vIntestazioneColonna, vNumeroColonna, "Ultimo SP", vSenzaRettifiche)


    End Sub


    ''' <summary>
    ''' Writes one value per query row down a single column, starting at vRiga. For example, column
    ''' "D", row "12" and three rows fill D12, D13 and D14. The progress bar is reset before the
    ''' sheet check, so a missing sheet still updates the label and bar but writes nothing.
    ''' </summary>
    Public Sub ScriviSuFoglio(ByVal vSql As String, ByVal vNomeFoglio As String, ByVal vColonna As String, ByVal vRiga As String, ByVal vTitolo As String, Optional ByVal vSenzaRettifiche As Boolean = True)
        Dim mTable As New DataTable

        RiempiDataTable(mTable, vSql)

        lblInserimento.Text = vTitolo

        pb1.EditValue = 0
        pb1.Properties.Maximum = mTable.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub

        Dim mRow As DataRow
        ' vRiga arrives as a string and is converted implicitly to Int16 here.
        Dim rowcount As Int16 = vRiga
        Dim vNomeColonna As String = ""

        For Each mRow In mTable.Rows

            vNomeColonna = vColonna & rowcount.ToString

            ' Despite the parameter name, False writes IMPORTO and True writes VALORE.
            If Not vSenzaRettifiche Then
                xcl.ScriviNumero(vNomeColonna, mRow("IMPORTO"))
            Else
                xcl.ScriviNumero(vNomeColonna, mRow("VALORE"))

            End If


            rowcount = rowcount + 1
            pb1.PerformStep()
            ' Lets the progress bar repaint during long writes. It also processes other input,
            ' which is why the confirm handler disables its buttons.
            Application.DoEvents()

        Next mRow



    End Sub
    ''' <summary>
    ''' For each row, writes fields M01 through M{vColonne} across adjacent columns starting at
    ''' vColonna, then moves down one row.
    ''' </summary>
    Public Sub ScriviSuFoglioMulticolonna(ByVal vSql As String, ByVal vNomeFoglio As String, ByVal vColonna As String, ByVal vRiga As String, ByVal vTitolo As String, ByVal vColonne As Int16)
        Dim mTable As New DataTable

        RiempiDataTable(mTable, vSql)

        lblInserimento.Text = vTitolo

        pb1.EditValue = 0
        pb1.Properties.Maximum = mTable.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub

        Dim mRow As DataRow
        Dim rowcount As Int16 = vRiga
        Dim vNomeColonna As String = ""
        Dim vNumeroColonna As Integer = 0
        Dim vNomeCampo As String

        For Each mRow In mTable.Rows

            For t As Integer = 1 To vColonne
                ' Format(t, "00") gives the two-digit suffix, so t = 3 reads field M03.
                vNomeCampo = "M" & Format(t, "00")
                ' The column letter becomes a number, t - 1 is added, and the result becomes a
                ' letter again, so t = 3 lands two columns right of vColonna.
                vNumeroColonna = xcl.ConvertToNumber(vColonna) + (t - 1)
                vNomeColonna = xcl.ConvertToLetter(vNumeroColonna) & rowcount.ToString
                xcl.ScriviNumero(vNomeColonna, mRow(vNomeCampo))

            Next
            rowcount = rowcount + 1
            pb1.PerformStep()
            Application.DoEvents()

        Next mRow


    End Sub


    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub

    Private Sub intAnno_EditValueChanged(sender As Object, e As EventArgs) Handles intAnno.EditValueChanged
        AggiornaLabelAnni()

    End Sub

    ''' <summary>
    ''' Captions show intAnno minus 1, 2 and 3. It runs on every year change and after an accepted
    ''' latest CE/SP pick.
    ''' </summary>
    Public Sub AggiornaLabelAnni()
        chkBilancioN1.Text = "Bilancio " & (intAnno.Value - 1).ToString
        chkBilancioN2.Text = "Bilancio " & (intAnno.Value - 2).ToString
        chkBilancioN3.Text = "Bilancio " & (intAnno.Value - 3).ToString

    End Sub

    Private Sub Label19_Click(sender As Object, e As EventArgs) Handles Label19.Click

    End Sub

    ''' <summary>
    ''' Same pattern as the other year boxes: unticking clears the N-2 id, and ticking with no id
    ''' opens SelezionaN2.
    ''' </summary>
    Private Sub chkBilancioN2_CheckedChanged(sender As Object, e As EventArgs) Handles chkBilancioN2.CheckedChanged
        panelUltimoCESP2.Visible = chkBilancioN2.Checked
        If panelUltimoCESP2.Visible = False Then
            ButtonEdit3.Text = ""
            cIdBilancioN2 = 0
        Else
            If chkBilancioN2.Checked And cIdBilancioN2 = 0 Then
                SelezionaN2()
            End If
        End If

    End Sub

    Private Sub ButtonEdit3_EditValueChanged_1(sender As Object, e As EventArgs) Handles ButtonEdit3.EditValueChanged

    End Sub

    Private Sub ButtonEdit3_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit3.ButtonClick
        SelezionaN2()
    End Sub

    Private Sub ButtonEdit4_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit4.ButtonClick
        SelezionaN3()
    End Sub

    ''' <summary>
    ''' Same pattern for N-3: unticking clears its id and caption, and ticking with no id opens
    ''' SelezionaN3.
    ''' </summary>
    Private Sub chkBilancioN3_CheckedChanged(sender As Object, e As EventArgs) Handles chkBilancioN3.CheckedChanged
        panelUltimoCESP3.Visible = chkBilancioN3.Checked
        If panelUltimoCESP3.Visible = False Then
            ButtonEdit4.Text = ""
            cIdBilancioN3 = 0
        Else
            If chkBilancioN3.Checked And cIdBilancioN3 = 0 Then
                SelezionaN3()
            End If
        End If

    End Sub
End Class
