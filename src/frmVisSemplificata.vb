' Lets the user pick saved elaborations and a budget for one company, writes their figures into
' the workbook reached through xcl, and then recalculates and saves it. A configuration sheet
' named BCTool drives every write. In each used row, column F holds the target sheet name, G the
' starting column letter and H the starting row: row 3 is for the year, row 4 for the last CE, row
' 9 for the N-1 statement and row 19 for the budget. The caller sets NOMEFILE, which inspects that
' sheet and disables options, and ID_AZIENDA, whose company scopes both pickers. The run button
' calls InserisciData and then the chosen Inserisci methods, which feed ScriviSuFoglio or
' ScriviBudget to write rows down the sheet while a progress bar advances.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public Class frmVisSemplificata
    Dim cNomeFile As String = ""
    Dim cNomeModello As String = ""
    ''' <summary>
    ''' Company key set through ID_AZIENDA. It is passed to both pickers so that selections come
    ''' from one company.
    ''' </summary>
    Dim cIdAzienda As Long = 0
    Dim cAziende As New clsAZIENDE
    Dim cElab As New clsELABORAZIONI
    Dim cImportazioni As New clsIMPORTAZIONI
    Dim cBudget As New clsBUDGET
    ''' <summary>
    ''' Selected elaboration and budget ids use 0 to mean nothing is chosen, and the run skips any
    ''' section whose id is still 0.
    ''' </summary>
    Dim cIdUltimoCESP As Long = 0
    Dim cIdBilancioN1 As Long = 0
    Dim cIdBilancioN2 As Long = 0
    Dim cIdBilancioN3 As Long = 0
    Dim cIdBilancioN4 As Long = 0
    Dim cIdBudget As Long = 0


    ''' <summary>
    ''' Assigning the file name checks the BCtool sheet at once, so the workbook must already be
    ''' readable through xcl when this is set.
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
    ''' After Locate, cAziende stays positioned on this company, and ScriviBudget later reads
    ''' ID_BPE_VER from it.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
            cAziende.Locate(value)
            btnAzienda.Text = cAziende.AZIENDA
        End Set
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Calcolo la data
        intAnno.Value = Now.Year


    End Sub

    ''' <summary>
    ''' This only disables options: a zero in A4, A9 or A19 turns off the last CE, N-1 or budget
    ''' checkbox. Nothing here re-enables them.
    ''' </summary>
    Public Sub ControllaFile()
        xcl.VaiAFoglio("BCtool")
        ' Controllo che siano elencati dalle 4 alle 8 bilanci per i CE
        If xcl.LeggiNumero("A4") = 0 Then
            chkUltimoCESP.Enabled = False
        End If
        ' Controllo che siano elencati dalle 10 alle 18 bilanci per i CE
        If xcl.LeggiNumero("A9") = 0 Then
            chkBilancioN1.Enabled = False
        End If
        ' Controllo che siano elencati i budget
        If xcl.LeggiNumero("A19") = 0 Then
            chkBudget.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The year's target comes from row 3 of BCTool. For example, G3 "B" and H3 2 compose the
    ''' address "B2", which receives vAnno on the sheet named in F3. A blank G3 skips the write, and
    ''' an unreachable sheet returns silently.
    ''' </summary>
    Public Sub InserisciData(vAnno As Integer)
        Dim vFoglio As String
        Dim vNcella As Short
        Dim vLetta As String
        Dim vComposta As String = ""
        xcl.VaiAFoglio("BCTool")
        vFoglio = xcl.LeggiTesto("F3")
        vLetta = xcl.LeggiTesto("G3")
        vNcella = xcl.LeggiNumero("H3")
        vComposta = vLetta & vNcella.ToString
        If Len(Trim(vLetta)) > 0 Then
            If xcl.VaiAFoglio(vFoglio) = False Then Exit Sub
            xcl.ScriviNumero(vComposta, vAnno)
        End If
    End Sub

    Private Sub frmVisSemplificata_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


    Private Sub btnAzienda_EditValueChanged(sender As Object, e As EventArgs) Handles btnAzienda.EditValueChanged

    End Sub

    ''' <summary>
    ''' Unchecking hides the panel and clears the id so the run skips this section. Checking with no
    ''' selection yet opens the picker at once.
    ''' </summary>
    Private Sub chkUltimoCESP_CheckedChanged(sender As Object, e As EventArgs) Handles chkUltimoCESP.CheckedChanged
        panelUltimo.Visible = chkUltimoCESP.Checked
        If panelUltimo.Visible = False Then
            ButtonEdit7.Text = ""
            cIdUltimoCESP = 0
            Exit Sub
        End If
        If chkUltimoCESP.Checked = True And cIdUltimoCESP = 0 Then
            SelezionaUltimo()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the last-CE checkbox, for the N-1 statement.
    ''' </summary>
    Private Sub chkBilancioN1_CheckedChanged(sender As Object, e As EventArgs) Handles chkBilancioN1.CheckedChanged
        panelUltimoCESP1.Visible = chkBilancioN1.Checked
        If panelUltimoCESP1.Visible = False Then
            ButtonEdit2.Text = ""
            cIdBilancioN1 = 0
            Exit Sub
        End If
        If chkBilancioN1.Checked = True And cIdBilancioN1 = 0 Then
            SelezionaN1()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the budget, but cIdBudget is cleared instead.
    ''' </summary>
    Private Sub chkBudget_CheckedChanged(sender As Object, e As EventArgs) Handles chkBudget.CheckedChanged
        panelBudget.Visible = chkBudget.Checked
        If panelBudget.Visible = False Then
            ButtonEdit6.Text = ""
            cIdBudget = 0
            Exit Sub
        End If
        If chkBudget.Checked = True And cIdBudget = 0 Then
            SelezionaBudget()
        End If
    End Sub

    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        SelezionaN1()
    End Sub
    ''' <summary>
    ''' If the picker is cancelled, the previous selection stays. An elaboration equal to the one
    ''' already chosen as last CE is rejected and cleared, so the two sections never write the same
    ''' export.
    ''' </summary>
    Public Sub SelezionaN1()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdBilancioN1 = cElab.ID
            If cIdBilancioN1 = cIdUltimoCESP Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, cApplicationName)
                cIdBilancioN1 = 0
                ButtonEdit2.Text = ""
            Else
                ButtonEdit2.Text = cImportazioni.DESCRIZIONE
            End If
        End If

    End Sub


    ''' <summary>
    ''' Cancel path: it disposes xWorkBook without saving and sets Tag to "C", the same value the
    ''' successful run sets, so Tag alone does not tell the two outcomes apart.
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

    Private Sub ButtonEdit7_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit7.ButtonClick
        SelezionaUltimo()
    End Sub
    ''' <summary>
    ''' Mirror of SelezionaN1: it rejects an elaboration already chosen for N-1.
    ''' </summary>
    Public Sub SelezionaUltimo()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdUltimoCESP = cElab.ID
            If cIdUltimoCESP = cIdBilancioN1 Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, cApplicationName)
                cIdUltimoCESP = 0
                ButtonEdit7.Text = ""
            Else
                ButtonEdit7.Text = cImportazioni.DESCRIZIONE
            End If
        End If
    End Sub

    Private Sub ButtonEdit7_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit7.EditValueChanged

    End Sub

    ''' <summary>
    ''' With nothing checked it returns before touching the workbook. The order is the year first,
    ''' then each section that is both checked and has a non-zero id.
    ''' </summary>
    Private Sub SimpleButton27_Click(sender As Object, e As EventArgs) Handles SimpleButton27.Click
        If chkUltimoCESP.Checked = False And chkBilancioN1.Checked = False And chkBudget.Checked = False Then
            Exit Sub
        End If
        panelCalcolo.Visible = True
        SimpleButton27.Enabled = False
        SimpleButton3.Enabled = False
        ' There is no Catch: an exception propagates after Finally re-enables the buttons, the
        ' workbook stays unsaved and panelCalcolo stays visible.
        Try
            InserisciData(intAnno.Value)
            ' Inserisco l'ultimo CESP
            If chkUltimoCESP.Checked = True And cIdUltimoCESP > 0 Then
                InserisciUltimoCESP(chkRettifiche.Checked)
            End If
            If chkBilancioN1.Checked = True And cIdBilancioN1 > 0 Then
                InserisciBilancioN(cIdBilancioN1, 9, "Bilancio Anno N-1", chkRettifiche.Checked)
            End If
            If chkBudget.Checked = True And cIdBudget > 0 Then
                InserisciBudget(cIdBudget, "Budget")
            End If
            ' A full rebuild makes formulas that depend on the inserted cells current before the
            ' file is saved.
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
    ''' Budget figures go to twelve consecutive columns, one per month field M01 to M12.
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
        ' Row 19 of BCTool gives the budget's sheet, start column and start row.
        xcl.VaiAFoglio("BCTool")
        Dim vNomeFoglio As String = xcl.LeggiTesto("F19")
        Dim vColonna As String = xcl.LeggiTesto("G19")
        Dim vRiga As Short = xcl.LeggiNumero("H19")
        ScriviBudget(vIdBudget, vNomeFoglio, vColonna, vRiga, vTitolo, 12)
    End Sub
    ''' <summary>
    ''' The ordered account list, not the budget rows, drives the sheet rows. Each account takes one
    ''' row, and its budget values are looked up by ID_BPE_PC. When an account has no budget row,
    ''' the row still advances and stays blank, which keeps the sheet aligned with the account
    ''' order. Only the first matching budget row is used.
    ''' </summary>
    Public Sub ScriviBudget(vIdBudget As Long, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, vColonne As Short)
        Dim vTable As New DataTable
        Dim vRowT As DataRow
        Dim vTableBudget As New DataTable
        Dim vRowsBudget() As DataRow
        Dim vRowB As DataRow
        ' Only accounts with both CE=1 and BUDGET=1 in the company's chart version count, so
        ' cAziende must already be positioned by ID_AZIENDA.
        Dim vSql As String = "SELECT ID FROM BPE_PC WHERE CE=1 and BUDGET=1 and ID_BPE_VER=" & cAziende.ID_BPE_VER.ToString & " ORDER BY ORDINE"
        RiempiDataTable(vTable, vSql)
        vSql = "SELECT * FROM BUDGET_RIGHE WHERE ID_BUDGET=" & vIdBudget.ToString
        RiempiDataTable(vTableBudget, vSql)
        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = vTable.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        ' The progress bar is set up before the sheet check. A missing sheet returns with nothing
        ' written, and the caller goes on to the next section.
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        Dim vRiga1 As Short = vRiga
        Dim vCarta As String = ""
        Dim vNumColonna As Integer = 0
        Dim vLetturaCella As String
        For Each vRowT In vTable.Rows
            vRowsBudget = vTableBudget.Select("ID_BPE_PC = " & vRowT("ID").ToString())
            If vRowsBudget.Count > 0 Then
                ' Example: vColonnaActive 3 reads field M03 and writes at the column number of
                ' vColonna plus 2, on row vRiga1.
                For vColonnaActive = 1 To vColonne
                    ' M01 Gennaio
                    vLetturaCella = "M" + Format((vColonnaActive), "00")
                    vNumColonna = xcl.ConvertToNumber(vColonna) + vColonnaActive - 1
                    vCarta = xcl.ConvertToLetter(vNumColonna) + vRiga1.ToString
                    vRowB = vRowsBudget(0)
                    xcl.ScriviNumero(vCarta, vRowB(vLetturaCella))
                Next
            End If

            vRiga1 += 1
            pb1.PerformStep()
            ' DoEvents lets the label and progress bar repaint during the loop. Other UI events
            ' can also run meanwhile, and the run handler disables its buttons for that reason.
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' vRiga selects the BCTool configuration row; 9 is used for N-1. The WHERE on BPE_PC.CE drops
    ''' elaboration rows without a matching CE account, despite the outer joins. Rows come back in
    ''' ORDINE order, and each one takes the next sheet row, so only accounts present in the
    ''' elaboration appear.
    ''' </summary>
    Public Sub InserisciBilancioN(vIdEsportazione As Long, vRiga As Short, vTitolo As String, Optional vSenzaRettifiche As Boolean = False)
        Dim vSql As String = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        vSql = vSql & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & vIdEsportazione.ToString & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"
        xcl.VaiAFoglio("BCTool")
        Dim vNomeFoglio As String = xcl.LeggiTesto("F" & vRiga.ToString)
        Dim vColonna As String = xcl.LeggiTesto("G" & vRiga.ToString)
        Dim vNcella As Short = xcl.LeggiNumero("H" & vRiga.ToString)
        ScriviSuFoglio(vSql, vNomeFoglio, vColonna, vNcella, vTitolo & " CE", vSenzaRettifiche)
    End Sub
    ''' <summary>
    ''' Same query and write as InserisciBilancioN, but fixed to cIdUltimoCESP and BCTool row 4.
    ''' </summary>
    Public Sub InserisciUltimoCESP(Optional vSenzaRettifiche As Boolean = False)
        Dim vSql As String = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
        vSql = vSql & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdUltimoCESP.ToString & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"
        xcl.VaiAFoglio("BCTool")
        Dim vNomeFoglio As String = xcl.LeggiTesto("F4")
        Dim vColonna As String = xcl.LeggiTesto("G4")
        Dim vNcella As Short = xcl.LeggiNumero("H4")
        ScriviSuFoglio(vSql, vNomeFoglio, vColonna, vNcella, "Ultimo CE", vSenzaRettifiche)
    End Sub
    ''' <summary>
    ''' Writes one value per query row straight down column vColonna, starting at row vRiga, with no
    ''' gaps. A true flag writes VALORE and false writes IMPORTO. The default here is True while the
    ''' Inserisci callers default to False, although the run passes chkRettifiche.Checked
    ''' explicitly.
    ''' </summary>
    Public Sub ScriviSuFoglio(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, Optional vSenzaRettifiche As Boolean = True)
        Dim vTable As New DataTable
        Dim vRiga1 As Short
        Dim vRow As DataRow
        Dim vCarta As String = ""
        RiempiDataTable(vTable, vSql)
        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = vTable.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        vRiga1 = vRiga
        For Each vRow In vTable.Rows()
            vCarta = vColonna & vRiga1.ToString
            If vSenzaRettifiche <> True Then
                xcl.ScriviNumero(vCarta, vRow("IMPORTO"))
            Else
                xcl.ScriviNumero(vCarta, vRow("VALORE"))
            End If
            vRiga1 += 1
            pb1.PerformStep()
            Application.DoEvents()
        Next

    End Sub
    ''' <summary>
    ''' Like ScriviBudget, but each query row supplies its own month fields directly, with no
    ''' alignment to an account list. The query must expose M01 up to the field for vColonne.
    ''' </summary>
    Public Sub ScriviSuFoglioMulticolonna(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, vColonne As Short)
        Dim vTable As New DataTable
        Dim vRiga1 As Short
        Dim vRow As DataRow
        Dim vCarta As String = ""
        Dim vNumColonna As Integer = 0
        Dim vLetturaCella As String
        RiempiDataTable(vTable, vSql)
        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        pb1.Properties.Maximum = vTable.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        vRiga1 = vRiga
        For Each vRow In vTable.Rows()
            For vColonnaActive = 1 To vColonne
                ' M01 Gennaio
                vLetturaCella = "M" + Format((vColonnaActive), "00")
                vNumColonna = xcl.ConvertToNumber(vColonna) + vColonnaActive - 1
                vCarta = xcl.ConvertToLetter(vNumColonna) + vRiga1.ToString
                xcl.ScriviNumero(vCarta, vRow(vLetturaCella))
            Next

            vRiga1 += 1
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
    ''' No duplicate check is needed here. The box shows the budget's year rather than a
    ''' description.
    ''' </summary>
    Public Sub SelezionaBudget()
        cBudget.SelezionaLimitato(cIdAzienda)
        If cBudget.SELEZIONATO = True Then
            cIdBudget = cBudget.ID
            ButtonEdit6.Text = cBudget.ANNO.ToString
        End If
    End Sub
    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub

    Private Sub intAnno_EditValueChanged(sender As Object, e As EventArgs) Handles intAnno.EditValueChanged
        AggiornaLabelAnni()
    End Sub
    ''' <summary>
    ''' Example: intAnno 2025 gives the label "Bilancio 2024", matching the N-1 section.
    ''' </summary>
    Public Sub AggiornaLabelAnni()
        chkBilancioN1.Text = "Bilancio " & (intAnno.Value - 1)
    End Sub
End Class
