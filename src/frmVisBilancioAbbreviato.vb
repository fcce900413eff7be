' Lets the user pick a company and one of its simplified balance sheets, then writes that
' balance's line amounts into an Excel sheet and saves the workbook. ID_AZIENDA must be set before
' a balance is chosen, because SelezionaUltimo filters by cIdAzienda. Choosing a balance stores
' its id in cIdBilancioSemplificato; the confirm button passes that id to
' InserisciBilancioSemplificato, which calls ScriviSuFoglio, then recalculates and saves to
' cNomeFile. Both exit paths set Tag to "C" and hide the form.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls

Public Class frmVisBilancioAbbreviato
    Private cNomeFile As String = ""
    Private cNomeModello As String = ""
    Private cIdAzienda As Int64 = 0
    Private cAziende As New clsAZIENDE
    Private cBilancioSemplificato As New clsBILANCI_SEMP
    Private cIdBilancioSemplificato As Int64 = 0

    ''' <summary>
    ''' Setting the file name also activates the tool sheet through ControllaFile.
    ''' </summary>
    Public WriteOnly Property NOMEFILE() As String
        Set(ByVal value As String)
            cNomeFile = value
            ControllaFile()
        End Set
    End Property

    Public WriteOnly Property NOMEMODELLO() As String
        Set(ByVal value As String)
            cNomeModello = value
            Me.Text = cNomeModello
        End Set
    End Property

    ''' <summary>
    ''' Locates the company record first so its name can be shown on the button.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA() As Int64
        Set(ByVal value As Int64)
            cIdAzienda = value
            cAziende.Locate(value)

            btnAzienda.Text = cAziende.AZIENDA

        End Set
    End Property

    Public Sub New()

        ' Chiamada necessária para o Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        intAnno.Value = Now.Year

    End Sub

    Public Sub ControllaFile()
        Variabili.xcl.VaiAFoglio("BCtool")
    End Sub

    Private Sub btnAzienda_EditValueChanged(sender As Object, e As EventArgs) Handles btnAzienda.EditValueChanged

    End Sub

    ''' <summary>
    ''' Unchecking clears the chosen balance. Checking with none chosen opens the selection at once.
    ''' </summary>
    Private Sub chkUltimoCESP_CheckedChanged(sender As Object, e As EventArgs) Handles chkUltimoCESP.CheckedChanged
        panelUltimo.Visible = chkUltimoCESP.Checked
        If Not panelUltimo.Visible Then
            ButtonEdit7.Text = ""
            cIdBilancioSemplificato = 0
        Else
            If chkUltimoCESP.Checked And cIdBilancioSemplificato = 0 Then SelezionaUltimo()
        End If
    End Sub

    ''' <summary>
    ''' The form is hidden, not closed, so the caller can still read Tag after the workbook is
    ''' disposed.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Variabili.xWorkBook.Dispose()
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
    ''' Fields are read only when SELEZIONATO is set. For example, a balance dated 30/06/2023 sets
    ''' the year to 2023 and shows "31/12/2023".
    ''' </summary>
    Public Sub SelezionaUltimo()
        cBilancioSemplificato.Seleziona(cIdAzienda)
        If cBilancioSemplificato.SELEZIONATO Then
            cBilancioSemplificato.Locate(cBilancioSemplificato.ID)
            cIdBilancioSemplificato = cBilancioSemplificato.ID
            intAnno.Value = Year(cBilancioSemplificato.DATA)
            ButtonEdit7.Text = "31/12/" & intAnno.Value.ToString
            AggiornaLabelAnni()
        End If
    End Sub

    Private Sub SimpleButton27_Click(sender As Object, e As EventArgs) Handles SimpleButton27.Click
        ' The button does nothing unless the checkbox is ticked. Rows are written only when a
        ' balance id is also set.
        If chkUltimoCESP.Checked Then
            panelCalcolo2.Visible = True
            If chkUltimoCESP.Checked And cIdBilancioSemplificato > 0 Then InserisciBilancioSemplificato()

            ' Formulas are fully recalculated before saving, so the saved file reflects the newly
            ' written numbers.
            Variabili.xWorkBook.CalculateFullRebuild()
            SalvaWorkbook(cNomeFile)
            MsgBox("Inserimento su file completato", , cApplicationName)

            Me.Tag = "C"
            Me.Hide()
        End If
    End Sub


    Public Sub InserisciBilancioSemplificato()
        ' Returns each line number (RIGA) with its current and previous amounts for the chosen
        ' balance, in line order.
        Dim vSql As String = "SELECT TOP (100) PERCENT dbo.BILANCI_SEMP_RIGHE.RIGA, dbo.BILANCI_SEMP_RIGHE.CORRENTE, dbo.BILANCI_SEMP_RIGHE.PRECEDENTE
        FROM  dbo.BILANCI_SEMP_RIGHE"
        vSql = vSql + " WHERE (dbo.BILANCI_SEMP_RIGHE.ID_BILANCIO = " & cIdBilancioSemplificato.ToString & ") ORDER BY dbo.BILANCI_SEMP_RIGHE.RIGA"

        xcl.VaiAFoglio("BCTool")
        ' The target sheet's name is read from cell F4 of the tool sheet.
        Dim vNomeFoglio As String = xcl.LeggiTesto("F4")
        Dim vColonnaPartenza As String = "B"
        Dim vRigaPartenza As Short = 2

        ScriviSuFoglio(vSql, vNomeFoglio, vColonnaPartenza, vRigaPartenza, "Bilancio Abbreviato")
    End Sub

    Public Sub ScriviSuFoglio(ByVal vSql As String, ByVal vNomeFoglio As String, ByVal vColonna As String, ByVal vRiga As String, ByVal vTitolo As String, Optional vSenzaRettifiche As Boolean = True)
        Dim TB As New DataTable
        RiempiDataTable(TB, vSql)

        lblInserimento.Text = vTitolo
        pb1.EditValue = 0
        ' The progress bar's maximum is the row count, so each row advances it by one step.
        pb1.Properties.Maximum = TB.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        ' If the target sheet can't be activated, nothing is written.
        If xcl.VaiAFoglio(vNomeFoglio) = False Then Exit Sub
        Dim vRP As Short = vRiga

        Dim DR As DataRow
        Dim vRange As String = ""

        ' The column headers are year-end dates. For example, 2023 gives "31/12/2023" in B2 and
        ' "31/12/2022" in C2.
        xcl.ScriviData("B2", "31/12/" & intAnno.Value.ToString)
        xcl.ScriviData("C2", "31/12/" & (intAnno.Value - 1).ToString)
        ' The buttons are disabled because DoEvents lets clicks be processed mid-loop. Finally
        ' re-enables them even if a write throws.
        SimpleButton3.Enabled = False
        SimpleButton27.Enabled = False
        Try
            For Each DR In TB.Rows

                ' RIGA is used directly as the Excel row. For example, RIGA 15 writes CORRENTE to
                ' B15 and PRECEDENTE to C15.
                vRange = "B" & DR!RIGA.ToString
                xcl.ScriviNumero(vRange, DR!CORRENTE)

                vRange = "C" & DR!RIGA.ToString
                xcl.ScriviNumero(vRange, DR!PRECEDENTE)

                pb1.PerformStep()
                ' Lets the progress bar repaint during a long write.
                Application.DoEvents()
            Next
        Finally
            SimpleButton3.Enabled = True
            SimpleButton27.Enabled = True
        End Try

    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub intAnno_EditValueChanged(sender As Object, e As EventArgs) Handles intAnno.EditValueChanged
        AggiornaLabelAnni()
    End Sub

    Public Sub AggiornaLabelAnni()
    End Sub

    Private Sub Label19_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ButtonEdit7_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit7.EditValueChanged

    End Sub
End Class
