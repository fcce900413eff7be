' Copies accounting figures from the database into an open spreadsheet template and saves it.
' Setting NOMEFILE reads the control sheet "BCtool" and disables the checkboxes whose flag cells
' are zero. Setting ID_AZIENDA fixes the company that every picker filters on, and the column
' offset cParametro1 that is added to the target columns. The user then chooses up to five
' distinct elaborations (the latest CE/SP and four prior years) plus a budget, and the run button
' writes each chosen set where the control sheet says, recalculates, saves to cNomeFile and hides
' the form with Tag "C". ID_AZIENDA must be set before any selection or write, because both read
' cIdAzienda and cParametro1.
Imports DevExpress.Utils

Public Class XDHTTR1

    ''' <summary>
    ''' Path handed to SalvaWorkbook once a write completes; assigning it through NOMEFILE also runs
    ''' ControllaFile.
    ''' </summary>
    Dim cNomeFile As String = ""
    Dim cNomeModello As String = ""
    ''' <summary>
    ''' Company key passed to every picker (SelezionaPronte, SelezionaLimitato), so a value of 0
    ''' opens the pickers with no company set.
    ''' </summary>
    Dim cIdAzienda As Long = 0

    Dim cAziende As New clsAZIENDE
    Dim cElab As New clsELABORAZIONI
    Dim cImportazioni As New clsIMPORTAZIONI
    Dim cBudget As New clsBUDGET

    ''' <summary>
    ''' Selected elaboration IDs for each slot, where 0 means "nothing chosen". The Seleziona*
    ''' methods keep the five non-budget IDs mutually distinct, and the run button skips any slot
    ''' still at 0 even if its box is ticked.
    ''' </summary>
    Dim cIdUltimoCESP As Long = 0
    Dim cIdBilancioN1 As Long = 0
    Dim cIdBilancioN2 As Long = 0
    Dim cIdBilancioN3 As Long = 0
    Dim cIdBilancioN4 As Long = 0
    ''' <summary>
    ''' Budget ID set by ButtonEdit6; it is not checked against the other slots because it refers to
    ''' a different record set.
    ''' </summary>
    Dim cIdBudget As Long = 0

    ''' <summary>
    ''' Column shift read from the company's PAR01 and added to every CE/SP target column;
    ''' InserisciBudget does not apply it.
    ''' </summary>
    Dim cParametro1 As Short = 0

    ''' <summary>
    ''' Assigning this runs ControllaFile immediately, which reads through xcl, so the workbook must
    ''' already be open when the caller sets it.
    ''' </summary>
    Public WriteOnly Property NOMEFILE() As String
        Set(ByVal Value As String)
            cNomeFile = Value
            ControllaFile()
        End Set
    End Property


    Public WriteOnly Property NOMEMODELLO() As String
        Set(ByVal Value As String)
            cNomeModello = Value
            ' The model name becomes the window caption.
            Text = cNomeModello
        End Set
    End Property

    Public WriteOnly Property ID_AZIENDA() As Long
        Set(ByVal Value As Long)
            cIdAzienda = Value
            cAziende.Locate(Value)
            btnAzienda.Text = cAziende.AZIENDA
            ' If reading PAR01 throws, the offset falls back to 0 and data goes to the columns
            ' exactly as written on the control sheet.
            Try
                cParametro1 = cAziende.PAR01
            Catch ex As Exception
                cParametro1 = 0
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Reads numeric flags in column A of the control sheet: A4 for the latest CE/SP, A9 to A12 for
    ''' the four prior years, A19 for the budget. A zero disables the matching checkbox. Nothing
    ''' here re-enables a box, so one disabled by an earlier file stays disabled on this instance.
    ''' </summary>
    Sub ControllaFile()
        Dim vCostante As Double

        xcl.VaiAFoglio("BCtool")

        vCostante = xcl.LeggiNumero("A4")
        If vCostante = 0 Then
            chkUltimoCESP.Enabled = False
        End If

        vCostante = xcl.LeggiNumero("A9")
        If vCostante = 0 Then
            chkBilancioN1.Enabled = False
        End If

        vCostante = xcl.LeggiNumero("A10")
        If vCostante = 0 Then
            chkBilancioN2.Enabled = False
        End If

        vCostante = xcl.LeggiNumero("A11")
        If vCostante = 0 Then
            chkBilancioN3.Enabled = False
        End If

        vCostante = xcl.LeggiNumero("A12")
        If vCostante = 0 Then
            chkBilancioN4.Enabled = False
        End If

        vCostante = xcl.LeggiNumero("A19")
        If vCostante = 0 Then
            chkBudget.Enabled = False
        End If


    End Sub

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        intAnno.Value = Convert.ToInt32(Now.Year)

    End Sub

    Private Sub btnAzienda_EditValueChanged(sender As Object, e As EventArgs) Handles btnAzienda.EditValueChanged

    End Sub

    ''' <summary>
    ''' Each slot checkbox follows the same pattern: unticking hides the panel and clears the chosen
    ''' ID, so a stale selection can never be written. Ticking an empty slot opens the picker at
    ''' once.
    ''' </summary>
    Private Sub chkUltimoCESP_CheckedChanged(sender As Object, e As EventArgs) Handles chkUltimoCESP.CheckedChanged
        panelUltimo.Visible = chkUltimoCESP.Checked
        If panelUltimo.Visible = False Then
            ButtonEdit7.Text = ""
            cIdUltimoCESP = 0
        Else
            ' A slot that already has an ID (ticked again after a programmatic change) keeps it
            ' instead of reopening the picker.
            If chkUltimoCESP.Checked = True And cIdUltimoCESP = 0 Then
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
            If chkBilancioN1.Checked = True And cIdBilancioN1 = 0 Then
                SelezionaN1()
            End If
        End If
    End Sub

    Private Sub chkBilancioN2_CheckedChanged(sender As Object, e As EventArgs) Handles chkBilancioN2.CheckedChanged
        panelUltimoCESP2.Visible = chkBilancioN2.Checked
        If panelUltimoCESP2.Visible = False Then
            ButtonEdit3.Text = ""
            cIdBilancioN2 = 0
        Else
            If chkBilancioN2.Checked = True And cIdBilancioN2 = 0 Then
                SelezionaN2()
            End If
        End If
    End Sub

    Private Sub chkBilancioN3_CheckedChanged(sender As Object, e As EventArgs) Handles chkBilancioN3.CheckedChanged
        panelUltimoCESP3.Visible = chkBilancioN3.Checked
        If panelUltimoCESP3.Visible = False Then
            ButtonEdit4.Text = ""
            cIdBilancioN3 = 0
        Else
            If chkBilancioN3.Checked = True And cIdBilancioN3 = 0 Then
                SelezionaN3()
            End If
        End If
    End Sub

    Private Sub chkBilancioN4_CheckedChanged(sender As Object, e As EventArgs) Handles chkBilancioN4.CheckedChanged
        panelUltimoCESP4.Visible = chkBilancioN4.Checked
        If panelUltimoCESP4.Visible = False Then
            ButtonEdit5.Text = ""
            cIdBilancioN4 = 0
        Else
            If chkBilancioN4.Checked = True And cIdBilancioN4 = 0 Then
                SelezionaN4()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other slots, ticking the budget does not open a picker; the user must press
    ''' ButtonEdit6, otherwise cIdBudget stays 0 and the budget is skipped.
    ''' </summary>
    Private Sub chkBudget_CheckedChanged(sender As Object, e As EventArgs) Handles chkBudget.CheckedChanged
        panelBudget.Visible = chkBudget.Checked
        If panelBudget.Visible = False Then
            ButtonEdit6.Text = ""
            cIdBudget = 0
        End If
    End Sub

    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        SelezionaN1()
    End Sub

    ''' <summary>
    ''' Opens the list of ready elaborations for the company and stores the pick in the N-1 slot.
    ''' The description comes from the import record located with the same ID. If the ID is already
    ''' held by another slot, the pick is rejected: with N-2 holding 57, choosing 57 here shows the
    ''' warning, resets N-1 to 0 and blanks the box, so the run button skips N-1.
    ''' </summary>
    Sub SelezionaN1()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO Then
            ' The elaboration ID is used directly as the key into the imports table to fetch the
            ' description shown to the user.
            cImportazioni.Locate(cElab.ID)
            cIdBilancioN1 = cElab.ID
            If cIdBilancioN1 = cIdBilancioN2 Or cIdBilancioN1 = cIdBilancioN3 Or cIdBilancioN1 = cIdBilancioN4 Or cIdBilancioN1 = cIdUltimoCESP Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, cApplicationName)
                cIdBilancioN1 = 0
                ButtonEdit2.Text = ""
            Else
                ButtonEdit2.Text = cImportazioni.DESCRIZIONE
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancel disposes the workbook and hides the form. Tag "C" is also set after a successful
    ''' write, so the caller cannot tell cancel from completion by Tag alone.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        xWorkBook.Dispose()
        Tag = "C"
        Hide()
    End Sub

    Private Sub ButtonEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit3.EditValueChanged

    End Sub

    Private Sub ButtonEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit4.EditValueChanged

    End Sub

    Private Sub ButtonEdit4_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit4.ButtonClick
        SelezionaN3()
    End Sub

    ''' <summary>
    ''' Same selection and duplicate rule as SelezionaN1, applied to the N-3 slot and ButtonEdit4.
    ''' </summary>
    Sub SelezionaN3()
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
    End Sub

    Private Sub ButtonEdit5_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit5.EditValueChanged

    End Sub

    Private Sub ButtonEdit5_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit5.ButtonClick
        SelezionaN4()
    End Sub

    ''' <summary>
    ''' Same selection and duplicate rule as SelezionaN1, applied to the N-4 slot and ButtonEdit5.
    ''' </summary>
    Sub SelezionaN4()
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
    End Sub

    Private Sub ButtonEdit7_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit7.ButtonClick
        SelezionaUltimo()
    End Sub
    ''' <summary>
    ''' Same selection and duplicate rule as SelezionaN1, applied to the latest-elaboration slot,
    ''' which is compared against all four prior-year IDs.
    ''' </summary>
    Sub SelezionaUltimo()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO Then
            cImportazioni.Locate(cElab.ID)
            cIdUltimoCESP = cElab.ID
            If cIdUltimoCESP = cIdBilancioN1 Or cIdUltimoCESP = cIdBilancioN3 Or cIdUltimoCESP = cIdBilancioN4 Or cIdUltimoCESP = cIdBilancioN2 Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, cApplicationName)
                cIdUltimoCESP = 0
                ButtonEdit7.Text = ""
            Else
                ButtonEdit7.Text = cImportazioni.DESCRIZIONE
            End If
        End If

    End Sub

    Private Sub ButtonEdit3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit3.ButtonClick
        SelezionaN2()
    End Sub

    ''' <summary>
    ''' Same selection and duplicate rule as SelezionaN1, applied to the N-2 slot and ButtonEdit3.
    ''' </summary>
    Sub SelezionaN2()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO Then
            cImportazioni.Locate(cElab.ID)
            cIdBilancioN2 = cElab.ID
            If cIdBilancioN2 = cIdBilancioN1 Or cIdBilancioN2 = cIdBilancioN3 Or cIdBilancioN2 = cIdBilancioN4 Or cIdBilancioN2 = cIdUltimoCESP Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, cApplicationName)
                cIdBilancioN2 = 0
                ButtonEdit3.Text = ""
            Else
                ButtonEdit3.Text = cImportazioni.DESCRIZIONE
            End If
        End If
    End Sub

    Private Sub ButtonEdit7_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit7.EditValueChanged

    End Sub

    Private Sub SimpleButton27_Click(sender As Object, e As EventArgs) Handles SimpleButton27.Click
        ' With nothing ticked, the method returns before showing progress or touching the
        ' workbook.
        If chkUltimoCESP.Checked = False And chkBilancioN1.Checked = False And chkBilancioN2.Checked = False And chkBilancioN3.Checked = False And chkBilancioN4.Checked = False And chkBudget.Checked = False Then
            Exit Sub
        End If

        panelCalcolo.Visible = True


        ' Both buttons are disabled because Application.DoEvents runs inside the write loops and
        ' could otherwise let a second click start another pass or dispose the workbook mid-write.
        ' The Finally block re-enables them. There is no Catch, so any error still reaches the
        ' caller after that.
        SimpleButton27.Enabled = False
        SimpleButton3.Enabled = False
        Try
            If chkUltimoCESP.Checked = True Then
                If cIdUltimoCESP > 0 Then
                    ' chkRettifiche is passed as vSenzaRettifiche: ticked writes the VALORE
                    ' column, unticked writes IMPORTO.
                    InserisciUltimoCESP(chkRettifiche.Checked)
                End If
            End If
            If chkBilancioN1.Checked = True Then
                If cIdBilancioN1 > 0 Then
                    ' The number is the control-sheet row holding the CE target (F sheet, G
                    ' column, H start row); the SP target is five rows lower. For N-1, CE comes
                    ' from row 9 and SP from row 14; for N-4, from rows 12 and 17. These rows line
                    ' up with the A9 to A12 flags read in ControllaFile.
                    InserisciBilancioN(cIdBilancioN1, 9, "Bilancio Anno N-1", chkRettifiche.Checked)
                End If
            End If
            If chkBilancioN2.Checked = True Then
                If cIdBilancioN2 > 0 Then
                    InserisciBilancioN(cIdBilancioN2, 10, "Bilancio Anno N-2", chkRettifiche.Checked)
                End If
            End If
            If chkBilancioN3.Checked = True Then
                If cIdBilancioN3 > 0 Then
                    InserisciBilancioN(cIdBilancioN3, 11, "Bilancio Anno N-3", chkRettifiche.Checked)
                End If
            End If
            If chkBilancioN4.Checked = True Then
                If cIdBilancioN4 > 0 Then
                    InserisciBilancioN(cIdBilancioN4, 12, "Bilancio Anno N-4", chkRettifiche.Checked)
                End If
            End If
            If chkBudget.Checked = True Then
                If cIdBudget > 0 Then
                    InserisciBudget(cIdBudget, "Budget")
                End If
            End If

            ' A full rebuild recalculates every formula that depends on the written cells before
            ' the file is saved.
            xWorkBook.CalculateFullRebuild()
            SalvaWorkbook(cNomeFile)
            MsgBox("Inserimento su file completato", vbOKOnly, cApplicationName)
            Tag = "C"
            Hide()
        Finally
            SimpleButton27.Enabled = True
            SimpleButton3.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Writes the year as a number to the cell named on control-sheet row 3 (sheet in F3, column in
    ''' G3, row in H3). It does nothing when G3 still holds the literal text "COLONNA".
    ''' </summary>
    Sub InserisciData(ByVal vAnno As Integer)
        Dim vNomefoglio As String
        Dim vColonna As String
        Dim vRiga As Short
        Dim vCella As String = ""

        xcl.VaiAFoglio("BCTool")
        vNomefoglio = xcl.LeggiTesto("F3")
        vColonna = xcl.LeggiTesto("G3")
        If vColonna <> "COLONNA" Then
            vRiga = xcl.LeggiNumero("H3")
            vCella = vColonna + vRiga.ToString()
            If Len(Trim(vCella)) > 0 Then
                xcl.VaiAFoglio(vNomefoglio)
                xcl.ScriviNumero(vCella, vAnno)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Loads the budget rows with their twelve monthly amounts and writes them as a 12-column block
    ''' at the target in F19/G19/H19. One spreadsheet row is written per budget row, in account
    ''' order.
    ''' </summary>
    Sub InserisciBudget(ByVal vIdBudget As Long, vTitolo As String)
        Dim vSql As String

        ' The right outer joins keep every budget row even when its account or category is
        ' missing. Those rows then have a NULL ORDINE, which SQL Server sorts first, so they land
        ' at the top of the block.
        vSql = "SELECT        TOP (100) PERCENT dbo.BUDGET_RIGHE.ID, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.TIPO, dbo.BPE_CAT.CATEGORIA, dbo.BUDGET_RIGHE.ID_BPE_PC, dbo.BUDGET_RIGHE.ID_BUDGET, 
                         dbo.BUDGET_RIGHE.M01, dbo.BUDGET_RIGHE.M02, dbo.BUDGET_RIGHE.M04, dbo.BUDGET_RIGHE.M03, dbo.BUDGET_RIGHE.M05, dbo.BUDGET_RIGHE.M06, dbo.BUDGET_RIGHE.M08, dbo.BUDGET_RIGHE.M07, 
                         dbo.BUDGET_RIGHE.M10, dbo.BUDGET_RIGHE.M12, dbo.BUDGET_RIGHE.M11, dbo.BUDGET_RIGHE.M09, dbo.BUDGET_RIGHE.IMPORTO 
FROM            dbo.BPE_CAT RIGHT OUTER JOIN
                         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
                         dbo.BUDGET_RIGHE ON dbo.BPE_PC.ID = dbo.BUDGET_RIGHE.ID_BPE_PC
WHERE        (dbo.BUDGET_RIGHE.ID_BUDGET = " + vIdBudget.ToString + ")
ORDER BY dbo.BPE_PC.ORDINE"

        Dim vNomeFoglio As String, vColonna As String, vRiga As Short
        xcl.VaiAFoglio("BCTool")
        vNomeFoglio = xcl.LeggiTesto("F19")
        vColonna = xcl.LeggiTesto("G19")
        vRiga = xcl.LeggiNumero("H19")

        ScriviSuFoglioMulticolonna(vSql, vNomeFoglio, vColonna, vRiga, vTitolo, 12)


    End Sub

    ''' <summary>
    ''' Writes one elaboration twice: first the accounts flagged CE, then those flagged SP. Each set
    ''' goes to the target read from control-sheet row vRiga and row vRiga+5, shifted right by
    ''' cParametro1 columns.
    ''' </summary>
    Sub InserisciBilancioN(ByVal vIdEsportazione As Long, ByVal vRiga As Short, ByVal vTitolo As String, Optional ByVal vSenzaRettifiche As Boolean = False)
        Dim cSql As String

        cSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"


        cSql = cSql + " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " + vIdEsportazione.ToString + ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"
        Dim vNomeFoglio As String, vColonna As String, vSRiga As Short
        xcl.VaiAFoglio("BCTool")
        vNomeFoglio = xcl.LeggiTesto("F" + vRiga.ToString)
        vColonna = xcl.LeggiTesto("G" + vRiga.ToString)
        Dim vNumeroColonna As Short
        ' The column letter is turned into a number, shifted by the company offset and turned back
        ' into a letter. With an offset of 0, the G cell is used as written.
        vNumeroColonna = xcl.ConvertToNumber(vColonna) + cParametro1
        vColonna = xcl.ConvertToLetter(vNumeroColonna)
        ' H holds the first spreadsheet row; ScriviSuFoglio then moves down one row per account.
        vSRiga = xcl.LeggiNumero("H" + vRiga.ToString)

        ScriviSuFoglio(cSql, vNomeFoglio, vColonna, vSRiga, vTitolo + " CE", vSenzaRettifiche)

        cSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"

        cSql = cSql + " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " + vIdEsportazione.ToString + ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"
        xcl.VaiAFoglio("BCTool")



        ' The SP target row sits five rows below the CE one on the control sheet; this reuses the
        ' parameter as the control-row index.
        vRiga = vRiga + 5
        vNomeFoglio = xcl.LeggiTesto("F" + vRiga.ToString)
        vColonna = xcl.LeggiTesto("G" + vRiga.ToString)
        vNumeroColonna = xcl.ConvertToNumber(vColonna) + cParametro1
        vColonna = xcl.ConvertToLetter(vNumeroColonna)
        vSRiga = xcl.LeggiNumero("H" + vRiga.ToString)

        ScriviSuFoglio(cSql, vNomeFoglio, vColonna, vSRiga, vTitolo + " SP", vSenzaRettifiche)

    End Sub
    ''' <summary>
    ''' Same CE-then-SP write as InserisciBilancioN for the latest elaboration. It reads
    ''' cIdUltimoCESP directly and takes its targets from the adjacent control rows 4 (CE) and 5
    ''' (SP) instead of rows five apart.
    ''' </summary>
    Sub InserisciUltimoCESP(Optional ByVal vSenzaRettifiche As Boolean = False)

        Dim cSql As String

        cSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"

        cSql = cSql + " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " + cIdUltimoCESP.ToString + ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"


        Dim vNomeFoglio As String, vColonna As String
        xcl.VaiAFoglio("BCTool")
        vNomeFoglio = xcl.LeggiTesto("F4")
        vColonna = xcl.LeggiTesto("G4")
        Dim vNumeroColonna As Short
        vNumeroColonna = xcl.ConvertToNumber(vColonna) + cParametro1
        vColonna = xcl.ConvertToLetter(vNumeroColonna)
        Dim vSRiga As Short
        vSRiga = xcl.LeggiNumero("H4")
        ScriviSuFoglio(cSql, vNomeFoglio, vColonna, vSRiga, "Ultimo CE", vSenzaRettifiche)

        cSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"

        cSql = cSql + " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " + cIdUltimoCESP.ToString + ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"
        xcl.VaiAFoglio("BCTool")
        vNomeFoglio = xcl.LeggiTesto("F5")
        vColonna = xcl.LeggiTesto("G5")
        vNumeroColonna = xcl.ConvertToNumber(vColonna) + cParametro1
        vColonna = xcl.ConvertToLetter(vNumeroColonna)
        vSRiga = xcl.LeggiNumero("H5")
        ScriviSuFoglio(cSql, vNomeFoglio, vColonna, vSRiga, "Ultimo SP", vSenzaRettifiche)


    End Sub
    ''' <summary>
    ''' Runs the query and writes one value per result row down a single column, starting at
    ''' vColonna and vRiga, while driving the progress bar. vRiga arrives as a String and is
    ''' converted to Short, so the start row must be numeric and at most 32767.
    ''' </summary>
    Sub ScriviSuFoglio(ByVal vSql As String, ByVal vNomeFoglio As String, ByVal vColonna As String, ByVal vRiga As String, vTitolo As String, Optional ByVal vSenzaRettifiche As Boolean = True)
        Dim Riga As DataRow
        Dim dt1 As New DataTable
        RiempiDataTable(dt1, vSql)

        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = dt1.Rows.Count()
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        ' If the target sheet cannot be selected, the method returns without writing anything. The
        ' caller carries on with the next set and still saves.
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        Dim vRigaExcel As Short = vRiga
        Dim vCella As String = ""
        For Each Riga In dt1.Rows
            vCella = vColonna + vRigaExcel.ToString()


            ' False writes IMPORTO, true writes VALORE. Both callers pass the flag explicitly, so
            ' the default of True here does not apply to them.
            If vSenzaRettifiche = False Then
                xcl.ScriviNumero(vCella, Riga("IMPORTO"))
            Else
                xcl.ScriviNumero(vCella, Riga("VALORE"))
            End If
            vRigaExcel = vRigaExcel + 1

            pb1.PerformStep()
            ' Pumps messages so the label and progress bar repaint during long writes.
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Like ScriviSuFoglio, but each result row fills vColonne adjacent cells. Field M01 goes to
    ''' the start column, M02 to the column number one higher, and so on up to Mnn at start plus
    ''' vColonne minus 1; the next record moves down one row. vColonne must not exceed 12, because
    ''' the query returns only M01 to M12.
    ''' </summary>
    Sub ScriviSuFoglioMulticolonna(ByVal vSql As String, ByVal vNomeFoglio As String, ByVal vColonna As String, ByVal vRiga As String, vTitolo As String, vColonne As Short)
        Dim Riga As DataRow
        Dim dt1 As New DataTable
        RiempiDataTable(dt1, vSql)

        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = dt1.Rows.Count()
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        Dim vRigaExcel As Short = vRiga
        Dim vCella As String = ""
        Dim vColonnaLettera As String
        Dim vNumColonna As Integer = 0
        Dim vColonnaNumero As String
        For Each Riga In dt1.Rows
            For i As Integer = 1 To vColonne
                ' Format with "00" builds the field names M01 to M12, which match the budget
                ' query's month columns.
                vColonnaNumero = "M" + Format(i, "00")
                vNumColonna = xcl.ConvertToNumber(vColonna) + i - 1
                vColonnaLettera = xcl.ConvertToLetter(vNumColonna)
                vCella = vColonnaLettera + vRigaExcel.ToString()
                xcl.ScriviNumero(vCella, Riga(vColonnaNumero))
            Next
            vRigaExcel = vRigaExcel + 1

            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub


    Private Sub ButtonEdit6_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit6.EditValueChanged

    End Sub

    ''' <summary>
    ''' The budget picker is limited to the current company. The box shows the budget's year, not a
    ''' description.
    ''' </summary>
    Private Sub ButtonEdit6_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit6.ButtonClick
        cBudget.SelezionaLimitato(cIdAzienda)
        If cBudget.SELEZIONATO Then
            cIdBudget = cBudget.ID
            ButtonEdit6.Text = cBudget.ANNO.ToString()
        End If
    End Sub

    Private Sub intAnno_EditValueChanged(sender As Object, e As EventArgs) Handles intAnno.EditValueChanged
        AggiornaLabelAnni()

    End Sub
    ''' <summary>
    ''' Captions are relative to the reference year: if intAnno is Y, the boxes read Y-1 down to
    ''' Y-4, matching the N-1 to N-4 slots.
    ''' </summary>
    Sub AggiornaLabelAnni()
        chkBilancioN1.Text = "Bilancio " + (intAnno.Value - 1).ToString()
        chkBilancioN2.Text = "Bilancio " + (intAnno.Value - 2).ToString()
        chkBilancioN3.Text = "Bilancio " + (intAnno.Value - 3).ToString()
        chkBilancioN4.Text = "Bilancio " + (intAnno.Value - 4).ToString()
    End Sub


    Private Sub XDHTTR1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub
End Class
