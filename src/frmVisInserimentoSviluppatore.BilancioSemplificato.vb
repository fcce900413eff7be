' Handles the form's controls for choosing up to four earlier balances, a budget and a last CESP
' entry, and writes one balance's rows into a spreadsheet. InserisciBilancioSemplificato turns a
' year offset into a stored id and a target column, builds the query and reads the target sheet
' name from the BCTool sheet. It then calls ScriviSuFoglioBilancioAbbreviato, which fills a
' DataTable and writes each row into a cell while advancing the progress bar. The checkbox
' handlers show or hide a panel and, on hiding, reset the matching id to 0 and clear its text. The
' ids cIdBilancioN1 to cIdBilancioN4, cIdBudget and cIdUltimoCESP are shared with the rest of the
' class, and 0 means nothing is chosen.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class frmVisInserimentoSviluppatore
    Inherits XtraForm

    ''' <summary>
    ''' vAnno 1 to 4 picks both the stored id and the column, with offset 1 furthest right: vAnno =
    ''' 2 uses cIdBilancioN2 and column D, and vAnno = 4 uses cIdBilancioN4 and column B. Any other
    ''' value leaves the id at 0 and the column empty.
    ''' </summary>
    Public Sub InserisciBilancioSemplificato(ByVal vAnno As Short)
        Dim vSqlBilancio As String
        Dim vNomeFoglio As String
        Dim vCodiceBilancio As Long
        Dim vColonna As String
        Dim vNumeroCifreBilancio As Short
        vCodiceBilancio = 0
        vColonna = ""
        Select Case vAnno
            Case 1
                vCodiceBilancio = cIdBilancioN1
                vColonna = "E"
            Case 2
                vCodiceBilancio = cIdBilancioN2
                vColonna = "D"
            Case 3
                vCodiceBilancio = cIdBilancioN3
                vColonna = "C"
            Case 4
                vCodiceBilancio = cIdBilancioN4
                vColonna = "B"
        End Select
        ' The query returns RIGA and CORRENTE for every row of the chosen id, sorted by RIGA, with
        ' the id appended as the text of a Long.
        vSqlBilancio = "SELECT TOP (100) PERCENT dbo.BILANCI_SEMP_RIGHE.RIGA, dbo.BILANCI_SEMP_RIGHE.CORRENTE" & vbCrLf & "        FROM  dbo.BILANCI_SEMP_RIGHE"
        vSqlBilancio = vSqlBilancio & " WHERE (dbo.BILANCI_SEMP_RIGHE.ID_BILANCIO = " & vCodiceBilancio.ToString & ") ORDER BY dbo.BILANCI_SEMP_RIGHE.RIGA"
        ' The target sheet name is read from cell F20 of BCTool before any writing, so BCTool must
        ' be made active first; ScriviSuFoglioBilancioAbbreviato then switches to the named sheet.
        xcl.VaiAFoglio("BCTool")
        vNomeFoglio = xcl.LeggiTesto("F20")
        vNumeroCifreBilancio = 3
        Call ScriviSuFoglioBilancioAbbreviato(vSqlBilancio, vNomeFoglio, vColonna, vNumeroCifreBilancio, "Bilancio Abbreviato")
    End Sub
    ''' <summary>
    ''' Each row's CORRENTE value goes into the cell named by vColonna followed by that row's RIGA
    ''' on sheet vNomeFoglio. For example, column E and RIGA 12 write to E12, and vTitolo is shown
    ''' in lblInserimento while the rows are written.
    ''' </summary>
    Public Sub ScriviSuFoglioBilancioAbbreviato(ByVal vSql As String, ByVal vNomeFoglio As String, ByVal vColonna As String, ByVal vRiga As String, ByVal vTitolo As String, Optional ByVal vSenzaRettifiche As Boolean = True)
        Dim dT As New System.Data.DataTable
        RiempiDataTable(dT, vSql)

        lblInserimento.Text = vTitolo
        Me.pb1.EditValue = 0
        ' The bar runs from 0 to the row count with step 1, so it reaches 100% after the last row.
        ' An empty result sets the maximum to 0 and the loop writes nothing.
        Me.pb1.Properties.Maximum = dT.Rows.Count
        Me.pb1.Properties.Minimum = 0
        Me.pb1.Properties.Step = 1
        Me.pb1.Properties.PercentView = True

        Dim vCella As String
        Dim riga As DataRow

        xcl.VaiAFoglio(vNomeFoglio)

        For Each riga In dT.Rows
            vCella = vColonna & riga("RIGA").ToString
            xcl.ScriviNumero(vCella, riga("CORRENTE"))
            Me.pb1.PerformStep()
            ' DoEvents lets the label and bar repaint during a long write, but it also lets other
            ' queued UI events run in the middle of the loop.
            Application.DoEvents()
        Next
    End Sub

    Private Sub ButtonEdit6_EditValueChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Opens the selection limited to the current company id. The id and the year text are updated
    ''' only when a selection was made, so a cancel keeps the earlier budget.
    ''' </summary>
    Public Sub SelezionaBudget()
        cBudget.SelezionaLimitato(cIdAzienda)
        If cBudget.SELEZIONATO Then
            cIdBudget = cBudget.ID
            ButtonEdit6.Text = cBudget.ANNO.ToString
        End If
    End Sub

    Private Sub intAnno_EditValueChanged(sender As Object, e As EventArgs) Handles intAnno.EditValueChanged
        AggiornaLabelAnni()
    End Sub
    ''' <summary>
    ''' Each label shows intAnno minus its offset: an intAnno of 50 gives 49 for N1 and 46 for N4,
    ''' which matches the column order used in InserisciBilancioSemplificato.
    ''' </summary>
    Public Sub AggiornaLabelAnni()
        chkBilancioN1.Text = cLabelBilancioN1 & " " & CStr(intAnno.Value - 1)
        chkBilancioN2.Text = cLabelBilancioN2 & " " & CStr(intAnno.Value - 2)
        chkBilancioN3.Text = cLabelBilancioN3 & " " & CStr(intAnno.Value - 3)
        chkBilancioN4.Text = cLabelBilancioN4 & " " & CStr(intAnno.Value - 4)

    End Sub

    ''' <summary>
    ''' Resets the first balance id to 0 and clears its box, so a new balance must be picked for
    ''' that year.
    ''' </summary>
    Private Sub RadioAnno1_SelectedIndexChanged(sender As Object, e As EventArgs)
        cIdBilancioN1 = 0
        ButtonEdit2.Text = ""
    End Sub
    Private Sub RadioAnno2_SelectedIndexChanged(sender As Object, e As EventArgs)
        cIdBilancioN2 = 0
        ButtonEdit7.Text = ""
    End Sub
    Private Sub RadioAnno3_SelectedIndexChanged(sender As Object, e As EventArgs)
        cIdBilancioN3 = 0
        ButtonEdit4.Text = ""
    End Sub
    Private Sub RadioAnno4_SelectedIndexChanged(sender As Object, e As EventArgs)
        cIdBilancioN4 = 0
        ButtonEdit5.Text = ""
    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Hiding the panel clears the choice. Showing it with no id yet opens SelezionaUltimo at once,
    ''' and an id that is already set is kept.
    ''' </summary>
    Private Sub chkUltimoCESP_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkUltimoCESP.CheckedChanged
        panelUltimo.Visible = chkUltimoCESP.Checked
        If Not panelUltimo.Visible Then
            ButtonEdit8.Text = ""
            cIdUltimoCESP = 0
        Else
            If chkUltimoCESP.Checked And cIdUltimoCESP = 0 Then
                Call SelezionaUltimo()
            End If
        End If
    End Sub

    Private Sub ButtonEdit8_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit8.ButtonClick
        SelezionaUltimo()
    End Sub

    ''' <summary>
    ''' Unlike chkUltimoCESP, checking this box only shows the panel and opens no selection; the
    ''' user picks through the ButtonEdit2 button.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles chkBilancioN1.CheckedChanged
        panelUltimoCESP1.Visible = chkBilancioN1.Checked
        If Not panelUltimoCESP1.Visible Then
            ButtonEdit2.Text = ""
            cIdBilancioN1 = 0
        End If
    End Sub
    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs)
        cIdBilancioN1 = 0
        ButtonEdit2.Text = ""
    End Sub

    Private Sub ButtonEdit7_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit7.ButtonClick
        SelezionaN2()
    End Sub

    Private Sub ButtonEdit7_EditValueChanged_1(sender As Object, e As EventArgs) Handles ButtonEdit7.EditValueChanged

    End Sub

    Private Sub chkBilancioN2_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkBilancioN2.CheckedChanged
        panelUltimoCESP2.Visible = chkBilancioN2.Checked
        If Not panelUltimoCESP2.Visible Then
            ButtonEdit7.Text = ""
            cIdBilancioN2 = 0
        End If

    End Sub

    Private Sub ButtonEdit8_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit8.EditValueChanged

    End Sub

    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        SelezionaN1()
    End Sub

    Private Sub CheckEdit1_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkBilancioN3.CheckedChanged
        panelUltimoCESP3.Visible = chkBilancioN3.Checked
        If Not panelUltimoCESP3.Visible Then
            ButtonEdit4.Text = ""
            cIdBilancioN3 = 0
        End If
    End Sub

    Private Sub ButtonEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit4.EditValueChanged

    End Sub

    Private Sub ButtonEdit4_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit4.ButtonClick
        SelezionaN3()
    End Sub

    Private Sub RadioGroup1_SelectedIndexChanged_1(sender As Object, e As EventArgs)
        cIdBilancioN3 = 0
        ButtonEdit4.Text = ""
    End Sub

    Private Sub CheckEdit1_CheckedChanged_2(sender As Object, e As EventArgs) Handles chkBilancioN4.CheckedChanged
        panelUltimoCESP4.Visible = chkBilancioN4.Checked
        If Not panelUltimoCESP4.Visible Then
            ButtonEdit5.Text = ""
            cIdBilancioN4 = 0
        End If
    End Sub
    Private Sub RadioGroup1_SelectedIndexChanged_2(sender As Object, e As EventArgs)
        cIdBilancioN4 = 0
        ButtonEdit5.Text = ""
    End Sub

    Private Sub ButtonEdit5_EditValueChanged_1(sender As Object, e As EventArgs) Handles ButtonEdit5.EditValueChanged

    End Sub

    Private Sub ButtonEdit5_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit5.ButtonClick
        SelezionaN4()
    End Sub

    Private Sub ButtonEdit6_EditValueChanged_1(sender As Object, e As EventArgs) Handles ButtonEdit6.EditValueChanged

    End Sub

    Private Sub ButtonEdit6_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit6.ButtonClick
        SelezionaBudget()
    End Sub

    ''' <summary>
    ''' Same pattern for the budget: unchecking hides panelBudget and resets cIdBudget to 0, so a
    ''' later check needs a fresh SelezionaBudget.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged_3(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        panelBudget.Visible = CheckEdit1.Checked
        If Not panelBudget.Visible Then
            ButtonEdit6.Text = ""
            cIdBudget = 0
        End If
    End Sub

    Private Sub chkPrevisionaliEconomici_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrevisionaliEconomici.CheckedChanged

    End Sub

    Private Sub frmVisInserimentoSviluppatore_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ButtonEdit2_EditValueChanged_1(sender As Object, e As EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub

    ''' <summary>
    ''' Checking sets all five report boxes, but unchecking leaves them as they are.
    ''' </summary>
    Private Sub chkReportCESP_CheckedChanged(sender As Object, e As EventArgs) Handles chkReportCESP.CheckedChanged
        If chkReportCESP.Checked = True Then
            chkRep0.Checked = True
            chkRep1.Checked = True
            chkRep2.Checked = True
            chkRep3.Checked = True
            chkRep4.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Passes company, date and situation count to a modal dialog and reads MESI_RESIDUI back after
    ''' it closes. The value is read before Dispose because a form shown with ShowDialog is not
    ''' disposed when it closes.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim frmS As New TALVOVEX.frmVisSviluppoSituazioniInfraannuali
        frmS.ID_AZIENDA = cIdAzienda
        frmS.DATA = Me.dtData.DateTime
        frmS.SITUAZIONI = cNumeroSituazioniInfraannuali
        frmS.ShowDialog()
        cMesiResidui = frmS.MESI_RESIDUI
        frmS.Close()
        frmS.Dispose()
    End Sub

    Private Sub dtData_EditValueChanged(sender As Object, e As EventArgs) Handles dtData.EditValueChanged

    End Sub

    Private Sub cmbAzienda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAzienda.SelectedIndexChanged

    End Sub
End Class
