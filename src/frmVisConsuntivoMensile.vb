' Copies rows from ELABORAZIONI_RIGHE for up to twelve chosen months, and optionally one budget,
' into a spreadsheet workbook, then recalculates it and saves it to cNomeFile. Each month has a
' check box, a panel and a picker. A pick stores an ID in that month's cIdMxx field and shows its
' description; the budget picker does the same for cIdBudget. The run button writes the year
' first, then each checked month that has an ID, then the budget. Each write step reads a target
' sheet, a start column and a start row from columns F, G and H of one row of the BCTool sheet,
' then fills a DataTable from SQL and writes one spreadsheet row per record while a progress bar
' advances. The pickers use whatever cIdAzienda holds when they open, which is 0 until ID_AZIENDA
' is set.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils

Public Class frmVisConsuntivoMensile
#Region "Dichiarazioni"
    ''' <summary>
    ''' Path the workbook is saved to by SalvaWorkbook at the end of a successful run; assigned
    ''' through NOMEFILE.
    ''' </summary>
    Dim cNomeFile As String = ""
    Dim cNomeModello As String = ""
    ''' <summary>
    ''' Company key passed to every picker and to the budget selection; stays 0 until ID_AZIENDA is
    ''' assigned.
    ''' </summary>
    Dim cIdAzienda As Long = 0
    Dim cAziende As New clsAZIENDE
    Dim cElab As New clsELABORAZIONI
    Dim cImportazioni As New clsIMPORTAZIONI
    Dim cBudget As New clsBUDGET


    ''' <summary>
    ''' Selected IDs for January through December. A value of 0 means nothing is chosen, and the run
    ''' button skips any month whose ID is 0, even when its box is checked.
    ''' </summary>
    Dim cIdM01 As Long = 0
    Dim cIdM02 As Long = 0
    Dim cIdM03 As Long = 0
    Dim cIdM04 As Long = 0
    Dim cIdM05 As Long = 0
    Dim cIdM06 As Long = 0
    Dim cIdM07 As Long = 0
    Dim cIdM08 As Long = 0
    Dim cIdM09 As Long = 0
    Dim cIdM10 As Long = 0
    Dim cIdM11 As Long = 0
    Dim cIdM12 As Long = 0
    ''' <summary>
    ''' Selected budget ID, with the same 0 convention as the month IDs.
    ''' </summary>
    Dim cIdBudget As Long = 0

    ''' <summary>
    ''' Setting the file name also calls ControllaFile, which points xcl at the BCtool configuration
    ''' sheet.
    ''' </summary>
    WriteOnly Property NOMEFILE As String
        Set(value As String)
            cNomeFile = value
            ControllaFile()
        End Set
    End Property
    ''' <summary>
    ''' The model name is used for the window caption only.
    ''' </summary>
    WriteOnly Property NOMEMODELLO As String
        Set(value As String)
            cNomeModello = value
            Me.Text = cNomeModello
        End Set
    End Property
    ''' <summary>
    ''' Locates the company record so its name can be shown on btnAzienda; the key itself is kept
    ''' for the pickers.
    ''' </summary>
    WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
            cAziende.Locate(value)
            btnAzienda.Text = cAziende.AZIENDA
        End Set
    End Property
#End Region
    ''' <summary>
    ''' The Boolean returned by VaiAFoglio is ignored here, whereas the write methods stop when it
    ''' is False.
    ''' </summary>
    Public Sub ControllaFile()
        xcl.VaiAFoglio("BCtool")
    End Sub
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Defaults to the current year; InserisciAnno writes whatever intAnno holds when the run
        ' starts.
        intAnno.Value = Now.Year
        ' Aggiungere il codice di inizializzazione dopo la chiamata InitializeComponent().

    End Sub

    Private Sub btnAzienda_EditValueChanged(sender As Object, e As EventArgs) Handles btnAzienda.EditValueChanged

    End Sub

    ''' <summary>
    ''' Unchecking hides the panel and clears both text and ID, so a later run skips the budget.
    ''' Checking with no ID opens the picker at once; cancelling it leaves the box checked with ID
    ''' 0, which the run also skips.
    ''' </summary>
    Private Sub chkBudget_CheckedChanged(sender As Object, e As EventArgs) Handles chkBudget.CheckedChanged
        panelBudget.Visible = chkBudget.Checked
        If panelBudget.Visible = False Then
            ButtonEdit6.Text = ""
            cIdBudget = 0
        Else
            If chkBudget.Checked And cIdBudget = 0 Then
                SelezionaBudget()
            End If

        End If
    End Sub

    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        SelezionaM02()
    End Sub
    ''' <summary>
    ''' Opens the picker for the current company. Only on a confirmed pick does it store cElab.ID
    ''' and show the description that cImportazioni finds for the same ID, so cancelling keeps the
    ''' previous choice. Every month repeats this pattern with its own ID field and text box.
    ''' </summary>
    Public Sub SelezionaM02()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdM02 = cElab.ID
            ButtonEdit2.Text = cImportazioni.DESCRIZIONE
        End If
    End Sub

    ''' <summary>
    ''' Cancel path: disposes the workbook and hides the form with Tag "C", the same Tag the run
    ''' button sets after saving.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        xWorkBook.Dispose()
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub ButtonEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit3.EditValueChanged

    End Sub

    Private Sub ButtonEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit4.EditValueChanged

    End Sub

    Private Sub ButtonEdit4_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit4.ButtonClick
        SelezionaM04()

    End Sub
    Public Sub SelezionaM04()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdM04 = cElab.ID

            ButtonEdit4.Text = cImportazioni.DESCRIZIONE
        End If

    End Sub
    Private Sub ButtonEdit5_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit5.EditValueChanged

    End Sub

    Private Sub ButtonEdit5_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit5.ButtonClick
        SelezionaM05()
    End Sub
    Public Sub SelezionaM05()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdM05 = cElab.ID
            ButtonEdit5.Text = cImportazioni.DESCRIZIONE
        End If

    End Sub

    ''' <summary>
    ''' Months 6 to 12 show their choice in ButtonEdit8 to ButtonEdit14 in order, while months 1 to
    ''' 5 use ButtonEdit7, 2, 3, 4 and 5.
    ''' </summary>
    Public Sub SelezionaM06()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdM06 = cElab.ID
            ButtonEdit8.Text = cImportazioni.DESCRIZIONE
        End If
    End Sub
    Public Sub SelezionaM07()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdM07 = cElab.ID
            ButtonEdit9.Text = cImportazioni.DESCRIZIONE
        End If
    End Sub
    Public Sub SelezionaM08()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdM08 = cElab.ID
            ButtonEdit10.Text = cImportazioni.DESCRIZIONE
        End If
    End Sub
    Public Sub SelezionaM09()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdM09 = cElab.ID
            ButtonEdit11.Text = cImportazioni.DESCRIZIONE
        End If
    End Sub
    Public Sub SelezionaM10()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdM10 = cElab.ID
            ButtonEdit12.Text = cImportazioni.DESCRIZIONE
        End If
    End Sub
    Public Sub SelezionaM11()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdM11 = cElab.ID
            ButtonEdit13.Text = cImportazioni.DESCRIZIONE
        End If
    End Sub
    Public Sub SelezionaM12()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdM12 = cElab.ID
            ButtonEdit14.Text = cImportazioni.DESCRIZIONE
        End If
    End Sub

    Private Sub ButtonEdit7_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit7.ButtonClick
        SelezionaM01()
    End Sub
    ''' <summary>
    ''' January's ID is also the one InserisciUltimoCESP reads.
    ''' </summary>
    Public Sub SelezionaM01()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdM01 = cElab.ID
            ButtonEdit7.Text = cImportazioni.DESCRIZIONE
        End If
    End Sub

    Private Sub ButtonEdit3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit3.ButtonClick
        SelezionaM03()
    End Sub

    Public Sub SelezionaM03()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdM03 = cElab.ID

            ButtonEdit3.Text = cImportazioni.DESCRIZIONE
        End If

    End Sub
    Private Sub ButtonEdit7_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit7.EditValueChanged

    End Sub
    ''' <summary>
    ''' Run button. It returns at once when no month and no budget is checked, before any UI state
    ''' changes.
    ''' </summary>
    Private Sub SimpleButton27_Click(sender As Object, e As EventArgs) Handles SimpleButton27.Click
        If chkM01.Checked = False And chkM02.Checked = False And chkM03.Checked = False And chkM04.Checked = False _
        And chkM05.Checked = False And chkM06.Checked = False And chkM07.Checked = False And chkM08.Checked = False _
        And chkM09.Checked = False And chkM10.Checked = False And chkM11.Checked = False And chkM12.Checked = False _
        And chkBudget.Checked = False Then
            Exit Sub
        End If
        ' Both buttons are disabled because the write loops call Application.DoEvents. Otherwise a
        ' second click could start another run, or the cancel button could dispose the workbook
        ' mid-write.
        panelCalcolo.Visible = True
        SimpleButton27.Enabled = False
        SimpleButton3.Enabled = False

        Try
            ' The year is written first. Each month call then passes its BCTool configuration row:
            ' 9 for January up to 20 for December, so month k reads row k + 8.
            InserisciAnno(intAnno.Value)

            If chkM01.Checked = True And cIdM01 > 0 Then
                ' chkRettifiche.Checked is passed as vSenzaRettifiche, which makes ScriviSuFoglio
                ' write VALORE instead of IMPORTO.
                InserisciBilancioN(cIdM01, 9, "Gennaio", chkRettifiche.Checked)
            End If

            If chkM02.Checked = True And cIdM02 > 0 Then
                InserisciBilancioN(cIdM02, 10, "Febbraio", chkRettifiche.Checked)
            End If
            If chkM03.Checked = True And cIdM03 > 0 Then
                InserisciBilancioN(cIdM03, 11, "Marzo", chkRettifiche.Checked)
            End If
            If chkM04.Checked = True And cIdM04 > 0 Then
                InserisciBilancioN(cIdM04, 12, "Aprile", chkRettifiche.Checked)
            End If
            If chkM05.Checked = True And cIdM05 > 0 Then
                InserisciBilancioN(cIdM05, 13, "Maggio", chkRettifiche.Checked)
            End If

            If chkM06.Checked = True And cIdM06 > 0 Then
                InserisciBilancioN(cIdM06, 14, "Giugno", chkRettifiche.Checked)
            End If

            If chkM07.Checked = True And cIdM07 > 0 Then
                InserisciBilancioN(cIdM07, 15, "Luglio", chkRettifiche.Checked)
            End If
            If chkM08.Checked = True And cIdM08 > 0 Then
                InserisciBilancioN(cIdM08, 16, "Agosto", chkRettifiche.Checked)
            End If
            If chkM09.Checked = True And cIdM09 > 0 Then
                InserisciBilancioN(cIdM09, 17, "Settembre", chkRettifiche.Checked)
            End If
            If chkM10.Checked = True And cIdM10 > 0 Then
                InserisciBilancioN(cIdM10, 18, "Ottobre", chkRettifiche.Checked)
            End If
            If chkM11.Checked = True And cIdM11 > 0 Then
                InserisciBilancioN(cIdM11, 19, "Novembre", chkRettifiche.Checked)
            End If
            If chkM12.Checked = True And cIdM12 > 0 Then
                InserisciBilancioN(cIdM12, 20, "Dicembre", chkRettifiche.Checked)
            End If


            ' The budget is written last, after all months.
            If chkBudget.Checked = True And cIdBudget > 0 Then
                InserisciBudget(cIdBudget, "Budget")
            End If
            ' The full recalculation updates formulas that depend on the newly written cells
            ' before the file is saved.
            xWorkBook.CalculateFullRebuild()
            SalvaWorkbook(cNomeFile)
            MsgBox("Inserimento su file completato", vbOKOnly, cApplicationName)
            Me.Tag = "C"
            Me.Hide()
        Finally
            SimpleButton27.Enabled = True
            SimpleButton3.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Reads the target sheet from F3, the column letter from G3 and the row from H3 of BCTool,
    ''' then writes the year there. For G3 = "D" and H3 = 2, the year lands in D2. A blank G3 skips
    ''' the write, and a target sheet that VaiAFoglio rejects ends the method.
    ''' </summary>
    Public Sub InserisciAnno(vData As Integer)
        Dim vFoglio As String
        Dim vCella As String
        ' Declared Short, so H3 must hold a row number within Short range.
        Dim vValore As Short
        Dim vRangeAnno As String = ""

        xcl.VaiAFoglio("BCTool")
        vFoglio = xcl.LeggiTesto("F3")
        vCella = xcl.LeggiTesto("G3")
        vValore = xcl.LeggiNumero("H3")
        vRangeAnno = vCella & vValore.ToString

        If Len(Trim(vCella)) > 0 Then
            If xcl.VaiAFoglio(vFoglio) = False Then Exit Sub
            xcl.ScriviNumero(vRangeAnno, vData)
        End If
    End Sub
    ''' <summary>
    ''' Reads the sheet, start column and start row from F22, G22 and H22 of BCTool. It passes them
    ''' to ScriviBudget with 12 month columns and the company's ID_BPE_VER; the row layout comes
    ''' from ScriviBudget's own queries.
    ''' </summary>
    Public Sub InserisciBudget(vIdBudget As Long, vTitolo As String)
        Dim vSql As String = "SELECT        TOP (100) PERCENT dbo.BUDGET_RIGHE.ID, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.TIPO, dbo.BPE_CAT.CATEGORIA, dbo.BUDGET_RIGHE.ID_BPE_PC, dbo.BUDGET_RIGHE.ID_BUDGET, 
                         dbo.BUDGET_RIGHE.M01, dbo.BUDGET_RIGHE.M02, dbo.BUDGET_RIGHE.M04, dbo.BUDGET_RIGHE.M03, dbo.BUDGET_RIGHE.M05, dbo.BUDGET_RIGHE.M06, dbo.BUDGET_RIGHE.M08, dbo.BUDGET_RIGHE.M07, 
                         dbo.BUDGET_RIGHE.M10, dbo.BUDGET_RIGHE.M12, dbo.BUDGET_RIGHE.M11, dbo.BUDGET_RIGHE.M09, dbo.BUDGET_RIGHE.IMPORTO 
FROM            dbo.BPE_CAT RIGHT OUTER JOIN
                         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
                         dbo.BUDGET_RIGHE ON dbo.BPE_PC.ID = dbo.BUDGET_RIGHE.ID_BPE_PC
WHERE        (dbo.BUDGET_RIGHE.ID_BUDGET = " & vIdBudget.ToString & ")
ORDER BY dbo.BPE_PC.ORDINE"

        xcl.VaiAFoglio("BCTool")
        Dim vFoglio As String = xcl.LeggiTesto("F22")
        Dim vCellaP As String = xcl.LeggiTesto("G22")
        Dim vRiga As Short = xcl.LeggiNumero("H22")
        ScriviBudget(vIdBudget, vFoglio, vCellaP, vRiga, vTitolo, 12, cAziende.ID_BPE_VER)
    End Sub
    ''' <summary>
    ''' Writes one spreadsheet row for each BPE_PC account with CE = 1 and BUDGET = 1 under the
    ''' given ID_BPE_VER, in ORDINE order. Each row gets twelve month columns taken from the
    ''' matching BUDGET_RIGHE line.
    ''' </summary>
    Public Sub ScriviBudget(vIdBudget As Long, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, vColonne As Short, vID_BPE_VER As Long)
        Dim vDT As New DataTable
        Dim vDR As DataRow

        Dim vDTB As New DataTable
        Dim vDRB() As DataRow
        Dim vDATA As DataRow
        Dim vSql As String
        ' The account list fixes the row layout; budget lines are loaded separately and matched to
        ' accounts in memory by ID_BPE_PC.
        vSql = "SELECT ID FROM BPE_PC WHERE CE=1 and BUDGET=1 and ID_BPE_VER= " & vID_BPE_VER.ToString & "ORDER BY ORDINE"
        RiempiDataTable(vDT, vSql)
        vSql = "SELECT * FROM BUDGET_RIGHE WHERE ID_BUDGET=" & vIdBudget.ToString
        RiempiDataTable(vDTB, vSql)



        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        ' Progress counts accounts, not budget lines, because the loop runs over vDT.
        pb1.Properties.Maximum = vDT.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        ' Stops before any write if the target sheet cannot be reached, leaving the progress bar
        ' at zero.
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        Dim vRigaFoglio As Short = CType(vRiga, Short)
        Dim vCella As String = ""
        Dim vNumColonna As Integer = 0
        Dim vCampo As String
        For Each vDR In vDT.Rows
            ' If several budget lines share an account, only the first match is used.
            vDRB = vDTB.Select("ID_BPE_PC = " & vDR("ID").ToString)
            ' An account without a budget line leaves its cells untouched but still uses up a row,
            ' so later accounts stay on their own rows.
            If vDRB.Count > 0 Then
                For vColonna_Index As Integer = 1 To vColonne
                    ' Column index 1 to 12 maps to field M01 to M12 through the "00" format.
                    vCampo = "M" & Format(vColonna_Index, "00")
                    ' If the start column converts to 3, month 1 goes to column 3 and month 12 to
                    ' column 14. The number is then turned back into letters, and the row is
                    ' appended.
                    vNumColonna = xcl.ConvertToNumber(vColonna) + vColonna_Index - 1
                    vCella = xcl.ConvertToLetter(vNumColonna) & vRigaFoglio.ToString
                    vDATA = vDRB(0)
                    xcl.ScriviNumero(vCella, vDATA(vCampo))
                Next
            End If
            vRigaFoglio += 1
            pb1.PerformStep()
            ' DoEvents lets the progress bar repaint while the loop runs on the UI thread.
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Writes one month's CE rows. vRiga is the BCTool row holding the sheet, column and start row
    ''' in F, G and H, and the progress label shows the month name plus " CE".
    ''' </summary>
    Public Sub InserisciBilancioN(vIdEsportazione As Long, vRiga As Short, vTitolo As String, Optional vSenzaRettifiche As Boolean = False)
        Dim vSql As String = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        ' Filtering on BPE_PC.CE = 1 also drops ELABORAZIONI_RIGHE rows with no matching account,
        ' because their CE is null. ORDINE fixes the order in which rows land on the sheet.
        vSql &= " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & vIdEsportazione.ToString & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"
        xcl.VaiAFoglio("BCTool")
        Dim vFoglioCE As String = xcl.LeggiTesto("F" & vRiga.ToString)
        Dim vCella As String = xcl.LeggiTesto("G" & vRiga.ToString)
        Dim vRiga2 As Short = xcl.LeggiNumero("H" & vRiga.ToString)
        ScriviSuFoglio(vSql, vFoglioCE, vCella, vRiga2, vTitolo & " CE", vSenzaRettifiche)
    End Sub
    ''' <summary>
    ''' Works like InserisciBilancioN but always reads the January selection cIdM01 and takes its
    ''' target from row 4 of BCTool.
    ''' </summary>
    Public Sub InserisciUltimoCESP(Optional vSenzaRettifiche As Boolean = False)
        Dim vSql As String = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        vSql &= " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdM01.ToString & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"
        xcl.VaiAFoglio("BCTool")
        Dim vFoglioCESP As String = xcl.LeggiTesto("F4")
        Dim vCella As String = xcl.LeggiTesto("G4")
        Dim vRiga As Short = xcl.LeggiNumero("H4")
        ScriviSuFoglio(vSql, vFoglioCESP, vCella, vRiga, "Ultimo CE", vSenzaRettifiche)

    End Sub

    ''' <summary>
    ''' Runs vSql and writes one value per result row down a single column, starting at vColonna
    ''' &amp; vRiga. When vSenzaRettifiche is True it writes VALORE, and when False it writes
    ''' IMPORTO. Both shown callers pass the flag explicitly, so the True default does not take
    ''' effect for them.
    ''' </summary>
    Public Sub ScriviSuFoglio(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, Optional vSenzaRettifiche As Boolean = True)
        Dim vDT As New DataTable
        Dim vDR As DataRow

        RiempiDataTable(vDT, vSql)

        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = vDT.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        ' vRiga arrives as text and is converted to Short, then advances by one per result row.
        ' For example, start row 10 with 5 result rows fills rows 10 to 14.
        Dim vRigaFoglio As Short = CType(vRiga, Short)
        Dim vCella As String = ""
        For Each vDR In vDT.Rows
            vCella = vColonna & vRigaFoglio.ToString
            If vSenzaRettifiche = False Then
                xcl.ScriviNumero(vCella, vDR("IMPORTO"))
            Else
                xcl.ScriviNumero(vCella, vDR("VALORE"))
            End If
            vRigaFoglio += 1
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Works like ScriviBudget but writes every result row, with no account matching, reading
    ''' fields M01 onward directly from the query. vSql must therefore return M01 through the field
    ''' numbered vColonne.
    ''' </summary>
    Public Sub ScriviSuFoglioMulticolonna(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, vColonne As Short)
        Dim vDT As New DataTable
        Dim vDR As DataRow

        RiempiDataTable(vDT, vSql)

        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = vDT.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        Dim vRigaFoglio As Short = CType(vRiga, Short)
        Dim vCella As String = ""
        Dim vNumColonna As Integer = 0
        Dim vCampo As String
        For Each vDR In vDT.Rows
            For vColonna_Index As Integer = 1 To vColonne
                vCampo = "M" & Format(vColonna_Index, "00")
                vNumColonna = xcl.ConvertToNumber(vColonna) + vColonna_Index - 1
                vCella = xcl.ConvertToLetter(vNumColonna) & vRigaFoglio.ToString
                xcl.ScriviNumero(vCella, vDR(vCampo))
            Next
            vRigaFoglio += 1
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub

    Private Sub ButtonEdit6_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit6.EditValueChanged

    End Sub

    Private Sub ButtonEdit6_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit6.ButtonClick
        SelezionaBudget()
    End Sub
    ''' <summary>
    ''' Opens the budget picker limited to the current company. On a pick it stores the ID and shows
    ''' the budget's year rather than a description; cancelling keeps the prior choice.
    ''' </summary>
    Public Sub SelezionaBudget()
        cBudget.SelezionaLimitato(cIdAzienda)
        If cBudget.SELEZIONATO Then
            cIdBudget = cBudget.ID
            ButtonEdit6.Text = cBudget.ANNO.ToString
        End If

    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub

    ''' <summary>
    ''' Same rule as the budget box: unchecking clears the month's ID and text, and checking with no
    ''' ID opens the picker at once.
    ''' </summary>
    Private Sub chkM01_CheckedChanged(sender As Object, e As EventArgs) Handles chkM01.CheckedChanged
        panelM01.Visible = chkM01.Checked
        If panelM01.Visible = False Then
            ButtonEdit7.Text = ""
            cIdM01 = 0
        Else
            If chkM01.Checked And cIdM01 = 0 Then
                SelezionaM01()
            End If
        End If
    End Sub

    Private Sub chkM02_CheckedChanged(sender As Object, e As EventArgs) Handles chkM02.CheckedChanged
        panelM02.Visible = chkM02.Checked
        If panelM02.Visible = False Then
            ButtonEdit2.Text = ""
            cIdM02 = 0
        Else
            If chkM02.Checked And cIdM02 = 0 Then
                SelezionaM02()
            End If
        End If
    End Sub

    Private Sub chkM03_CheckedChanged(sender As Object, e As EventArgs) Handles chkM03.CheckedChanged
        panelM03.Visible = chkM03.Checked
        If panelM03.Visible = False Then
            ButtonEdit3.Text = ""
            cIdM03 = 0
        Else
            If chkM03.Checked And cIdM03 = 0 Then
                SelezionaM03()
            End If
        End If
    End Sub

    Private Sub chkM04_CheckedChanged(sender As Object, e As EventArgs) Handles chkM04.CheckedChanged
        panelM04.Visible = chkM04.Checked
        If panelM04.Visible = False Then
            ButtonEdit4.Text = ""
            cIdM04 = 0
        Else
            If chkM04.Checked And cIdM04 = 0 Then
                SelezionaM04()
            End If
        End If
    End Sub

    Private Sub chkM05_CheckedChanged(sender As Object, e As EventArgs) Handles chkM05.CheckedChanged
        panelM05.Visible = chkM05.Checked
        If panelM05.Visible = False Then
            ButtonEdit5.Text = ""
            cIdM05 = 0
        Else
            If chkM05.Checked And cIdM05 = 0 Then
                SelezionaM05()
            End If
        End If
    End Sub

    Private Sub chkM06_CheckedChanged(sender As Object, e As EventArgs) Handles chkM06.CheckedChanged
        panelM06.Visible = chkM06.Checked
        If panelM06.Visible = False Then
            ButtonEdit8.Text = ""
            cIdM06 = 0
        Else
            If chkM06.Checked And cIdM06 = 0 Then
                SelezionaM06()
            End If
        End If
    End Sub

    Private Sub chkM07_CheckedChanged(sender As Object, e As EventArgs) Handles chkM07.CheckedChanged
        panelM07.Visible = chkM07.Checked
        If panelM07.Visible = False Then
            ButtonEdit9.Text = ""
            cIdM07 = 0
        Else
            If chkM07.Checked And cIdM07 = 0 Then
                SelezionaM07()
            End If
        End If
    End Sub

    Private Sub ButtonEdit8_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit8.EditValueChanged

    End Sub

    ''' <summary>
    ''' ButtonEdit8 belongs to June, following the month-to-editor offset that starts at June.
    ''' </summary>
    Private Sub ButtonEdit8_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit8.ButtonClick
        SelezionaM06()
    End Sub

    Private Sub chkM08_CheckedChanged(sender As Object, e As EventArgs) Handles chkM08.CheckedChanged
        panelM08.Visible = chkM08.Checked
        If panelM08.Visible = False Then
            ButtonEdit10.Text = ""
            cIdM08 = 0
        Else
            If chkM08.Checked And cIdM08 = 0 Then
                SelezionaM08()
            End If
        End If
    End Sub

    Private Sub ButtonEdit9_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit9.EditValueChanged

    End Sub

    Private Sub ButtonEdit9_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit9.ButtonClick
        SelezionaM07()
    End Sub

    Private Sub ButtonEdit10_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit10.EditValueChanged

    End Sub

    Private Sub ButtonEdit10_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit10.ButtonClick
        SelezionaM08()
    End Sub

    Private Sub ButtonEdit11_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit11.EditValueChanged

    End Sub

    Private Sub ButtonEdit11_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit11.ButtonClick
        SelezionaM09()
    End Sub

    Private Sub ButtonEdit12_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit12.EditValueChanged

    End Sub

    Private Sub ButtonEdit12_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit12.ButtonClick
        SelezionaM10()
    End Sub

    Private Sub ButtonEdit13_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit13.EditValueChanged

    End Sub

    Private Sub ButtonEdit13_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit13.ButtonClick
        SelezionaM11()
    End Sub

    Private Sub ButtonEdit14_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit14.EditValueChanged

    End Sub

    Private Sub ButtonEdit14_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit14.ButtonClick
        SelezionaM12()
    End Sub

    Private Sub frmVisConsuntivoMensile_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' September pairs with ButtonEdit11 and cIdM09; from June on, each month's box clears the
    ''' editor three numbers above its month.
    ''' </summary>
    Private Sub chkM09_CheckedChanged(sender As Object, e As EventArgs) Handles chkM09.CheckedChanged
        panelM09.Visible = chkM09.Checked
        If panelM09.Visible = False Then
            ButtonEdit11.Text = ""
            cIdM09 = 0
        Else
            If chkM09.Checked And cIdM09 = 0 Then
                SelezionaM09()
            End If
        End If
    End Sub

    Private Sub chkM10_CheckedChanged(sender As Object, e As EventArgs) Handles chkM10.CheckedChanged
        panelM10.Visible = chkM10.Checked
        If panelM10.Visible = False Then
            ButtonEdit12.Text = ""
            cIdM10 = 0
        Else
            If chkM10.Checked And cIdM10 = 0 Then
                SelezionaM10()
            End If
        End If
    End Sub

    Private Sub chkM11_CheckedChanged(sender As Object, e As EventArgs) Handles chkM11.CheckedChanged
        panelM11.Visible = chkM11.Checked
        If panelM11.Visible = False Then
            ButtonEdit13.Text = ""
            cIdM11 = 0
        Else
            If chkM11.Checked And cIdM11 = 0 Then
                SelezionaM11()
            End If
        End If
    End Sub

    ''' <summary>
    ''' December clears ButtonEdit14 and cIdM12, the pair used by the run button's write from BCTool
    ''' row 20.
    ''' </summary>
    Private Sub chkM12_CheckedChanged(sender As Object, e As EventArgs) Handles chkM12.CheckedChanged
        panelM12.Visible = chkM12.Checked
        If panelM12.Visible = False Then
            ButtonEdit14.Text = ""
            cIdM12 = 0
        Else
            If chkM12.Checked And cIdM12 = 0 Then
                SelezionaM12()
            End If
        End If
    End Sub
End Class
