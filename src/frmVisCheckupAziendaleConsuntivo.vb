' Fills a spreadsheet template with a company's accounting figures and saves it. The user picks up
' to five elaborations (the latest plus balances for years N-1 to N-4) and one budget, then a
' single button writes them all. The button reads a layout from the "BCTool" sheet through xcl: in
' each config row, column F names the target sheet, G the start column and H the start row. Row 3
' places the year, rows 4 and 5 take the latest CE and SP, rows 9-12 and 14-17 take the CE and SP
' of each prior year, and row 19 takes the budget. Each writer runs a query and writes one sheet
' row per record, in account ORDINE order.
Imports DevExpress.Spreadsheet
Imports System.Runtime.InteropServices.Marshal
Imports System.IO
Imports System.Data.OleDb
Imports DevExpress.Utils.Internal
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Public Class frmVisCheckupAziendaleConsuntivo

    ''' <summary>
    ''' Target path passed to SalvaWorkbook after all values are written; ControllaFile does not
    ''' open this file.
    ''' </summary>
    Private cNomeFile As String = ""
    ''' <summary>
    ''' Used only as the form caption.
    ''' </summary>
    Private cNomeModello As String = ""
   ''' <summary>
   ''' Company key that limits every elaboration and budget picker to that company's records.
   ''' </summary>
   Private cIdAzienda As Long = 0

   Private cAziende As clsAZIENDE = New clsAZIENDE
   Private cElab As clsELABORAZIONI = New clsELABORAZIONI
   Private cImportazioni As clsIMPORTAZIONI = New clsIMPORTAZIONI
   Private cBudget As clsBUDGET = New clsBUDGET
   ''' <summary>
   ''' Selected elaboration IDs, one per slot; 0 means nothing selected, and the Inserisci steps
   ''' skip any slot still at 0.
   ''' </summary>
   Private cIdUltimoCESP As Long = 0
   Private cIdBilancioN1 As Long = 0
   Private cIdBilancioN2 As Long = 0
   Private cIdBilancioN3 As Long = 0
   Private cIdBilancioN4 As Long = 0
   Private cIdBudget As Long = 0


   ''' <summary>
   ''' Defaults the reference year to the current year so the N-1 to N-4 checkbox captions are right
   ''' from the start.
   ''' </summary>
   Public Sub New()
      InitializeComponent()
      intAnno.Value = Now.Year
      AggiornaLabelAnni()
   End Sub

   Private Sub btnAzienda_EditValueChanged(sender As Object, e As EventArgs) Handles btnAzienda.EditValueChanged

   End Sub

   ''' <summary>
   ''' The same pattern repeats for each slot: unchecking clears the ID so a duplicate check no
   ''' longer matches it, and checking with no ID opens the picker at once.
   ''' </summary>
   Private Sub chkUltimoCESP_CheckedChanged(sender As Object, e As EventArgs) Handles chkUltimoCESP.CheckedChanged

      panelUltimo.Visible = chkUltimoCESP.Checked

      If panelUltimo.Visible = False Then
         ButtonEdit7.Text = ""
         cIdUltimoCESP = 0
      Else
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

   Private Sub chkBudget_CheckedChanged(sender As Object, e As EventArgs) Handles chkBudget.CheckedChanged
      panelBudget.Visible = chkBudget.Checked
      If panelBudget.Visible = False Then
         ButtonEdit6.Text = ""
         cIdBudget = 0
      Else
         If chkBudget.Checked = True And cIdBudget = 0 Then
            SelezionaBudget()
         End If
      End If
   End Sub


   Private Sub ButtonEdit2_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
      SelezionaN1()
   End Sub

   ''' <summary>
   ''' Opens the picker for this company. Locate on cImportazioni fetches the description to
   ''' display, and the chosen ID is compared against the other four elaboration slots.
   ''' </summary>
   Public Sub SelezionaN1()
      cElab.SelezionaPronte(cIdAzienda, True)

      If cElab.SELEZIONATO = True Then
         cImportazioni.Locate(cElab.ID)
         cIdBilancioN1 = cElab.ID
         ' One elaboration may fill only one slot. On a clash the slot is reset to 0 and blank, so
         ' the write step skips it even while the box stays checked. The budget is not part of
         ' this check.
         If cIdBilancioN1 = cIdBilancioN2 Or cIdBilancioN1 = cIdBilancioN3 Or cIdBilancioN1 = cIdBilancioN4 Or cIdBilancioN1 = cIdUltimoCESP Then
            MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, Variabili.cApplicationName)
            cIdBilancioN1 = 0
            ButtonEdit2.Text = ""
            Exit Sub
         End If
         ButtonEdit2.Text = cImportazioni.DESCRIZIONE
      End If

   End Sub

    ''' <summary>
    ''' Cancel path: disposes xWorkBook and hides the form with Tag "C", without saving.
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

   Private Sub ButtonEdit4_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit4.ButtonClick
      SelezionaN3()
   End Sub

   Public Sub SelezionaN3()
      cElab.SelezionaPronte(cIdAzienda, True)

      If cElab.SELEZIONATO = True Then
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
   End Sub

   Private Sub ButtonEdit5_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit5.EditValueChanged

   End Sub

   Private Sub ButtonEdit5_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit5.ButtonClick
      SelezionaN4()
   End Sub

   Public Sub SelezionaN4()
      cElab.SelezionaPronte(cIdAzienda, True)
      If cElab.SELEZIONATO = True Then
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
   End Sub

   Private Sub ButtonEdit7_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit7.ButtonClick
      SelezionaUltimo()
   End Sub

   Public Sub SelezionaUltimo()
      cElab.SelezionaPronte(cIdAzienda, True)

      If cElab.SELEZIONATO = True Then
         cImportazioni.Locate(cElab.ID)
         cIdUltimoCESP = cElab.ID
         If cIdUltimoCESP = cIdBilancioN1 Or cIdUltimoCESP = cIdBilancioN3 Or cIdUltimoCESP = cIdBilancioN4 Or cIdUltimoCESP = cIdBilancioN2 Then
            MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, Variabili.cApplicationName)
            cIdUltimoCESP = 0
            ButtonEdit7.Text = ""
            Exit Sub
         End If
         ButtonEdit7.Text = cImportazioni.DESCRIZIONE
      End If
   End Sub

   Private Sub ButtonEdit3_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit3.ButtonClick
      SelezionaN2()
   End Sub

   Public Sub SelezionaN2()
      cElab.SelezionaPronte(cIdAzienda, True)

      If cElab.SELEZIONATO = True Then
         cImportazioni.Locate(cElab.ID)
         cIdBilancioN2 = cElab.ID
         If cIdBilancioN2 = cIdBilancioN1 Or cIdBilancioN2 = cIdBilancioN3 Or cIdBilancioN2 = cIdBilancioN4 Or cIdBilancioN2 = cIdUltimoCESP Then
            MsgBox("Attenzione, l'esportazione è già utilizzata", vbCritical, Variabili.cApplicationName)
            cIdBilancioN2 = 0
            ButtonEdit3.Text = ""
            Exit Sub
         End If
         ButtonEdit3.Text = cImportazioni.DESCRIZIONE
      End If
   End Sub

   Private Sub ButtonEdit7_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit7.EditValueChanged

   End Sub

   ''' <summary>
   ''' Runs every checked and filled slot in a fixed order, then recalculates and saves.
   ''' </summary>
   Private Sub SimpleButton27_Click(sender As Object, e As EventArgs) Handles SimpleButton27.Click

      ' With nothing checked it returns silently, before touching the UI.
      If chkUltimoCESP.Checked = False And chkBilancioN1.Checked = False And chkBilancioN2.Checked = False And chkBilancioN3.Checked = False And chkBilancioN4.Checked = False And chkBudget.Checked = False Then
         Exit Sub
      End If

      panelCalcolo.Visible = True
      SimpleButton27.Enabled = False
      SimpleButton3.Enabled = False

      ' Finally re-enables both buttons even if a write throws. The exception is not caught here,
      ' so nothing is saved and the form stays open.
      Try
         InserisciData(CInt(intAnno.Value))
         ' A slot is written only when its box is checked and it holds a nonzero ID.
         If chkUltimoCESP.Checked = True And cIdUltimoCESP > 0 Then
            InserisciUltimoCESP(chkRettifiche.Checked)
         End If
         If chkBilancioN1.Checked = True And cIdBilancioN1 > 0 Then
            ' The second argument is the BCTool config row for that year's CE; the SP row is found
            ' five rows lower inside InserisciBilancioN.
            InserisciBilancioN(cIdBilancioN1, 9, "Bilancio Anno N-1", chkRettifiche.Checked)
         End If
         If chkBilancioN2.Checked = True And cIdBilancioN2 > 0 Then
            InserisciBilancioN(cIdBilancioN2, 10, "Bilancio Anno N-2", chkRettifiche.Checked)
         End If
         If chkBilancioN3.Checked = True And cIdBilancioN3 > 0 Then
            InserisciBilancioN(cIdBilancioN3, 11, "Bilancio Anno N-3", chkRettifiche.Checked)
         End If
         If chkBilancioN4.Checked = True And cIdBilancioN4 > 0 Then
            InserisciBilancioN(cIdBilancioN4, 12, "Bilancio Anno N-4", chkRettifiche.Checked)
         End If
         If chkBudget.Checked = True And cIdBudget > 0 Then
            InserisciBudget(cIdBudget, "Budget")
         End If

         ' A full rebuild is needed so formulas on the template reflect the values just written
         ' before the file is saved.
         xWorkBook.CalculateFullRebuild()
         Call SalvaWorkbook(cNomeFile)

         MsgBox("Inserimento su file completato", MsgBoxStyle.OkOnly, Variabili.cApplicationName)


         ' Sets the same Tag "C" as cancel, so a caller cannot tell the two exits apart by Tag
         ' alone.
         Me.Tag = "C"
         Me.Hide()


      Finally
         SimpleButton27.Enabled = True
         SimpleButton3.Enabled = True
      End Try
   End Sub

   ''' <summary>
   ''' Writes the reference year into the cell named by BCTool row 3 (F3 sheet, G3 column, H3 row).
   ''' </summary>
   Public Sub InserisciData(vAnno As Integer)
      'inserire data
      Dim Foglio As String
      Dim Colonna As String
      Dim Riga As Short
      Dim Posizione As String

      Posizione = ""

      xcl.VaiAFoglio("BCTool")
      Foglio = xcl.LeggiTesto("F3")
      Colonna = xcl.LeggiTesto("G3")
      ' A G3 value of "COLONNA" means the template defines no year cell. CShort on H3 still runs
      ' before the blank-column check, so a value above 32767 throws.
      If Colonna = "COLONNA" Then Exit Sub
      Riga = CShort(xcl.LeggiNumero("H3"))
      Posizione = Colonna & Riga.ToString
      If Len(Trim(Colonna)) = 0 Then Exit Sub

      ' If the named sheet is missing, nothing is written and no error is shown.
      If xcl.VaiAFoglio(Foglio) = False Then Exit Sub
      xcl.ScriviNumero(Posizione, vAnno)

      Exit Sub
   End Sub

   ''' <summary>
   ''' Uses BCTool row 19 for placement and the company's ID_BPE_VER to pick which accounts form the
   ''' budget rows.
   ''' </summary>
   Public Sub InserisciBudget(vIdBudget As Long, vTitolo As String)
      Dim cSql As String

      cSql = "SELECT        TOP (100) PERCENT dbo.BUDGET_RIGHE.ID, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.TIPO, dbo.BPE_CAT.CATEGORIA, dbo.BUDGET_RIGHE.ID_BPE_PC, dbo.BUDGET_RIGHE.ID_BUDGET, 
                         dbo.BUDGET_RIGHE.M01, dbo.BUDGET_RIGHE.M02, dbo.BUDGET_RIGHE.M04, dbo.BUDGET_RIGHE.M03, dbo.BUDGET_RIGHE.M05, dbo.BUDGET_RIGHE.M06, dbo.BUDGET_RIGHE.M08, dbo.BUDGET_RIGHE.M07, 
                         dbo.BUDGET_RIGHE.M10, dbo.BUDGET_RIGHE.M12, dbo.BUDGET_RIGHE.M11, dbo.BUDGET_RIGHE.M09, dbo.BUDGET_RIGHE.IMPORTO 
FROM            dbo.BPE_CAT RIGHT OUTER JOIN
                         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
                         dbo.BUDGET_RIGHE ON dbo.BPE_PC.ID = dbo.BUDGET_RIGHE.ID_BPE_PC
WHERE        (dbo.BUDGET_RIGHE.ID_BUDGET = " & vIdBudget.ToString & ")
ORDER BY dbo.BPE_PC.ORDINE"

      Dim Foglio As String
      Dim Colonna As String
      Dim Riga As Short

      xcl.VaiAFoglio("BCTool")
      Foglio = xcl.LeggiTesto("F19")
      Colonna = xcl.LeggiTesto("G19")
      Riga = CShort(xcl.LeggiNumero("H19"))

      ScriviBudget(vIdBudget, Foglio, Colonna, Riga, vTitolo, 12, cAziende.ID_BPE_VER)

   End Sub


   ''' <summary>
   ''' Lays out the budget as one row per budget-enabled CE account and vColonne consecutive month
   ''' columns. Rows come from the account list, not from the budget lines, so the sheet layout
   ''' stays fixed.
   ''' </summary>
   Public Sub ScriviBudget(vIdBudget As Long, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, vColonne As Short, vID_BPE_VER As Long)
      Dim Dt As New DataTable
      Dim row As DataRow
      Dim dtDati As New DataTable
      Dim filRows() As DataRow
      Dim rowDati As DataRow
      Dim curRiga As Short
      Dim cSql As String
      Dim NumeroColonna As Integer = 0
      Dim xLettera As String

      cSql = "SELECT ID FROM BPE_PC WHERE CE=1 and BUDGET=1 and ID_BPE_VER=" & vID_BPE_VER.ToString & "ORDER BY ORDINE"
      RiempiDataTable(Dt, cSql)

      ' Loads all lines of this budget once; each account row then finds its line with an
      ' in-memory Select.
      cSql = "SELECT * FROM BUDGET_RIGHE WHERE ID_BUDGET=" & vIdBudget.ToString()
      RiempiDataTable(dtDati, cSql)

      lblInserimento.Text = vTitolo
      pb1.EditValue = 0
      pb1.Properties.Maximum = Dt.Rows.Count
      pb1.Properties.Minimum = 0
      pb1.Properties.Step = 1
      pb1.Properties.PercentView = True

      If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
      curRiga = CShort(vRiga)

      Dim xPos As String = ""
      For Each row In Dt.Rows

         ' An account with no budget line leaves its row unwritten, but curRiga still advances. If
         ' duplicates exist, only the first match is used.
         filRows = dtDati.Select("ID_BPE_PC = " & row("ID").ToString)

         If filRows.Count > 0 Then
            For iMese = 1 To vColonne
               xLettera = "M" & Format(iMese, "00")
               ' Columns are counted from the start column. Month 1 lands on vColonna itself and
               ' month 12 eleven columns to the right, with field names M01..M12 built by
               ' Format(iMese, "00").
               NumeroColonna = xcl.ConvertToNumber(vColonna) + iMese - 1
               xPos = xcl.ConvertToLetter(NumeroColonna) & curRiga.ToString

               rowDati = filRows(0)
               ' A DBNull in a month field makes this CType throw InvalidCastException.
               xcl.ScriviNumero(xPos, (CType(rowDati.Item(xLettera), Double)))
            Next

         End If

         curRiga = CShort(curRiga + 1)
         pb1.PerformStep()
         Application.DoEvents()
      Next
   End Sub

   ''' <summary>
   ''' Writes one prior-year elaboration as two blocks: CE lines from config row vRiga, then SP
   ''' lines from row vRiga+5. For example, N-1 uses rows 9 and 14.
   ''' </summary>
   Public Sub InserisciBilancioN(vIdEsportazione As Long, vRiga As Short, vTitolo As String, Optional vSenzaRettifiche As Boolean = False)
      Dim cSql As String

      cSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"

      ' With the RIGHT OUTER JOINs, lines without a matching account carry null BPE_PC columns, so
      ' this CE filter drops them.
      cSql = cSql & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & vIdEsportazione.ToString & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"

      Dim Foglio As String
      Dim Colonna As String
      Dim Riga As Short

      xcl.VaiAFoglio("BCTool")
      Foglio = xcl.LeggiTesto("F" & vRiga.ToString)
      Colonna = xcl.LeggiTesto("G" & vRiga.ToString)
      Riga = CShort(xcl.LeggiNumero("H" & vRiga.ToString))

      ScriviSuFoglio(cSql, Foglio, Colonna, Riga, vTitolo & " CE", vSenzaRettifiche)

      cSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"

      cSql = cSql & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & vIdEsportazione.ToString & ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"

      xcl.VaiAFoglio("BCTool")
      ' vRiga is passed ByVal, so moving it to the SP config row does not affect the caller.
      vRiga = CShort(vRiga + 5)
      Foglio = xcl.LeggiTesto("F" & vRiga.ToString)
      Colonna = xcl.LeggiTesto("G" & vRiga.ToString)
      Riga = CShort(xcl.LeggiNumero("H" & vRiga.ToString))

      ScriviSuFoglio(cSql, Foglio, Colonna, Riga, vTitolo & " SP", vSenzaRettifiche)
   End Sub

   ''' <summary>
   ''' Like InserisciBilancioN, but for the latest elaboration, which has fixed config rows 4 (CE)
   ''' and 5 (SP).
   ''' </summary>
   Public Sub InserisciUltimoCESP(Optional vSenzaRettifiche As Boolean = False)
      Dim cSql As String

      cSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"

      cSql = cSql & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdUltimoCESP.ToString & ") AND (dbo.BPE_PC.CE = 1) ORDER BY dbo.BPE_PC.ORDINE"

      Dim Foglio As String
      Dim Colonna As String
      Dim Riga As Short

      xcl.VaiAFoglio("BCTool")
      Foglio = xcl.LeggiTesto("F4")
      Colonna = xcl.LeggiTesto("G4")
      Riga = CShort(xcl.LeggiNumero("H4"))

      ScriviSuFoglio(cSql, Foglio, Colonna, Riga, "Ultimo CE", vSenzaRettifiche)

      cSql = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA
FROM  dbo.BPE_CAT RIGHT OUTER JOIN
         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"

      cSql = cSql & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdUltimoCESP.ToString & ") AND (dbo.BPE_PC.SP = 1) ORDER BY dbo.BPE_PC.ORDINE"


      xcl.VaiAFoglio("BCTool")
      Foglio = xcl.LeggiTesto("F5")
      Colonna = xcl.LeggiTesto("G5")
      Riga = CShort(xcl.LeggiNumero("H5"))

      ScriviSuFoglio(cSql, Foglio, Colonna, Riga, "Ultimo SP", vSenzaRettifiche)
   End Sub


   ''' <summary>
   ''' Writes one value per query row down a single column from vColonna/vRiga. When the flag is
   ''' True it writes VALORE, otherwise IMPORTO. Callers always pass chkRettifiche.Checked, so the
   ''' default here (True) differs from InserisciBilancioN's (False) without effect.
   ''' </summary>
   Public Sub ScriviSuFoglio(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, Optional vSenzaRettifiche As Boolean = True)
      Dim Dt As New DataTable
      Dim row As DataRow
      Dim curRiga As Short
      Dim cPosizione As String

      RiempiDataTable(Dt, vSql)

      lblInserimento.Text = vTitolo
      pb1.EditValue = 0
      ' The progress bar is sized to the record count and stepped once per row; DoEvents keeps the
      ' label and bar repainting during the loop.
      pb1.Properties.Maximum = Dt.Rows.Count
      pb1.Properties.Minimum = 0
      pb1.Properties.Step = 1
      pb1.Properties.PercentView = True

      ' The progress reset happens even when the sheet is missing, in which case it returns
      ' without writing.
      If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
      curRiga = CShort(vRiga)
      cPosizione = ""
      For Each row In Dt.Rows
         cPosizione = vColonna & curRiga.ToString
         If vSenzaRettifiche = False Then
            ' A null IMPORTO or VALORE makes CType throw. The row counter is Short, so a block
            ' running past row 32767 overflows.
            xcl.ScriviNumero(cPosizione, CType(row.Item("IMPORTO"), Double))
         Else
            xcl.ScriviNumero(cPosizione, CType(row.Item("VALORE"), Double))
         End If
         curRiga = CShort(curRiga + 1)
         pb1.PerformStep()
         Application.DoEvents()
      Next
   End Sub

   ''' <summary>
   ''' Same as ScriviSuFoglio, but writes fields M01 onward across vColonne adjacent columns for
   ''' each record, as ScriviBudget does. Records are taken straight from the query with no account
   ''' matching.
   ''' </summary>
   Public Sub ScriviSuFoglioMulticolonna(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, vColonne As Short)
      Dim Dt As New DataTable
      Dim row As DataRow
      Dim curRiga As Short
      Dim cPosizione As String

      RiempiDataTable(Dt, vSql)

      lblInserimento.Text = vTitolo
      pb1.EditValue = 0
      pb1.Properties.Maximum = Dt.Rows.Count
      pb1.Properties.Minimum = 0
      pb1.Properties.Step = 1
      pb1.Properties.PercentView = True

      If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
      curRiga = CShort(vRiga)
      cPosizione = ""

      Dim NumeroColonna As Integer = 0
      Dim xLettera As String
      For Each row In Dt.Rows
         For iMese = 1 To vColonne
            xLettera = "M" & Format(iMese, "00")
            NumeroColonna = xcl.ConvertToNumber(vColonna) + iMese - 1
            cPosizione = xcl.ConvertToLetter(NumeroColonna) & curRiga.ToString

            xcl.ScriviNumero(cPosizione, CType(row.Item(xLettera), Double))
         Next

         curRiga = CShort(curRiga + 1)
         pb1.PerformStep()
         Application.DoEvents()
      Next
   End Sub

    Private Sub ButtonEdit6_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit6.EditValueChanged

    End Sub

    Private Sub ButtonEdit6_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit6.ButtonClick
      SelezionaBudget()
   End Sub

   ''' <summary>
   ''' Budget picker limited to the company. The box shows the budget's year, and unlike the
   ''' elaborations there is no duplicate check.
   ''' </summary>
   Public Sub SelezionaBudget()
      cBudget.SelezionaLimitato(cIdAzienda)
      If cBudget.SELEZIONATO = True Then
         cIdBudget = cBudget.ID
         ButtonEdit6.Text = cBudget.ANNO.ToString
      End If
   End Sub

   Private Sub intAnno_EditValueChanged(sender As Object, e As EventArgs) Handles intAnno.EditValueChanged
      AggiornaLabelAnni()
   End Sub

   ''' <summary>
   ''' Captions follow the reference year: with intAnno at Y, the boxes read Y-1 through Y-4.
   ''' </summary>
   Public Sub AggiornaLabelAnni()

      chkBilancioN1.Text = "Bilancio " & (intAnno.Value - 1).ToString
      chkBilancioN2.Text = "Bilancio " & (intAnno.Value - 2).ToString
      chkBilancioN3.Text = "Bilancio " & (intAnno.Value - 3).ToString
      chkBilancioN4.Text = "Bilancio " & (intAnno.Value - 4).ToString

   End Sub

   Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit2.EditValueChanged

   End Sub



   ''' <summary>
   ''' Setting the file name also runs ControllaFile, which reads BCTool from the workbook xcl
   ''' already has open, so that workbook must be loaded first.
   ''' </summary>
   Public WriteOnly Property NOMEFILE() As String
      Set(Value As String)
         cNomeFile = Value
         ControllaFile()
      End Set
   End Property

   Public WriteOnly Property NOMEMODELLO() As String
      Set(Value As String)
         cNomeModello = Value
         Me.Text = cNomeModello
      End Set
   End Property

   ''' <summary>
   ''' Must be set before any picker opens, since all selections filter on cIdAzienda.
   ''' </summary>
   Public WriteOnly Property ID_AZIENDA() As Long
      Set(Value As Long)
         cIdAzienda = Value
         cAziende.Locate(Value)

         btnAzienda.Text = cAziende.AZIENDA
      End Set
   End Property

   ''' <summary>
   ''' A zero in column A of a config row disables that slot's checkbox. Boxes are only ever
   ''' disabled here, never re-enabled.
   ''' </summary>
   Public Sub ControllaFile()
      xcl.VaiAFoglio("BCtool")
      If xcl.LeggiNumero("A4") = 0 Then chkUltimoCESP.Enabled = False

      If xcl.LeggiNumero("A9") = 0 Then chkBilancioN1.Enabled = False
      If xcl.LeggiNumero("A10") = 0 Then chkBilancioN2.Enabled = False
      If xcl.LeggiNumero("A11") = 0 Then chkBilancioN3.Enabled = False
      If xcl.LeggiNumero("A12") = 0 Then chkBilancioN4.Enabled = False

      If xcl.LeggiNumero("A19") = 0 Then chkBudget.Enabled = False

   End Sub

 Private Sub frmVisCheckupAziendaleConsuntivo_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
