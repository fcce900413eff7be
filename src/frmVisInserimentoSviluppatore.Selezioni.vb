' Collects the user's choices of company position, up to four prior-year exports, a latest export,
' a budget and optional sections, then writes the matching data into the open workbook. Settings,
' labels and on/off flags come from the "BCTool" sheet through Variabili.xcl; the constructor
' reads them in a fixed order. The selection methods share the cIdBilancioN1–N4 and cIdUltimoCESP
' fields and refuse an export that another slot already holds. SimpleButton27_Click runs the
' insert steps in order, recalculates, saves to cNomeFile, deletes the report rows for cIdReport
' and hides the form with Tag "C". SimpleButton3 disposes the workbook and hides the form with Tag
' "A".
Imports System.IO
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Partial Public Class frmVisInserimentoSviluppatore
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Target path passed to SalvaWorkbook at the end of the run; assigning it through NOMEFILE
    ''' also re-runs ControllaFile.
    ''' </summary>
    Private cNomeFile As String = ""
    Private cNomeModello As String = ""
    ''' <summary>
    ''' Company id passed to every SelezionaPronte call, so the export lists are filtered by the
    ''' company set through ID_AZIENDA.
    ''' </summary>
    Private cIdAzienda As Long = 0
    Private cAziende As New clsAZIENDE
    Private cElab As New clsELABORAZIONI
    Private cImportazioni As New clsIMPORTAZIONI
    Private cBudget As New clsBUDGET
    ''' <summary>
    ''' One-based company position taken from cmbAzienda at run time. The suffix is "-" plus two
    ''' digits, e.g. position 3 gives "-03".
    ''' </summary>
    Private cNumeroAzienda As Short = 1
    Private cSuffissoFoglio As String = ""

    ''' <summary>
    ''' Chart-of-accounts version id copied from the company record; it is the filter in both
    ''' InserisciPianoDeiConti queries.
    ''' </summary>
    Private cIdPdC As Long = 0

    ''' <summary>
    ''' Ids of the chosen exports and budget. Zero means "none chosen", and the run skips any slot
    ''' whose id is not above zero.
    ''' </summary>
    Private cIdUltimoCESP As Long = 0
    Private cIdBilancioN1 As Long = 0
    Private cIdBilancioN2 As Long = 0
    Private cIdBilancioN3 As Long = 0
    Private cIdBilancioN4 As Long = 0
    Private cIdBudget As Long = 0

    ''' <summary>
    ''' Defaults shown until LeggiPrefissoAnni replaces them with the texts in L9–L12.
    ''' </summary>
    Private cLabelBilancioN1 As String = "BILANCIO"
    Private cLabelBilancioN2 As String = "BILANCIO"
    Private cLabelBilancioN3 As String = "BILANCIO"
    Private cLabelBilancioN4 As String = "BILANCIO"

    Private cBilancioSemplificato As New clsBILANCI_SEMP

    ''' <summary>
    ''' Declared with upper bound 60, so the array holds indexes 0 to 60. CreaNomiColonna fills only
    ''' 1 to 60.
    ''' </summary>
    Private cNomiColonne(60) As String
    ''' <summary>
    ''' Bracketed, comma-separated list of the same 60 names, e.g. "([202312],[202401],...)".
    ''' </summary>
    Private cStringaColonne As String = ""
    ''' <summary>
    ''' While this is False, the run rebuilds the column names before each forecast section;
    ''' SelezionaN1 sets it back to False.
    ''' </summary>
    Private cFlagColonne As Boolean = False
    ''' <summary>
    ''' Ticket taken once, when the form is built. After saving, the run deletes the
    ''' REPORT_RICLASSIFICAZIONI rows that carry this id.
    ''' </summary>
    Private cIdReport As Long = Variabili.xSys.GetNextTicket(0)

    ''' <summary>
    ''' Stays 1 unless L16 holds a value greater than 1.
    ''' </summary>
    Private cNumeroSituazioniInfraannuali As Short = 1
    Private cNumeroSituazioneInfraannualiEffettive As Short = 0

    ''' <summary>
    ''' Turned on by J16 = 1. Together with a count above 1, it lets SelezionaUltimo show the
    ''' infra-annual panel.
    ''' </summary>
    Private cPermettiSituazioniInfraannuali As Boolean = False
    ''' <summary>
    ''' The run calls the infra-annual insert and its summaries only when this is above zero.
    ''' </summary>
    Private cMesiResidui As Short = 0

    ''' <summary>
    ''' Fills the company combo with one entry per position, using the count in L18. For example, 3
    ''' gives "AZIENDA POSIZIONE 1" to "AZIENDA POSIZIONE 3".
    ''' </summary>
    Sub LeggiNumeroAziende()
        Call Variabili.xcl.VaiAFoglio("BCTool")
        Dim cNumeroAziende As Short = Variabili.xcl.LeggiNumero("L18")
        cmbAzienda.Properties.Items.Clear()
        For I As Integer = 1 To cNumeroAziende
            cmbAzienda.Properties.Items.Add("AZIENDA POSIZIONE " & I.ToString)
        Next
        ' Index 0 preselects the first position, which the run turns into cNumeroAzienda = 1.
        cmbAzienda.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reads the four year labels and shows them as the captions of the balance checkboxes, so the
    ''' fields and the captions always match.
    ''' </summary>
    Sub LeggiPrefissoAnni()
        Call Variabili.xcl.VaiAFoglio("BCTool")
        cLabelBilancioN1 = Variabili.xcl.LeggiTesto("L9")
        cLabelBilancioN2 = Variabili.xcl.LeggiTesto("L10")
        cLabelBilancioN3 = Variabili.xcl.LeggiTesto("L11")
        cLabelBilancioN4 = Variabili.xcl.LeggiTesto("L12")
        chkBilancioN1.Text = cLabelBilancioN1
        chkBilancioN2.Text = cLabelBilancioN2
        chkBilancioN3.Text = cLabelBilancioN3
        chkBilancioN4.Text = cLabelBilancioN4
    End Sub

    ''' <summary>
    ''' Each flag cell that is not exactly 1 disables its option. Some options are also unchecked,
    ''' so a value set earlier, such as the plan flag set by VerificaPresenzaPiandoDeiConti, is
    ''' overridden.
    ''' </summary>
    Sub AttivaOpzioni()
        Call Variabili.xcl.VaiAFoglio("BCTool")
        If Variabili.xcl.LeggiNumero("A28") <> 1 Then
            chkInserisciPianoDeiConti.Checked = False
            chkInserisciPianoDeiConti.Enabled = False
        End If

        If Variabili.xcl.LeggiNumero("A6") <> 1 Then
            chkReportCESP.Checked = False
            chkReportCESP.Enabled = False
        End If

        If Variabili.xcl.LeggiNumero("A9") <> 1 Then
            chkBilancioN1.Enabled = False
        End If

        If Variabili.xcl.LeggiNumero("A10") <> 1 Then
            chkBilancioN2.Enabled = False
        End If

        If Variabili.xcl.LeggiNumero("A11") <> 1 Then
            chkBilancioN3.Enabled = False
        End If

        If Variabili.xcl.LeggiNumero("A12") <> 1 Then
            chkBilancioN4.Enabled = False
        End If

        If Variabili.xcl.LeggiNumero("A19") <> 1 Then
            CheckEdit1.Checked = False
            CheckEdit1.Enabled = False
        End If
        If Variabili.xcl.LeggiNumero("A22") <> 1 Then
            chkPrevisionaliEconomici.Enabled = False
        End If
        If Variabili.xcl.LeggiNumero("A23") <> 1 Then
            chkNuoviFinanziamentiBancari.Enabled = False
        End If
        If Variabili.xcl.LeggiNumero("A25") <> 1 Then
            chkDebitiTributari.Enabled = False
        End If
        If Variabili.xcl.LeggiNumero("J16") = 1 Then
            cPermettiSituazioniInfraannuali = True
        End If
        ' Only counts above 1 replace the default of 1, so 0 or a blank cell leaves it at 1.
        If Variabili.xcl.LeggiNumero("L16") > 1 Then
            cNumeroSituazioniInfraannuali = Variabili.xcl.LeggiNumero("L16")
        End If
        LeggiPrefissoAnni()

        ' Resets the shared infra-annual arrays at indexes 1 to 11, clearing any choices left over
        ' from an earlier use.
        For I As Integer = 1 To 11
            Variabili.cSituazioniInfra(I) = 0
            Variabili.cSituazioniInfraMese(I) = ""
        Next
    End Sub

    ''' <summary>
    ''' Finds the sheet, column and row of the plan's first cell through F28, G28 and H28. For
    ''' example, "B" and 5 give cell B5. If that cell has text, insertion is unchecked; if it is
    ''' blank, insertion is checked.
    ''' </summary>
    Sub VerificaPresenzaPiandoDeiConti()
        Call Variabili.xcl.VaiAFoglio("BCTool")

        Dim cFoglioPdC As String = ""
        Dim cColonnaPdC As String = ""
        Dim cRigaPdC As Short = 0
        Call Variabili.xcl.VaiAFoglio("BCTool")
        cFoglioPdC = Variabili.xcl.LeggiTesto("F28")
        cColonnaPdC = Variabili.xcl.LeggiTesto("G28")
        cRigaPdC = Variabili.xcl.LeggiNumero("H28")

        Call Variabili.xcl.VaiAFoglio(cFoglioPdC)

        If Len(Trim(Variabili.xcl.LeggiTesto(cColonnaPdC & cRigaPdC.ToString))) > 0 Then
            chkInserisciPianoDeiConti.Checked = False
        Else
            chkInserisciPianoDeiConti.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Builds 60 consecutive yyyyMM names starting with the month after the given date; the day is
    ''' ignored. For example, 15 Nov 2023 gives 202312, 202401 and so on up to 202811.
    ''' </summary>
    Sub CreaNomiColonna(vDataElaborazione As Date)
        Dim cAnno As Short = Year(vDataElaborazione)
        Dim cMese As Short = Month(vDataElaborazione)
        Dim cSeparatoreVirgola As Boolean = False
        cStringaColonne = "("
        For I As Integer = 1 To 60
            ' Incrementing before use is what makes the first name the following month; 13 rolls
            ' over to January of the next year.
            cMese = cMese + 1
            If cMese = 13 Then
                cAnno = cAnno + 1
                cMese = 1
            End If
            ' The comma is added before every name except the first, so the list has no trailing
            ' comma.
            If cSeparatoreVirgola Then
                cStringaColonne &= ","
            End If
            cNomiColonne(I) = cAnno.ToString("0000") & cMese.ToString("00")
            cStringaColonne &= "[" & cNomiColonne(I) & "]"
            cSeparatoreVirgola = True
        Next
        cStringaColonne &= ")"
    End Sub

    ''' <summary>
    ''' Setting the file also re-applies the BCTool flags through ControllaFile.
    ''' </summary>
    WriteOnly Property NOMEFILE() As String
        Set(ByVal value As String)
            cNomeFile = value
            Call ControllaFile()
        End Set
    End Property

    WriteOnly Property NOMEMODELLO() As String
        Set(ByVal value As String)
            cNomeModello = value
            Me.Text = cNomeModello
        End Set
    End Property

    ''' <summary>
    ''' Loads the company record and takes from it both the name shown on the button and the plan
    ''' version used by InserisciPianoDeiConti.
    ''' </summary>
    WriteOnly Property ID_AZIENDA() As Long
        Set(ByVal value As Long)
            cIdAzienda = value
            cAziende.Locate(value)
            btnAzienda.Text = cAziende.AZIENDA
            cIdPdC = cAziende.ID_BPE_VER
        End Set
    End Property

    ''' <summary>
    ''' Disables options whose flag cell is 0. It never re-enables anything, so options already
    ''' disabled by AttivaOpzioni stay disabled.
    ''' </summary>
    Sub ControllaFile()
        Call Variabili.xcl.VaiAFoglio("BCtool")
        If Variabili.xcl.LeggiNumero("A4") = 0 Then
            chkUltimoCESP.Enabled = False
        End If
        If Variabili.xcl.LeggiNumero("A9") = 0 Then
            chkBilancioN1.Enabled = False
        End If
        If Variabili.xcl.LeggiNumero("A10") = 0 Then
            chkBilancioN2.Enabled = False
        End If
        If Variabili.xcl.LeggiNumero("A11") = 0 Then
            chkBilancioN3.Enabled = False
        End If
        If Variabili.xcl.LeggiNumero("A12") = 0 Then
            chkBilancioN4.Enabled = False
        End If
        If Variabili.xcl.LeggiNumero("A19") = 0 Then
            CheckEdit1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Order matters: the year labels and the company list come first, then the plan check sets the
    ''' checkbox, and AttivaOpzioni runs last so its disabling overrides that check.
    ''' </summary>
    Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.intAnno.Value = Year(Now)
        Me.dtData.DateTime = Now.Date

        Call Me.AggiornaLabelAnni()
        Call LeggiNumeroAziende()
        Call VerificaPresenzaPiandoDeiConti()
        Call AttivaOpzioni()
    End Sub

    ''' <summary>
    ''' Hiding the panel also clears the chosen export, so a hidden slot is never inserted.
    ''' </summary>
    Private Sub chkBilancioN2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.panelUltimoCESP2.Visible = Me.chkBilancioN2.Checked
        If Me.panelUltimoCESP2.Visible = False Then
            Me.ButtonEdit7.Text = ""
            Me.cIdBilancioN2 = 0
        End If
    End Sub

    Private Sub chkBilancioN4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.panelUltimoCESP4.Visible = Me.chkBilancioN4.Checked
        If Me.panelUltimoCESP4.Visible = False Then
            Me.ButtonEdit5.Text = ""
            Me.cIdBilancioN4 = 0
        End If
    End Sub

    ''' <summary>
    ''' Showing the panel with no budget chosen yet opens the budget picker at once; hiding it
    ''' clears the budget id.
    ''' </summary>
    Private Sub chkBudget_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.panelBudget.Visible = Me.CheckEdit1.Checked
        If Me.panelBudget.Visible = False Then
            Me.ButtonEdit6.Text = ""
            Me.cIdBudget = 0
        Else
            If Me.CheckEdit1.Checked And Me.cIdBudget = 0 Then
                Call Me.SelezionaBudget()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the picker for the current company and does nothing if the user makes no choice. The
    ''' description comes from the import record with the same id.
    ''' </summary>
    Public Sub SelezionaN1()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdBilancioN1 = cElab.ID
            ' One export may fill only one slot. On a clash the id goes back to 0 and the text box
            ' is emptied.
            If cIdBilancioN1 = cIdBilancioN2 Or cIdBilancioN1 = cIdBilancioN3 Or cIdBilancioN1 = cIdBilancioN4 Or cIdBilancioN1 = cIdUltimoCESP Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, Variabili.cApplicationName)
                cIdBilancioN1 = 0
                ButtonEdit2.Text = ""
                Exit Sub
            End If
            ButtonEdit2.Text = cImportazioni.DESCRIZIONE
            ' Clearing the flag makes the next run rebuild the month column names.
            cFlagColonne = False
        End If
    End Sub

    ''' <summary>
    ''' Disposes the shared workbook before hiding, so it cannot be used after a cancel.
    ''' </summary>
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Call Variabili.xWorkBook.Dispose()
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub ButtonEdit3_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Same steps as SelezionaN1 for the third slot, shown in ButtonEdit4.
    ''' </summary>
    Public Sub SelezionaN3()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdBilancioN3 = cElab.ID
            If cIdBilancioN3 = cIdBilancioN1 Or cIdBilancioN3 = cIdBilancioN2 Or cIdBilancioN3 = cIdBilancioN4 Or cIdBilancioN3 = cIdUltimoCESP Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, Variabili.cApplicationName)
                cIdBilancioN3 = 0
                ButtonEdit4.Text = ""
                Exit Sub
            End If
            ButtonEdit4.Text = cImportazioni.DESCRIZIONE
        End If
    End Sub

    Private Sub ButtonEdit5_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Same steps for the fourth slot, shown in ButtonEdit5.
    ''' </summary>
    Public Sub SelezionaN4()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdBilancioN4 = cElab.ID
            If cIdBilancioN4 = cIdBilancioN1 Or cIdBilancioN4 = cIdBilancioN2 Or cIdBilancioN4 = cIdBilancioN3 Or cIdBilancioN4 = cIdUltimoCESP Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, Variabili.cApplicationName)
                cIdBilancioN4 = 0
                ButtonEdit5.Text = ""
                Exit Sub
            End If

            ButtonEdit5.Text = cImportazioni.DESCRIZIONE
        End If
    End Sub

    ''' <summary>
    ''' Besides storing the id, it takes the export's date as the reference date and year and
    ''' refreshes the year labels. That date later drives CreaNomiColonna.
    ''' </summary>
    Public Sub SelezionaUltimo()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdUltimoCESP = cElab.ID
            If cIdUltimoCESP = cIdBilancioN1 Or cIdUltimoCESP = cIdBilancioN3 Or cIdUltimoCESP = cIdBilancioN4 Or cIdUltimoCESP = cIdBilancioN2 Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, Variabili.cApplicationName)
                cIdUltimoCESP = 0
                ButtonEdit8.Text = ""
                Exit Sub
            End If
            ButtonEdit8.Text = cImportazioni.DESCRIZIONE
            Me.dtData.DateTime = cImportazioni.DATA
            Me.intAnno.Value = Year(dtData.DateTime)
            Call AggiornaLabelAnni()
            ' The infra-annual panel appears only when J16 allows it and L16 asks for more than
            ' one period.
            If cNumeroSituazioniInfraannuali > 1 And cPermettiSituazioniInfraannuali = True Then
                PanelSituazioniInfraannuali.Visible = True
            End If

        End If

    End Sub

    Private Sub ButtonEdit3_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Call SelezionaN2()
    End Sub
    ''' <summary>
    ''' Same steps for the second slot, shown in ButtonEdit7.
    ''' </summary>
    Sub SelezionaN2()
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO = True Then
            cImportazioni.Locate(cElab.ID)
            cIdBilancioN2 = cElab.ID
            If cIdBilancioN2 = cIdBilancioN1 Or cIdBilancioN2 = cIdBilancioN3 Or cIdBilancioN2 = cIdBilancioN4 Or cIdBilancioN2 = cIdUltimoCESP Then
                MsgBox("Attenzione, l'esportazione è già utilizzata", MsgBoxStyle.Critical, Variabili.cApplicationName)
                cIdBilancioN2 = 0
                ButtonEdit7.Text = ""
                Exit Sub
            End If
            ButtonEdit7.Text = cImportazioni.DESCRIZIONE
        End If

    End Sub

    Private Sub ButtonEdit7_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs every insert. If none of the six data checkboxes is ticked, it returns before touching
    ''' the workbook.
    ''' </summary>
    Private Sub SimpleButton27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton27.Click
        If chkUltimoCESP.Checked = False And chkBilancioN1.Checked = False And chkBilancioN2.Checked = False And chkBilancioN3.Checked = False And chkBilancioN4.Checked = False And CheckEdit1.Checked = False Then
            Exit Sub
        End If

        Me.cNumeroAzienda = Me.cmbAzienda.SelectedIndex + 1
        Me.cSuffissoFoglio = "-" & Format(Me.cNumeroAzienda, "00")
        panelCalcolo.Visible = True

        ' Both buttons stay disabled while the run works and are re-enabled in Finally, even when
        ' a step throws. With no Catch, the error still reaches the caller, and Tag and Hide are
        ' skipped.
        SimpleButton27.Enabled = False
        SimpleButton3.Enabled = False
        Try
            ' The reference date is written first, before any data block.
            Call InserisciData(Me.dtData.DateTime)

            If Me.chkInserisciPianoDeiConti.Checked = True Then
                Call Me.InserisciPianoDeiConti()
            End If


            ' The latest export is inserted only when it is both ticked and chosen. Its summary
            ' and the infra-annual steps depend on it.
            If Me.chkUltimoCESP.Checked = True And cIdUltimoCESP > 0 Then
                Call Me.InserisciUltimoCESP(Me.chkRettifiche.Checked)
                If chkReportCESP.Checked = True And chkRep0.Checked = True Then
                    Call ElaboraRiassuntivoCESP(cIdUltimoCESP, "S01")
                End If

                If cMesiResidui > 0 Then
                    Call Me.InserisciSituazioniInfraAnnuali(Me.chkRettifiche.Checked)
                    If chkReportCESP.Checked = True And chkRep0.Checked = True Then
                        Call ElaboraRiassuntiviInfraAnnuali()
                    End If
                End If

            End If
            ' Each prior-year slot passes its own number from 9 to 12 and a fixed caption, and
            ' adds a summary under its own code when its report box is ticked.
            If Me.chkBilancioN1.Checked = True And cIdBilancioN1 > 0 Then
                Call Me.InserisciBilancioN(Me.cIdBilancioN1, 9, "Bilancio Anno N-1", Me.chkRettifiche.Checked)
                If Me.chkReportCESP.Checked = True And chkRep1.Checked = True Then
                    Call ElaboraRiassuntivoCESP(Me.cIdBilancioN1, "AP1")
                End If
            End If
            If Me.chkBilancioN2.Checked = True And cIdBilancioN2 > 0 Then
                Call Me.InserisciBilancioN(Me.cIdBilancioN2, 10, "Bilancio Anno N-2", Me.chkRettifiche.Checked)
                If Me.chkReportCESP.Checked = True And chkRep2.Checked = True Then
                    Call ElaboraRiassuntivoCESP(Me.cIdBilancioN2, "AP2")
                End If
            End If
            If Me.chkBilancioN3.Checked = True And cIdBilancioN3 > 0 Then
                Call Me.InserisciBilancioN(Me.cIdBilancioN3, 11, "Bilancio Anno N-3", Me.chkRettifiche.Checked)
                If Me.chkReportCESP.Checked = True And chkRep3.Checked = True Then
                    Call ElaboraRiassuntivoCESP(Me.cIdBilancioN3, "AP3")
                End If
            End If

            If Me.chkBilancioN4.Checked = True And cIdBilancioN4 > 0 Then
                Call Me.InserisciBilancioN(Me.cIdBilancioN4, 12, "Bilancio Anno N-4", Me.chkRettifiche.Checked)
                If Me.chkReportCESP.Checked = True And chkRep4.Checked = True Then
                    Call ElaboraRiassuntivoCESP(Me.cIdBilancioN4, "AP4")
                End If
            End If

            If Me.CheckEdit1.Checked = True And Me.cIdBudget > 0 Then
                Call Me.InserisciBudget(Me.cIdBudget, "Budget")
            End If

            ' The combined summary is inserted once, after all the slots, when at least one report
            ' box is ticked.
            If chkReportCESP.Checked = True And (chkRep0.Checked = True Or chkRep1.Checked = True Or chkRep2.Checked = True Or chkRep3.Checked = True Or chkRep4.Checked = True) Then
                Call Me.InserisciRiassuntivoCESP()
            End If

            ' All three forecast sections need a latest export. Each rebuilds the month names from
            ' dtData while cFlagColonne is False.
            If Me.chkPrevisionaliEconomici.Checked = True And cIdUltimoCESP > 0 Then
                If cFlagColonne = False Then
                    Call Me.CreaNomiColonna(Me.dtData.DateTime)
                End If
                Call Me.InserisciPrevisionaliEconomici()
            End If
            If Me.chkNuoviFinanziamentiBancari.Checked = True And cIdUltimoCESP > 0 Then
                If cFlagColonne = False Then
                    Call Me.CreaNomiColonna(Me.dtData.DateTime)
                End If
                Call Me.InserisciFinanziamentiBancariQuotaCapitale()
                Call Me.InserisciFinanziamentiBancariOneriFinanziari()
            End If
            If Me.chkDebitiTributari.Checked = True And cIdUltimoCESP > 0 Then
                If cFlagColonne = False Then
                    Call Me.CreaNomiColonna(Me.dtData.DateTime)
                End If
                Call Me.InserisciDebitiTributariQuotaCapitale()
                Call Me.InserisciDebitiTributariOneriFinanziari()
            End If

            ' A full recalculation runs before saving, so formulas that depend on the inserted
            ' data are up to date in the file.
            xWorkBook.CalculateFullRebuild()

            Dim stream As MemoryStream = New MemoryStream()
            xWorkBook.SaveDocument(stream, DocumentFormat.Xlsx)
            stream.Position = 0
            Call moduliExcel.SalvaWorkbook(cNomeFile)
            ' The report rows for this form's ticket are removed only after the save succeeds.
            Call EseguiSql("DELETE FROM dbo.REPORT_RICLASSIFICAZIONI WHERE ID_REPORT=" & cIdReport.ToString)
            MsgBox("Inserimento su file completato", MsgBoxStyle.OkOnly, cApplicationName)

            Me.Tag = "C"
            Me.Hide()
        Finally
            SimpleButton27.Enabled = True
            SimpleButton3.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Writes the account plan in two blocks. Balance-sheet accounts (SP = 1) go to the sheet in
    ''' F28 from row H28, and income-statement accounts (CE = 1) go to the sheet in F29 from row
    ''' H29. Both are in ORDINE, CONTO order, in columns B to D.
    ''' </summary>
    Sub InserisciPianoDeiConti()

        Dim cFoglioPdC As String = ""
        Dim cColonnaPdC As String = ""
        Dim cRigaPdC As Short = 0
        Call Variabili.xcl.VaiAFoglio("BCTool")
        cFoglioPdC = Variabili.xcl.LeggiTesto("F28")
        cRigaPdC = Variabili.xcl.LeggiNumero("H28")
        ' An empty or missing sheet name stops the method. For the second block, the first sheet
        ' has already been rewritten by then.
        If Len(Trim(cFoglioPdC)) = 0 OrElse Variabili.xcl.VaiAFoglio(cFoglioPdC) = False Then
            MsgBox("Il foglio non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        ' The same range is cleared on each target sheet before writing, so rows left from a
        ' longer plan do not remain.
        Dim cZona As String = "B3:D1016"
        Call xWorkSheet.Clear(xWorkSheet(cZona))
        Dim cQueryBase As String = ""
        cQueryBase = "SELECT        TOP (100) PERCENT dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_CAT.CATEGORIA
FROM            dbo.BPE_CAT RIGHT OUTER JOIN
                         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
                         dbo.BPE_VER ON dbo.BPE_PC.ID_BPE_VER = dbo.BPE_VER.ID
WHERE        (dbo.BPE_VER.ID = " & cIdPdC.ToString & ") AND (dbo.BPE_PC.SP = 1)
ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.CONTO"
        Dim cDt As New DataTable
        Call RiempiDataTable(cDt, cQueryBase)
        For Each row As DataRow In cDt.Rows
            ' One row per account: code, description and category. The row counter moves down one
            ' each time.
            Call Variabili.xcl.ScriviTesto("B" & cRigaPdC.ToString, row("CONTO"))
            Call Variabili.xcl.ScriviTesto("C" & cRigaPdC.ToString, row("DESCRIZIONE"))
            Call Variabili.xcl.ScriviTesto("D" & cRigaPdC.ToString, row("CATEGORIA"))
            cRigaPdC = cRigaPdC + 1
        Next

        Call Variabili.xcl.VaiAFoglio("BCTool")
        cFoglioPdC = Variabili.xcl.LeggiTesto("F29")
        cRigaPdC = Variabili.xcl.LeggiNumero("H29")
        If Len(Trim(cFoglioPdC)) = 0 OrElse Variabili.xcl.VaiAFoglio(cFoglioPdC) = False Then
            MsgBox("Il foglio non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        Call xWorkSheet.Clear(xWorkSheet(cZona))
        cQueryBase = "SELECT        TOP (100) PERCENT dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_CAT.CATEGORIA
FROM            dbo.BPE_CAT RIGHT OUTER JOIN
                         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
                         dbo.BPE_VER ON dbo.BPE_PC.ID_BPE_VER = dbo.BPE_VER.ID
WHERE        (dbo.BPE_VER.ID = " & cIdPdC.ToString & ") AND (dbo.BPE_PC.CE = 1)
ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.CONTO"
        ' Removes the first query's rows while keeping the columns, so the second fill adds only
        ' CE rows.
        cDt.Clear()
        Call RiempiDataTable(cDt, cQueryBase)
        For Each row As DataRow In cDt.Rows
            Call Variabili.xcl.ScriviTesto("B" & cRigaPdC.ToString, row("CONTO"))
            Call Variabili.xcl.ScriviTesto("C" & cRigaPdC.ToString, row("DESCRIZIONE"))
            Call Variabili.xcl.ScriviTesto("D" & cRigaPdC.ToString, row("CATEGORIA"))
            cRigaPdC = cRigaPdC + 1
        Next
    End Sub


End Class
