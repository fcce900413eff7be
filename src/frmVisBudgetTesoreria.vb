' Fills a spreadsheet workbook with budget and cash-flow figures for one company, read from the
' database. The target sheet, start column and start row for each block come from the "BCTool"
' sheet: F, G and H of row 3 for the date, row 14 for the balance sheet, and rows 22–26 for the
' forecast blocks. The caller sets NOMEFILE, NOMEMODELLO and ID_AZIENDA. The user then picks a
' processed import, which also sets the date, and starts generation. Generation writes the date
' and balance-sheet values, then each ticked forecast block as 60 monthly columns built by
' CreaNomiColonna, then recalculates, saves and hides the form.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Office.Utils
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraSpreadsheet.Model
Public Class frmVisBudgetTesoreria

	''' <summary>
	''' Path passed to SalvaWorkbook when generation finishes.
	''' </summary>
	Dim cNomeFile As String = ""
	Dim cNomeModello As String = ""
	''' <summary>
	''' Company id used in every query filter and in the elaboration picker.
	''' </summary>
	Dim cIdAzienda As Long = 0
	Dim cAziende As New clsAZIENDE
	Dim cElab As New clsELABORAZIONI
	Dim cImportazioni As New clsIMPORTAZIONI
	Dim cBudget As New clsBUDGET
	''' <summary>
	''' Id of the elaboration chosen through SelezionaUltimo. Zero means no selection, and then
	''' every block except the date is skipped.
	''' </summary>
	Dim cIdUltimoCESP As Long = 0
	Dim cIdBilancioN1 As Long = 0
	Dim cIdBilancioN2 As Long = 0
	Dim cIdBilancioN3 As Long = 0
	Dim cIdBilancioN4 As Long = 0
	Dim cIdBudget As Long = 0
	''' <summary>
	''' Slots 1 to 60 hold the monthly pivot column names as yyyymm text. Slot 0 is never filled or
	''' read.
	''' </summary>
	Dim cNomiColonne(60) As String
	''' <summary>
	''' The same 60 names, bracketed and comma-separated inside parentheses, for direct use in a SQL
	''' PIVOT ... IN clause.
	''' </summary>
	Dim cStringaColonne As String = ""
	Dim cFlagColonne As Boolean = False
	''' <summary>
	''' Builds the 60 consecutive month keys that follow the month of the given date, not including
	''' that month. The keys become both the pivot IN list and the column names read back from each
	''' pivot row. Each step advances the month first, so a date in month 11 of year Y gives the
	''' keys Y12, (Y+1)01, and so on. Slot 60 then lands on month 11 of Y+5. The keys are
	''' zero-padded to four and two digits, and the pivot fills only the columns whose DATA value
	''' matches one of these keys.
	''' </summary>
	Public Sub CreaNomiColonna(vDataElaborazione As Date)
		Dim vAnno As Short
		Dim vMese As Short
		Dim vVirgola As Boolean = False
		vAnno = Year(vDataElaborazione)
		vMese = Month(vDataElaborazione)
		cStringaColonne = "("
		For i As Integer = 1 To 60
			vMese = vMese + 1
			If vMese = 13 Then
				vAnno += 1
				vMese = 1
			End If
			' The flag stays False only for the first key, so there is no leading comma. For
			' example, "([Y12],[(Y+1)01],...)".
			If vVirgola = True Then
				cStringaColonne = cStringaColonne & ","
			End If
			cNomiColonne(i) = vAnno.ToString("0000") & vMese.ToString("00")
			cStringaColonne = cStringaColonne & "[" & cNomiColonne(i) & "]"
			vVirgola = True
		Next
		cStringaColonne = cStringaColonne & ")"
	End Sub
	Public WriteOnly Property NOMEFILE As String
		Set(value As String)
			' ControllaFile runs straight away, so the workbook behind xcl has to be open before
			' this property is set.
			cNomeFile = value
			ControllaFile()
		End Set
	End Property
	Public WriteOnly Property NOMEMODELLO As String
		Set(value As String)
			cNomeModello = value
			Text = cNomeModello
		End Set
	End Property
	Public WriteOnly Property ID_AZIENDA As Long
		Set(value As Long)
			cIdAzienda = value
			' cAziende keeps the located company, and InserisciPrevisionaliEconomici later reads
			' its ID_BPE_VER from it. This property must therefore be set before generating.
			cAziende.Locate(value)
			btnAzienda.Text = cAziende.AZIENDA
		End Set
	End Property


	Sub New()

		' Chiamata richiesta dalla finestra di progettazione.
		InitializeComponent()
		' Starts the date at today, so the month keys and the date cell have a base even before an
		' elaboration is chosen.
		dTData.DateTime = Now.Date
		' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

	End Sub


	''' <summary>
	''' A zero in BCTool!A14 turns off the balance-sheet checkbox. Generation only runs while that
	''' box is ticked, so such a template cannot be filled from this form.
	''' </summary>
	Public Sub ControllaFile()
		xcl.VaiAFoglio("BCtool")
		If xcl.LeggiNumero("A14") = 0 Then
			chkUltimoCESP.Enabled = False
		End If
	End Sub
	''' <summary>
	''' Writes the date picker's value, not the parameter, to the cell configured in BCTool row 3.
	''' Unlike the Date overload, it does not skip the placeholder column text or check that the
	''' target sheet exists.
	''' </summary>
	Public Sub InserisciData(vAnno As Integer)

		Dim vNomeFoglio As String
		Dim vNomeColonna As String
		Dim vNomeRiga As Short
		Dim vNomeCella$ = ""
		xcl.VaiAFoglio("BCTool")
		'ELABORAZIONE PER IL CALCOLO DEL TESTO
		vNomeFoglio = xcl.LeggiTesto("F3")
		vNomeColonna = xcl.LeggiTesto("G3")
		vNomeRiga = xcl.LeggiNumero("H3")
		' The row number is appended even when the column text is blank, so the trim test below
		' still passes when only a row is configured.
		vNomeCella = vNomeColonna & vNomeRiga.ToString
		If Len(Trim(vNomeCella)) > 0 Then
			xcl.VaiAFoglio(vNomeFoglio)
			xcl.ScriviData(vNomeCella, dTData.DateTime)
		End If

	End Sub
	Private Sub frmVisBudgetTesoreria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
	End Sub

	Private Sub btnAzienda_EditValueChanged(sender As Object, e As EventArgs) Handles btnAzienda.EditValueChanged

	End Sub

	''' <summary>
	''' Unticking clears the chosen elaboration so that generation skips all data blocks. Ticking
	''' opens the picker only when nothing is chosen yet, so re-ticking keeps an earlier choice.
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

	Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
		' Both the cancel path and the successful generation path set Tag to "C" before hiding the
		' form.
		xWorkBook.Dispose()
		Tag = "C"
		Hide()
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
	''' If the picker returns a selection, the import record with the same id supplies both the
	''' description shown and the processing date. Choosing an elaboration therefore moves the date
	''' written to the sheet and the start of the 60 month keys.
	''' </summary>
	Sub SelezionaUltimo()
		cElab.SelezionaPronte(cIdAzienda, True)
		If cElab.SELEZIONATO Then
			cImportazioni.Locate(cElab.ID)
			cIdUltimoCESP = cElab.ID
			dTData.DateTime = cImportazioni.DATA
			ButtonEdit7.Text = cImportazioni.DESCRIZIONE
		End If
	End Sub

	Private Sub ButtonEdit7_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit7.EditValueChanged

	End Sub

	''' <summary>
	''' Writes the processing date to the cell named by BCTool F3/G3/H3. The literal "COLONNA" in G3
	''' is treated as "no date cell", and a sheet name that VaiAFoglio cannot open skips the write
	''' silently.
	''' </summary>
	Public Sub InserisciData(vData As Date)

		Dim vNomeFoglio As String
		Dim vNomeColonna As String
		Dim vNomeRiga As Short
		Dim vNomeCella$ = ""
		xcl.VaiAFoglio("BCTool")
		'ELABORAZIONE PER IL CALCOLO DEL TESTO
		vNomeFoglio = xcl.LeggiTesto("F3")
		vNomeColonna = xcl.LeggiTesto("G3")
		If vNomeColonna <> "COLONNA" Then
			vNomeRiga = xcl.LeggiNumero("H3")
			vNomeCella = vNomeColonna & vNomeRiga.ToString
			If Len(Trim(vNomeColonna)) > 0 AndAlso xcl.VaiAFoglio(vNomeFoglio) Then
				xcl.ScriviData(vNomeCella, vData)
			End If
		End If


	End Sub
	''' <summary>
	''' Runs generation only when the balance-sheet box is ticked. Both buttons are disabled for the
	''' whole run, and Finally turns them back on even if a step throws.
	''' </summary>
	Private Sub SimpleButton27_Click(sender As Object, e As EventArgs) Handles SimpleButton27.Click

		If chkUltimoCESP.Checked = True Then
			SimpleButton3.Enabled = False
			SimpleButton27.Enabled = False
			Try
				panelCalcolo.Visible = True
				' The date is written before any block, so it reaches the workbook even when no
				' elaboration is chosen.
				InserisciData(dTData.DateTime)
				If chkUltimoCESP.Checked = True And cIdUltimoCESP > 0 Then
					' The rettifiche checkbox value becomes vSenzaRettifiche. When ticked, VALORE
					' is written instead of IMPORTO.
					InserisciUltimoCESP(chkRettifiche.Checked)
				End If
				If chkPrevisionaliEconomici.Checked = True And cIdUltimoCESP > 0 Then
					If cFlagColonne = False Then
						' Month keys are built from the current picker date just before the first
						' forecast block that needs them. Each block then reuses the same shared
						' column list.
						CreaNomiColonna(dTData.DateTime)
					End If
					InserisciPrevisionaliEconomici()
				End If
				If chkNuoviFinanziamentiBancari.Checked = True And cIdUltimoCESP > 0 Then
					If cFlagColonne = False Then
						CreaNomiColonna(dTData.DateTime)
					End If
					' Capital share and financial charges read the same active financing list in
					' the same DESCRIZIONE order. Their rows line up across the two target sheets.
					InserisciFinanziamentiBancariQuotaCapitale()
					InserisciFinanziamentiBancariOneriFinanziari()
				End If
				If chkDebitiTributari.Checked = True And cIdUltimoCESP > 0 Then
					If cFlagColonne = False Then
						CreaNomiColonna(dTData.DateTime)
					End If
					' Both tax blocks list PREVISIONALI_TRIB rows by DESCRIZIONE, so their rows
					' correspond one to one.
					InserisciDebitiTributariQuotaCapitale()
					InserisciDebitiTributariOneriFinanziari()
				End If
				' A full recalculation runs before saving, so formulas that depend on the written
				' cells are stored with updated results.
				xWorkBook.CalculateFullRebuild()
				SalvaWorkbook(cNomeFile)
				MsgBox("Inserimento su file completato", MsgBoxStyle.OkOnly, cApplicationName)
				Tag = "C"
				Hide()
			Finally
				SimpleButton3.Enabled = True
				SimpleButton27.Enabled = True
			End Try
		End If
	End Sub
	''' <summary>
	''' Writes one sheet row per forecast account of the company's chart version, with 60 monthly
	''' amounts starting at the column in BCTool G22 and the row in H22. Unlike the financing and
	''' tax blocks, it writes no description in column A.
	''' </summary>
	Sub InserisciPrevisionaliEconomici()
		Dim vNomeFoglio As String
		Dim vNomeColonna As String
		Dim vNomeRiga As Short
		Dim vNomeCella$ = ""
		Dim vColonnaInserimento As Short = 0
		Dim vColonne As Short = 60

		xcl.VaiAFoglio("BCTool")
		'ELABORAZIONE PER IL CALCOLO DEL TESTO
		vNomeFoglio = xcl.LeggiTesto("F22")
		' An empty sheet name in F22 is reported and the block is skipped. Any blocks called after
		' it still run.
		If Len(Trim(vNomeFoglio)) = 0 Then
			MsgBox("Il foglio per i previsionali economici non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
			Exit Sub
		End If
		vNomeColonna = xcl.LeggiTesto("G22")
		Dim vNomeColonnaFine As String = ""
		Dim vNomeZonaTesto As String = ""
		' The last column is the start column plus 59. For example, start column 3 gives end
		' column 62, and that range is cleared before each row is written.
		vNomeColonnaFine = xcl.ConvertToLetter(xcl.ConvertToNumber(vNomeColonna) + vColonne - 1)
		vNomeRiga = xcl.LeggiNumero("H22")
		Dim vSql$ = ""
		Dim dt As New DataTable
		Dim dr As DataRow
		Dim dtDati As New DataTable
		RiempiDataTable(dt, "SELECT TOP (100) PERCENT [ID], [CONTO], [DESCRIZIONE] FROM [dbo].[BPE_PC] WHERE ID_BPE_VER=" & cAziende.ID_BPE_VER.ToString & " AND  PREVISIONALE=1 ORDER BY ORDINE")
		lblInserimento.Text = "Inserimento Previsionali Economici"
		pb1.EditValue = 0
		' The progress bar counts accounts, one step per row written.
		pb1.Properties.Maximum = dt.Rows.Count
		pb1.Properties.Minimum = 0
		pb1.Properties.Step = 1
		pb1.Properties.PercentView = True
		' The sheet name must exist. Otherwise the block is reported and abandoned before anything
		' in it is cleared.
		If xcl.VaiAFoglio(vNomeFoglio) = False Then
			MsgBox("Il foglio per i previsionali economici non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
			Exit Sub
		End If
		Dim drS As DataRow
		For Each dr In dt.Rows
			'Caricare un DT con il solo ID=ID della pianificazione
			vSql = "SELECT * FROM ( " & vbCrLf &
							"SELECT        TOP (100) PERCENT dbo.PREVISIONALI_ECONOMICI_DATI.DATA, dbo.PREVISIONALI_ECONOMICI_DATI.IMPORTO, dbo.BPE_PC.ID" & vbCrLf &
							"FROM            dbo.PREVISIONALI_ECONOMICI LEFT OUTER JOIN" & vbCrLf &
							"                         dbo.PREVISIONALI_ECONOMICI_DATI ON dbo.PREVISIONALI_ECONOMICI.ID_BPE_PC = dbo.PREVISIONALI_ECONOMICI_DATI.ID_BPE_PC LEFT OUTER JOIN" & vbCrLf &
							"                         dbo.BPE_PC ON dbo.PREVISIONALI_ECONOMICI.ID_BPE_PC = dbo.BPE_PC.ID" & vbCrLf &
							"WHERE        (dbo.PREVISIONALI_ECONOMICI_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.BPE_PC.ID = " & dr("ID").ToString & ")" & vbCrLf &
							"ORDER BY dbo.PREVISIONALI_ECONOMICI_DATI.DATA) as source_table PIVOT (avg(importo) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"
			' Clearing drops the previous account's pivot row, so Rows(0) below cannot show stale
			' figures.
			dtDati.Clear()
			RiempiDataTable(dtDati, vSql)
			vColonnaInserimento = xcl.ConvertToNumber(vNomeColonna)
			vNomeZonaTesto = vNomeColonna & vNomeRiga.ToString & ":" & vNomeColonnaFine & vNomeRiga.ToString
			' The whole 60-cell span of the row is cleared first. Months with no data, or an
			' account with no pivot row, end up blank rather than keeping old values.
			xWorkSheet.Clear(xWorkSheet(vNomeZonaTesto))
			Try
				' If the query returns no row, Rows(0) throws and the empty Catch skips the
				' account. Its sheet row stays cleared, and the row counter still advances.
				drS = dtDati.Rows(0)
				For i As Integer = 1 To vColonne
					vNomeCella = xcl.ConvertToLetter(vColonnaInserimento) & vNomeRiga.ToString
					' A NULL pivot cell means no DATA value matched that month key, so the cell is
					' left empty.
					If IsDBNull(drS(cNomiColonne(i))) = False Then
						xcl.ScriviNumero(vNomeCella, CDbl(drS(cNomiColonne(i))))
					End If
					vColonnaInserimento += 1
				Next
			Catch ex As Exception
			End Try
			' Rows advance once per account in query order, so the ORDER BY decides the sheet
			' layout. For example, H22 = 10 puts the third account on row 12.
			vNomeRiga += 1
			pb1.PerformStep()
			' Lets the form repaint the label and progress bar during the synchronous loop.
			Application.DoEvents()
		Next

	End Sub
	''' <summary>
	''' Writes one row per active bank financing of the company: the description in column A, then
	''' 60 monthly capital-share amounts averaged per month by the pivot. Sheet, start column and
	''' row come from BCTool row 23.
	''' </summary>
	Sub InserisciFinanziamentiBancariQuotaCapitale()
		Dim vNomeFoglio As String
		Dim vNomeColonna As String
		Dim vNomeRiga As Short
		Dim vNomeCella$ = ""
		Dim vColonnaInserimento As Short = 0
		Dim vColonne As Short = 60

		xcl.VaiAFoglio("BCTool")
		'ELABORAZIONE PER IL CALCOLO DEL TESTO
		vNomeFoglio = xcl.LeggiTesto("F23")
		If Len(Trim(vNomeFoglio)) = 0 Then
			MsgBox("Il foglio per i Finanziamenti Bancari (Quota Capitale) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
			Exit Sub
		End If
		vNomeColonna = xcl.LeggiTesto("G23")
		Dim vNomeColonnaFine As String = ""
		Dim vNomeZonaTesto As String = ""
		vNomeColonnaFine = xcl.ConvertToLetter(xcl.ConvertToNumber(vNomeColonna) + vColonne - 1)
		vNomeRiga = xcl.LeggiNumero("H23")
		Dim vSql$ = ""
		Dim dt As New DataTable
		Dim dr As DataRow
		Dim dtDati As New DataTable
		' Only financings flagged ATTIVO = 1 are listed, sorted by description. The oneri block
		' uses the same query so both sheets keep the same row order.
		RiempiDataTable(dt, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_FIN_BANCA] WHERE ATTIVO=1 AND ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")
		lblInserimento.Text = "Inserimento Previsionali Finanziamenti Bancari - Quota Capitale"
		pb1.EditValue = 0
		pb1.Properties.Maximum = dt.Rows.Count
		pb1.Properties.Minimum = 0
		pb1.Properties.Step = 1
		pb1.Properties.PercentView = True
		If xcl.VaiAFoglio(vNomeFoglio) = False Then
			MsgBox("Il foglio per i Finanziamenti Bancari (Quota Capitale) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
			Exit Sub
		End If
		Dim drS As DataRow
		For Each dr In dt.Rows
			'Caricare un DT con il solo ID=ID della pianificazione
			vNomeCella = "A" & vNomeRiga.ToString
			' The description goes to column A of the same row, regardless of the configured start
			' column for the numbers.
			xcl.ScriviTesto(vNomeCella, CStr(dr("DESCRIZIONE")))
			vSql = "SELECT        *" & vbCrLf &
				"FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.QUOTA_CAPITALE" & vbCrLf &
				"                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI" & vbCrLf &
				"                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " & dr("ID").ToString & ")" & vbCrLf &
				"                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"


			dtDati.Clear()
			RiempiDataTable(dtDati, vSql)
			vColonnaInserimento = xcl.ConvertToNumber(vNomeColonna)
			vNomeZonaTesto = vNomeColonna & vNomeRiga.ToString & ":" & vNomeColonnaFine & vNomeRiga.ToString
			' The row's 60-month span is cleared so months missing from the pivot show blank.
			xWorkSheet.Clear(xWorkSheet(vNomeZonaTesto))
			Try
				drS = dtDati.Rows(0)
				For i As Integer = 1 To vColonne
					vNomeCella = xcl.ConvertToLetter(vColonnaInserimento) & vNomeRiga.ToString
					If IsDBNull(drS(cNomiColonne(i))) = False Then
						xcl.ScriviNumero(vNomeCella, CDbl(drS(cNomiColonne(i))))
					End If
					vColonnaInserimento += 1
				Next
			Catch ex As Exception
			End Try
			vNomeRiga += 1
			pb1.PerformStep()
			Application.DoEvents()
		Next

	End Sub
	''' <summary>
	''' Same layout as the capital-share block, filled from ONERI_FINANZIARI and placed according to
	''' BCTool row 24.
	''' </summary>
	Sub InserisciFinanziamentiBancariOneriFinanziari()
		Dim vNomeFoglio As String
		Dim vNomeColonna As String
		Dim vNomeRiga As Short
		Dim vNomeCella$ = ""
		Dim vColonnaInserimento As Short = 0
		Dim vColonne As Short = 60

		xcl.VaiAFoglio("BCTool")
		'ELABORAZIONE PER IL CALCOLO DEL TESTO
		vNomeFoglio = xcl.LeggiTesto("F24")
		If Len(Trim(vNomeFoglio)) = 0 Then
			MsgBox("Il foglio per i Finanziamenti Bancari (Oneri Finanziari) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
			Exit Sub
		End If
		vNomeColonna = xcl.LeggiTesto("G24")
		Dim vNomeColonnaFine As String = ""
		Dim vNomeZonaTesto As String = ""
		vNomeColonnaFine = xcl.ConvertToLetter(xcl.ConvertToNumber(vNomeColonna) + vColonne - 1)
		vNomeRiga = xcl.LeggiNumero("H24")
		Dim vSql$ = ""
		Dim dt As New DataTable
		Dim dr As DataRow
		Dim dtDati As New DataTable
		RiempiDataTable(dt, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_FIN_BANCA] WHERE ATTIVO=1 AND ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")
		lblInserimento.Text = "Inserimento Previsionali Finanziamenti Bancari - Oneri Finanziari"
		pb1.EditValue = 0
		pb1.Properties.Maximum = dt.Rows.Count
		pb1.Properties.Minimum = 0
		pb1.Properties.Step = 1
		pb1.Properties.PercentView = True
		If xcl.VaiAFoglio(vNomeFoglio) = False Then
			MsgBox("Il foglio per i Finanziamenti Bancari (Oneri Finanziari) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
			Exit Sub
		End If
		Dim drS As DataRow
		' The row index is local to this block, so it restarts at H24 and does not follow on from
		' the capital-share block.
		For Each dr In dt.Rows
			'Caricare un DT con il solo ID=ID della pianificazione
			vNomeCella = "A" & vNomeRiga.ToString
			xcl.ScriviTesto(vNomeCella, CStr(dr("DESCRIZIONE")))
			vSql = "SELECT        *" & vbCrLf &
				"FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.ONERI_FINANZIARI" & vbCrLf &
				"                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI" & vbCrLf &
				"                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " & dr("ID").ToString & ")" & vbCrLf &
				"                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(ONERI_FINANZIARI) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"


			dtDati.Clear()
			RiempiDataTable(dtDati, vSql)
			vColonnaInserimento = xcl.ConvertToNumber(vNomeColonna)
			vNomeZonaTesto = vNomeColonna & vNomeRiga.ToString & ":" & vNomeColonnaFine & vNomeRiga.ToString
			xWorkSheet.Clear(xWorkSheet(vNomeZonaTesto))
			Try
				' An empty result makes Rows(0) throw. The Catch then skips only this financing,
				' leaving its description written and its numbers cleared.
				drS = dtDati.Rows(0)
				For i As Integer = 1 To vColonne
					vNomeCella = xcl.ConvertToLetter(vColonnaInserimento) & vNomeRiga.ToString
					If IsDBNull(drS(cNomiColonne(i))) = False Then
						xcl.ScriviNumero(vNomeCella, CDbl(drS(cNomiColonne(i))))
					End If
					vColonnaInserimento += 1
				Next
			Catch ex As Exception
			End Try
			vNomeRiga += 1
			pb1.PerformStep()
			Application.DoEvents()
		Next

	End Sub
	''' <summary>
	''' Writes one row per tax debt of the company with 60 monthly penalty-and-interest amounts
	''' (SAN_INT), placed by BCTool row 26. Unlike the financing blocks, the list is not filtered on
	''' an active flag.
	''' </summary>
	Sub InserisciDebitiTributariOneriFinanziari()
		Dim vNomeFoglio As String
		Dim vNomeColonna As String
		Dim vNomeRiga As Short
		Dim vNomeCella$ = ""
		Dim vColonnaInserimento As Short = 0
		Dim vColonne As Short = 60

		xcl.VaiAFoglio("BCTool")
		'ELABORAZIONE PER IL CALCOLO DEL TESTO
		vNomeFoglio = xcl.LeggiTesto("F26")
		If Len(Trim(vNomeFoglio)) = 0 Then
			MsgBox("Il foglio per i Debiti Tributari (Sanzioni e Interessi) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
			Exit Sub
		End If
		vNomeColonna = xcl.LeggiTesto("G26")
		Dim vNomeColonnaFine As String = ""
		Dim vNomeZonaTesto As String = ""
		vNomeColonnaFine = xcl.ConvertToLetter(xcl.ConvertToNumber(vNomeColonna) + vColonne - 1)
		vNomeRiga = xcl.LeggiNumero("H26")
		Dim vSql$ = ""
		Dim dt As New DataTable
		Dim dr As DataRow
		Dim dtDati As New DataTable
		' The list matches the one in InserisciDebitiTributariQuotaCapitale, so both tax sheets
		' list the same debts in the same order.
		RiempiDataTable(dt, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_TRIB] WHERE ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")
		lblInserimento.Text = "Inserimento Previsionali Debiti Tributari - Sanzioni e Interessi"
		pb1.EditValue = 0
		pb1.Properties.Maximum = dt.Rows.Count
		pb1.Properties.Minimum = 0
		pb1.Properties.Step = 1
		pb1.Properties.PercentView = True
		If xcl.VaiAFoglio(vNomeFoglio) = False Then
			MsgBox("Il foglio per i Debiti Tributari (Sanzioni e Interessi) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
			Exit Sub
		End If
		Dim drS As DataRow
		For Each dr In dt.Rows
			'Caricare un DT con il solo ID=ID della pianificazione
			vNomeCella = "A" & vNomeRiga.ToString
			xcl.ScriviTesto(vNomeCella, CStr(dr("DESCRIZIONE")))
			vSql = "SELECT        *" & vbCrLf &
				"FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_TRIB_DATI.DATA, dbo.PREVISIONALI_TRIB_DATI.SAN_INT" & vbCrLf &
				"                          FROM            dbo.PREVISIONALI_TRIB_DATI" & vbCrLf &
				"                          WHERE        (dbo.PREVISIONALI_TRIB_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_TRIB_DATI.ID_PREVISIONALE_TRIB = " & dr("ID").ToString & ")" & vbCrLf &
				"                          ORDER BY dbo.PREVISIONALI_TRIB_DATI.DATA) AS source_table PIVOT (avg(SAN_INT) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"

			dtDati.Clear()
			RiempiDataTable(dtDati, vSql)
			vColonnaInserimento = xcl.ConvertToNumber(vNomeColonna)
			vNomeZonaTesto = vNomeColonna & vNomeRiga.ToString & ":" & vNomeColonnaFine & vNomeRiga.ToString
			xWorkSheet.Clear(xWorkSheet(vNomeZonaTesto))
			vNomeZonaTesto = vNomeColonna & vNomeRiga.ToString & ":" & vNomeColonnaFine & vNomeRiga.ToString
			xWorkSheet.Clear(xWorkSheet(vNomeZonaTesto))
			Try
				drS = dtDati.Rows(0)
				For i As Integer = 1 To vColonne
					vNomeCella = xcl.ConvertToLetter(vColonnaInserimento) & vNomeRiga.ToString
					If IsDBNull(drS(cNomiColonne(i))) = False Then
						xcl.ScriviNumero(vNomeCella, CDbl(drS(cNomiColonne(i))))
					End If
					vColonnaInserimento += 1
				Next
			Catch ex As Exception
			End Try
			vNomeRiga += 1
			pb1.PerformStep()
			Application.DoEvents()
		Next

	End Sub
	''' <summary>
	''' Writes one row per tax debt of the company with 60 monthly capital-share amounts, placed by
	''' BCTool row 25. The click handler runs it before the penalty-and-interest block.
	''' </summary>
	Sub InserisciDebitiTributariQuotaCapitale()
		Dim vNomeFoglio As String
		Dim vNomeColonna As String
		Dim vNomeRiga As Short
		Dim vNomeCella$ = ""
		Dim vColonnaInserimento As Short = 0
		Dim vColonne As Short = 60

		xcl.VaiAFoglio("BCTool")
		'ELABORAZIONE PER IL CALCOLO DEL TESTO
		vNomeFoglio = xcl.LeggiTesto("F25")
		If Len(Trim(vNomeFoglio)) = 0 Then
			MsgBox("Il foglio per i Debiti Tributari (Quota Capitale) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
			Exit Sub
		End If
		vNomeColonna = xcl.LeggiTesto("G25")
		Dim vNomeColonnaFine As String = ""
		Dim vNomeZonaTesto As String = ""
		vNomeColonnaFine = xcl.ConvertToLetter(xcl.ConvertToNumber(vNomeColonna) + vColonne - 1)
		vNomeRiga = xcl.LeggiNumero("H25")
		Dim vSql$ = ""
		Dim dt As New DataTable
		Dim dr As DataRow
		Dim dtDati As New DataTable
		RiempiDataTable(dt, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_TRIB] WHERE ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")
		lblInserimento.Text = "Inserimento Previsionali Debiti Tributari - Quota Capitale"
		pb1.EditValue = 0
		pb1.Properties.Maximum = dt.Rows.Count
		pb1.Properties.Minimum = 0
		pb1.Properties.Step = 1
		pb1.Properties.PercentView = True
		If xcl.VaiAFoglio(vNomeFoglio) = False Then
			MsgBox("Il foglio per i Debiti Tributari (Quota Capitale) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
			Exit Sub
		End If
		Dim drS As DataRow
		For Each dr In dt.Rows
			'Caricare un DT con il solo ID=ID della pianificazione
			vNomeCella = "A" & vNomeRiga.ToString
			xcl.ScriviTesto(vNomeCella, CStr(dr("DESCRIZIONE")))

			vSql = "SELECT        *" & vbCrLf &
				"FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_TRIB_DATI.DATA, dbo.PREVISIONALI_TRIB_DATI.QUOTA_CAPITALE" & vbCrLf &
				"                          FROM            dbo.PREVISIONALI_TRIB_DATI" & vbCrLf &
				"                          WHERE        (dbo.PREVISIONALI_TRIB_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_TRIB_DATI.ID_PREVISIONALE_TRIB = " & dr("ID").ToString & ")" & vbCrLf &
				"                          ORDER BY dbo.PREVISIONALI_TRIB_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"


			dtDati.Clear()
			RiempiDataTable(dtDati, vSql)
			vColonnaInserimento = xcl.ConvertToNumber(vNomeColonna)
			vNomeZonaTesto = vNomeColonna & vNomeRiga.ToString & ":" & vNomeColonnaFine & vNomeRiga.ToString
			xWorkSheet.Clear(xWorkSheet(vNomeZonaTesto))
			Try
				' A debt without any pivot row throws here and is skipped with its row left
				' cleared. The loop then carries on with the next debt.
				drS = dtDati.Rows(0)
				For i As Integer = 1 To vColonne
					vNomeCella = xcl.ConvertToLetter(vColonnaInserimento) & vNomeRiga.ToString
					If IsDBNull(drS(cNomiColonne(i))) = False Then
						xcl.ScriviNumero(vNomeCella, CDbl(drS(cNomiColonne(i))))
					End If
					vColonnaInserimento += 1
				Next
			Catch ex As Exception
			End Try
			vNomeRiga += 1
			pb1.PerformStep()
			Application.DoEvents()
		Next

	End Sub
	''' <summary>
	''' Reads the target sheet, column and row from F, G and H of the given BCTool row. It then
	''' writes the CE-flagged account values of one elaboration down that column, in ORDINE order.
	''' </summary>
	Sub InserisciBilancioN(vIdEsportazione As Long, vRiga As Short, vTitolo As String, Optional vSenzaRettifiche As Boolean = False)

		Dim vSql$ = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, " &
				"dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, " &
				"dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" & vbCrLf &
				"FROM  dbo.BPE_CAT RIGHT OUTER JOIN" & vbCrLf &
				"         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" & vbCrLf &
				"         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
		' Only income-statement accounts (CE = 1) of the given elaboration are selected.
		vSql = vSql & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & vIdEsportazione.ToString & ") AND (dbo.BPE_PC.CE = 1)" & " ORDER BY dbo.BPE_PC.ORDINE"

		xcl.VaiAFoglio("BCTool")
		Dim vNomeFoglio As String = xcl.LeggiTesto("F" & vRiga.ToString)
		Dim vNomeColonna As String = xcl.LeggiTesto("G" & vRiga.ToString)
		Dim vNomeRiga As Short = xcl.LeggiNumero("H" & vRiga.ToString)
		ScriviSuFoglio(vSql, vNomeFoglio, vNomeColonna, vNomeRiga, vTitolo & " CE", vSenzaRettifiche)
	End Sub
	''' <summary>
	''' Writes the balance-sheet (SP = 1) lines of the chosen elaboration down one column, one value
	''' per account in ORDINE order. The start is taken from BCTool F14/G14/H14.
	''' </summary>
	Sub InserisciUltimoCESP(Optional vSenzaRettifiche As Boolean = False)

		Dim vSql$ = "SELECT TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, dbo.BPE_PC.CONTO, " &
				"dbo.BPE_PC.DESCRIZIONE, dbo.ELABORAZIONI_RIGHE.VALORE, dbo.ELABORAZIONI_RIGHE.DARE, " &
				"dbo.ELABORAZIONI_RIGHE.AVERE, dbo.ELABORAZIONI_RIGHE.IMPORTO, dbo.BPE_CAT.CATEGORIA" & vbCrLf &
				"FROM  dbo.BPE_CAT RIGHT OUTER JOIN" & vbCrLf &
				"         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" & vbCrLf &
				"         dbo.ELABORAZIONI_RIGHE ON dbo.BPE_PC.ID = dbo.ELABORAZIONI_RIGHE.ID_BPE_PC"
		' The right outer joins keep elaboration rows that have no account. The SP filter on
		' BPE_PC then drops them, because their SP is NULL.
		vSql = vSql & " WHERE (dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = " & cIdUltimoCESP.ToString & ") AND (dbo.BPE_PC.SP = 1)" & " ORDER BY dbo.BPE_PC.ORDINE"

		xcl.VaiAFoglio("BCTool")
		Dim vNomeFoglio As String = xcl.LeggiTesto("F14")
		Dim vNomeColonna As String = xcl.LeggiTesto("G14")
		Dim vNomeRiga As Short = xcl.LeggiNumero("H14")
		ScriviSuFoglio(vSql, vNomeFoglio, vNomeColonna, vNomeRiga, "Ultimo SP", vSenzaRettifiche)

	End Sub

	''' <summary>
	''' Writes one number per query row down a single column, starting at vColonna/vRiga. vRiga
	''' arrives as text and is converted to Short. If the sheet cannot be opened, it returns without
	''' writing or reporting anything.
	''' </summary>
	Sub ScriviSuFoglio(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, Optional vSenzaRettifiche As Boolean = True)
		'Scrive questo dataTable sul foglio 
		Dim dt As New DataTable
		RiempiDataTable(dt, vSql)
		lblInserimento.Text = vTitolo
		pb1.EditValue = 0
		pb1.Properties.Maximum = dt.Rows.Count
		pb1.Properties.Minimum = 0
		pb1.Properties.Step = 1
		pb1.Properties.PercentView = True
		If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
		Dim dr As DataRow
		' Rows increase by one per record. For example, a start of row 5 with 40 accounts fills
		' rows 5 to 44.
		Dim vRighe As Short = vRiga
		Dim vNomeRiga$ = ""
		For Each dr In dt.Rows
			vNomeRiga = vColonna & vRighe.ToString
			' False writes IMPORTO, and True writes VALORE. A DBNull in the chosen column makes
			' CDbl throw, and the exception leaves this method.
			If vSenzaRettifiche = False Then
				xcl.ScriviNumero(vNomeRiga, CDbl(dr("IMPORTO")))
			Else
				xcl.ScriviNumero(vNomeRiga, CDbl(dr("VALORE")))
			End If
			vRighe += 1
			pb1.PerformStep()
			Application.DoEvents()
		Next
	End Sub
	''' <summary>
	''' Writes each query row across vColonne adjacent columns, starting at vColonna. It reads
	''' fields named M01, M02 and so on up to vColonne. Unlike ScriviSuFoglio, a missing sheet is
	''' not checked.
	''' </summary>
	Sub ScriviSuFoglioMulticolonna(vSql As String, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, vColonne As Short)
		'Scrive questo dataTable sul foglio 
		Dim dt As New DataTable
		RiempiDataTable(dt, vSql)
		lblInserimento.Text = vTitolo
		pb1.EditValue = 0
		pb1.Properties.Maximum = dt.Rows.Count
		pb1.Properties.Minimum = 0
		pb1.Properties.Step = 1
		pb1.Properties.PercentView = True
		xcl.VaiAFoglio(vNomeFoglio)
		Dim dr As DataRow
		Dim vRighe As Short = vRiga
		Dim vNomeRiga$ = ""
		Dim vColonneIntero As Integer = 0
		Dim vNomeColonnaTemp As String
		For Each dr In dt.Rows
			For i As Integer = 1 To vColonne
				' Field names are zero-padded to two digits, so vColonne above 99 would ask for
				' three-digit names such as M100.
				vNomeColonnaTemp = "M" & Format(i, "00")
				' The target column is the start column number plus the offset. For example, start
				' column 4 and i = 3 give column 6.
				vColonneIntero = xcl.ConvertToNumber(vColonna) + i - 1
				vNomeRiga = xcl.ConvertToLetter(vColonneIntero) & vRighe.ToString
				xcl.ScriviNumero(vNomeRiga, CDbl(dr(vNomeColonnaTemp)))
			Next
			vRighe += 1
			pb1.PerformStep()
			Application.DoEvents()
		Next
	End Sub

	Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs)
	End Sub
End Class
