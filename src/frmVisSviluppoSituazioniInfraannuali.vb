' Lets the user attach a record, chosen through cElab, to each of up to eleven month slots counted
' back from a reference date. Set DATA before SITUAZIONI: the SITUAZIONI setter calls
' ImpostaSchermata at once, and that method labels, disables and hides the slot checkboxes using
' cData and the cMesiResidui value that DATA derives. Ticking a checkbox shows that slot's panel.
' The panel's button calls SelezionaSituazione with the slot number, which writes the chosen ID
' into cSituazioniInfra and the record's description onto the button. Unticking the checkbox hides
' the panel and clears that slot again.
Imports DevExpress.XtraBars

Public Class frmVisSviluppoSituazioniInfraannuali
    ''' <summary>
    ''' Reference date set through DATA. Its month fixes how many slots exist and which xMesiAnno
    ''' entries label them, and its year is appended to every label.
    ''' </summary>
    Private cData As Date
    ''' <summary>
    ''' Limit on enabled slots, set through SITUAZIONI: slots 2 to 11 are disabled when their number
    ''' exceeds it, while slot 1 is never disabled by this value.
    ''' </summary>
    Private cSituazioni As Short = 0
    ''' <summary>
    ''' Number of usable month slots, always month minus one, so 0 for a January date and 11 for a
    ''' December date. It stays 0 until DATA is set.
    ''' </summary>
    Private cMesiResidui As Short = 0
    Private cElab As New clsELABORAZIONI
    Private cImportazioni As New clsIMPORTAZIONI
    ''' <summary>
    ''' Passed to SelezionaPronte on every selection, so it must be set before any slot button is
    ''' clicked.
    ''' </summary>
    Private cIdAzienda As Long

    WriteOnly Property ID_AZIENDA() As Long
        Set(ByVal Value As Long)
            cIdAzienda = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the slot count derived by DATA. It is 0 before DATA is set or when the date falls in
    ''' January.
    ''' </summary>
    ReadOnly Property MESI_RESIDUI() As Short
        Get
            MESI_RESIDUI = cMesiResidui
        End Get
    End Property

    ''' <summary>
    ''' Assigning this value redraws the slots immediately, so DATA must already hold the reference
    ''' date. Otherwise cMesiResidui is still 0 and every slot ends up hidden.
    ''' </summary>
    WriteOnly Property SITUAZIONI() As Short
        Set(ByVal Value As Short)
            cSituazioni = Value
            ImpostaSchermata()
        End Set
    End Property

    WriteOnly Property DATA() As Date
        Set(ByVal Value As Date)
            ' Only the date and slot count are stored here. Nothing is redrawn until SITUAZIONI is
            ' assigned.
            cData = Value
            ' For example, a date in April gives 4 - 1 = 3, so slots 1 to 3 are used.
            cMesiResidui = cData.Month - 1
        End Set
    End Property

    ''' <summary>
    ''' Labels slot i with the month i steps before the reference month. It then disables slots
    ''' beyond cSituazioni and disables and hides slots beyond cMesiResidui. No code in this class
    ''' sets Enabled or Visible back to True, so calling it again with larger values does not
    ''' restore slots that were switched off earlier.
    ''' </summary>
    Public Sub ImpostaSchermata()
        ' Starts at the month before the reference month and walks backward. Because it starts
        ' equal to cMesiResidui, it reaches 0 exactly on the last pass.
        Dim xMese As Short = cData.Month - 1
        ' Runs not at all for a January date, since cMesiResidui is 0, and at most 11 times, which
        ' matches the eleven Case branches. For an April date, slots 1, 2 and 3 get xMesiAnno(3),
        ' xMesiAnno(2) and xMesiAnno(1), all with the reference year.
        For i = 1 To cMesiResidui
            Select Case i
                Case 1
                    chkBilancioN1.Text = xMesiAnno(xMese) & " " & cData.Year.ToString
                    ' Each slot's label text is also stored in cSituazioniInfraMese at the same
                    ' index, so that array lines up with the checkboxes by slot number.
                    cSituazioniInfraMese(i) = xMesiAnno(xMese)
                Case 2
                    chkBilancioN2.Text = xMesiAnno(xMese) & " " & cData.Year.ToString
                    cSituazioniInfraMese(i) = xMesiAnno(xMese)
                Case 3
                    chkBilancioN3.Text = xMesiAnno(xMese) & " " & cData.Year.ToString
                    cSituazioniInfraMese(i) = xMesiAnno(xMese)
                Case 4
                    chkBilancioN4.Text = xMesiAnno(xMese) & " " & cData.Year.ToString
                    cSituazioniInfraMese(i) = xMesiAnno(xMese)
                Case 5
                    chkBilancioN5.Text = xMesiAnno(xMese) & " " & cData.Year.ToString
                    cSituazioniInfraMese(i) = xMesiAnno(xMese)
                Case 6
                    chkBilancioN6.Text = xMesiAnno(xMese) & " " & cData.Year.ToString
                    cSituazioniInfraMese(i) = xMesiAnno(xMese)
                Case 7
                    chkBilancioN7.Text = xMesiAnno(xMese) & " " & cData.Year.ToString
                    cSituazioniInfraMese(i) = xMesiAnno(xMese)
                Case 8
                    chkBilancioN8.Text = xMesiAnno(xMese) & " " & cData.Year.ToString
                    cSituazioniInfraMese(i) = xMesiAnno(xMese)
                Case 9
                    chkBilancioN9.Text = xMesiAnno(xMese) & " " & cData.Year.ToString
                    cSituazioniInfraMese(i) = xMesiAnno(xMese)
                Case 10
                    chkBilancioN10.Text = xMesiAnno(xMese) & " " & cData.Year.ToString
                    cSituazioniInfraMese(i) = xMesiAnno(xMese)
                Case 11
                    chkBilancioN11.Text = xMesiAnno(xMese) & " " & cData.Year.ToString
                    cSituazioniInfraMese(i) = xMesiAnno(xMese)
            End Select
            ' The step back happens after the slot is labelled, so slot 1 carries the month just
            ' before the reference month.
            xMese = xMese - 1
            ' Since xMese begins at cMesiResidui, this exit fires on the same pass the loop would
            ' end anyway.
            If xMese = 0 Then Exit For
        Next
        ' Disabling by the allowed count leaves the slots visible but unclickable. For example,
        ' with cSituazioni = 2 and an April date, slot 3 is shown but greyed out.
        If cSituazioni < 2 Then chkBilancioN2.Enabled = False
        If cSituazioni < 3 Then chkBilancioN3.Enabled = False
        If cSituazioni < 4 Then chkBilancioN4.Enabled = False
        If cSituazioni < 5 Then chkBilancioN5.Enabled = False
        If cSituazioni < 6 Then chkBilancioN6.Enabled = False
        If cSituazioni < 7 Then chkBilancioN7.Enabled = False
        If cSituazioni < 8 Then chkBilancioN8.Enabled = False
        If cSituazioni < 9 Then chkBilancioN9.Enabled = False
        If cSituazioni < 10 Then chkBilancioN10.Enabled = False
        If cSituazioni < 11 Then chkBilancioN11.Enabled = False
        ' A slot beyond the number of elapsed months is both disabled and, below, hidden. In the
        ' April example, slots 4 to 11 disappear.
        If cMesiResidui < 1 Then chkBilancioN1.Enabled = False
        If cMesiResidui < 2 Then chkBilancioN2.Enabled = False
        If cMesiResidui < 3 Then chkBilancioN3.Enabled = False
        If cMesiResidui < 4 Then chkBilancioN4.Enabled = False
        If cMesiResidui < 5 Then chkBilancioN5.Enabled = False
        If cMesiResidui < 6 Then chkBilancioN6.Enabled = False
        If cMesiResidui < 7 Then chkBilancioN7.Enabled = False
        If cMesiResidui < 8 Then chkBilancioN8.Enabled = False
        If cMesiResidui < 9 Then chkBilancioN9.Enabled = False
        If cMesiResidui < 10 Then chkBilancioN10.Enabled = False
        If cMesiResidui < 11 Then chkBilancioN11.Enabled = False
        ' Hiding repeats the same thresholds as the disabling above, so a hidden slot is always
        ' disabled too.
        If cMesiResidui < 1 Then chkBilancioN1.Visible = False
        If cMesiResidui < 2 Then chkBilancioN2.Visible = False
        If cMesiResidui < 3 Then chkBilancioN3.Visible = False
        If cMesiResidui < 4 Then chkBilancioN4.Visible = False
        If cMesiResidui < 5 Then chkBilancioN5.Visible = False
        If cMesiResidui < 6 Then chkBilancioN6.Visible = False
        If cMesiResidui < 7 Then chkBilancioN7.Visible = False
        If cMesiResidui < 8 Then chkBilancioN8.Visible = False
        If cMesiResidui < 9 Then chkBilancioN9.Visible = False
        If cMesiResidui < 10 Then chkBilancioN10.Visible = False
        If cMesiResidui < 11 Then chkBilancioN11.Visible = False
    End Sub

    Private Sub frmVisSviluppoSituazioniInfraannuali_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub buttonN1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonN1.EditValueChanged
    End Sub

    ''' <summary>
    ''' Each slot button forwards its own slot number, 1 to 11, to the shared selection routine.
    ''' </summary>
    Private Sub buttonN1_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles buttonN1.ButtonClick
        SelezionaSituazione(1)
    End Sub

    ''' <summary>
    ''' Asks cElab to let the user pick a record for cIdAzienda. If a record is picked, it is stored
    ''' in slot vId of cSituazioniInfra and its description is shown on that slot's button. If
    ''' SELEZIONATO is false, the slot and button keep their previous values.
    ''' </summary>
    Sub SelezionaSituazione(ByVal vId As Short)
        cElab.SelezionaPronte(cIdAzienda, True)
        If cElab.SELEZIONATO Then
            ' cImportazioni is positioned on the chosen ID first, so that DESCRIZIONE read below
            ' belongs to that record.
            cImportazioni.Locate(cElab.ID)
            ' The ID is stored before the button text is set, so the array holds the choice even
            ' for a vId with no matching Case.
            cSituazioniInfra(vId) = cElab.ID
            Select Case vId
                Case 1
                    buttonN1.Text = cImportazioni.DESCRIZIONE
                Case 2
                    ButtonN2.Text = cImportazioni.DESCRIZIONE
                Case 3
                    ButtonN3.Text = cImportazioni.DESCRIZIONE
                Case 4
                    ButtonN4.Text = cImportazioni.DESCRIZIONE
                Case 5
                    ButtonN5.Text = cImportazioni.DESCRIZIONE
                Case 6
                    ButtonN6.Text = cImportazioni.DESCRIZIONE
                Case 7
                    ButtonN7.Text = cImportazioni.DESCRIZIONE
                Case 8
                    ButtonN8.Text = cImportazioni.DESCRIZIONE
                Case 9
                    ButtonN9.Text = cImportazioni.DESCRIZIONE
                Case 10
                    ButtonN10.Text = cImportazioni.DESCRIZIONE
                Case 11
                    ButtonN11.Text = cImportazioni.DESCRIZIONE
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Unticking undoes any choice for the slot: the panel is hidden, the button text is reset and
    ''' the stored ID returns to 0. Ticking only shows the panel again and leaves the slot at 0
    ''' until a record is picked.
    ''' </summary>
    Private Sub chkBilancioN1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBilancioN1.CheckedChanged
        If Not chkBilancioN1.Checked Then
            panelN1.Visible = False
            ' The numeric 0 becomes the text "0" on assignment to Text, and the same happens for
            ' each slot below.
            buttonN1.Text = 0
            ' Zeroing the slot keeps cSituazioniInfra in step with the checkbox, so an unticked
            ' month carries no stale ID.
            cSituazioniInfra(1) = 0
        Else
            panelN1.Visible = True
        End If
    End Sub

    Private Sub chkBilancioN2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBilancioN2.CheckedChanged
        If Not chkBilancioN2.Checked Then
            panelN2.Visible = False
            ButtonN2.Text = 0
            cSituazioniInfra(2) = 0
        Else
            panelN2.Visible = True
        End If
    End Sub

    Private Sub chkBilancioN3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBilancioN3.CheckedChanged
        If Not chkBilancioN3.Checked Then
            panelN3.Visible = False
            ButtonN3.Text = 0
            cSituazioniInfra(3) = 0
        Else
            panelN3.Visible = True
        End If
    End Sub

    Private Sub chkBilancioN4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBilancioN4.CheckedChanged
        If Not chkBilancioN4.Checked Then
            panelN4.Visible = False
            ButtonN4.Text = 0
            cSituazioniInfra(4) = 0
        Else
            panelN4.Visible = True
        End If
    End Sub

    Private Sub chkBilancioN5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBilancioN5.CheckedChanged
        If Not chkBilancioN5.Checked Then
            panelN5.Visible = False
            ButtonN5.Text = 0
            cSituazioniInfra(5) = 0
        Else
            panelN5.Visible = True
        End If

    End Sub

    Private Sub chkBilancioN6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBilancioN6.CheckedChanged
        If Not chkBilancioN6.Checked Then
            panelN6.Visible = False
            ButtonN6.Text = 0
            cSituazioniInfra(6) = 0
        Else
            panelN6.Visible = True
        End If
    End Sub

    Private Sub chkBilancioN7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBilancioN7.CheckedChanged
        If Not chkBilancioN7.Checked Then
            panelN7.Visible = False
            ButtonN7.Text = 0
            cSituazioniInfra(7) = 0
        Else
            panelN7.Visible = True
        End If
    End Sub

    Private Sub chkBilancioN8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBilancioN8.CheckedChanged
        If Not chkBilancioN8.Checked Then
            panelN8.Visible = False
            ButtonN8.Text = 0
            cSituazioniInfra(8) = 0
        Else
            panelN8.Visible = True
        End If
    End Sub

    Private Sub chkBilancioN9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBilancioN9.CheckedChanged
        If Not chkBilancioN9.Checked Then
            panelN9.Visible = False
            ButtonN9.Text = 0
            cSituazioniInfra(9) = 0
        Else
            panelN9.Visible = True
        End If
    End Sub

    Private Sub chkBilancioN10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBilancioN10.CheckedChanged
        If Not chkBilancioN10.Checked Then
            panelN10.Visible = False
            ButtonN10.Text = 0
            cSituazioniInfra(10) = 0
        Else
            panelN10.Visible = True
        End If
    End Sub

    Private Sub chkBilancioN11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBilancioN11.CheckedChanged
        If Not chkBilancioN11.Checked Then
            panelN11.Visible = False
            ButtonN11.Text = 0
            cSituazioniInfra(11) = 0
        Else
            panelN11.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Hides rather than closes the form, so the instance and its filled arrays remain available.
    ''' Tag is set to "C" before hiding, so whoever showed the form can read it afterward.
    ''' </summary>
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Tag = "C"
        Hide()
    End Sub

    Private Sub ButtonN2_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonN2.ButtonClick
        SelezionaSituazione(2)
    End Sub

    Private Sub ButtonN3_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonN3.ButtonClick
        SelezionaSituazione(3)
    End Sub

    Private Sub ButtonN4_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonN4.ButtonClick
        SelezionaSituazione(4)
    End Sub

    Private Sub ButtonN5_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonN5.ButtonClick
        SelezionaSituazione(5)
    End Sub

    Private Sub ButtonN6_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonN6.ButtonClick
        SelezionaSituazione(6)
    End Sub

    Private Sub ButtonN7_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonN7.ButtonClick
        SelezionaSituazione(7)
    End Sub

    Private Sub ButtonN8_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonN8.ButtonClick
        SelezionaSituazione(8)
    End Sub

    Private Sub ButtonN9_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonN9.ButtonClick
        SelezionaSituazione(9)
    End Sub

    Private Sub ButtonN10_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonN10.ButtonClick
        SelezionaSituazione(10)
    End Sub

    Private Sub ButtonN11_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonN11.ButtonClick
        SelezionaSituazione(11)
    End Sub
End Class
