' Creates one budget line for each chart-of-accounts row, for the budget whose id is set from
' outside, and shows progress while doing so. Setting ID_BUDGET stores the id and starts Timer1,
' and its tick runs Genera. Genera reads the BPE_PC rows with CE=1 and BUDGET=1 for the version in
' xIdPdC, inserts a BUDGET_RIGHE row per account, then tags the form "C" and hides it.
Imports System.Data.OleDb
Public Class frmGeneraBudget
    Dim cIdBudget As Long = 0
    Dim cNomeFile As String
    Public WriteOnly Property ID_BUDGET As Long
        Set(value As Long)
            cIdBudget = value
            Timer1.Enabled = True
        End Set
    End Property

    Private Sub pbAbbinamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is stopped before Genera so the long loop runs once, even though DoEvents lets
        ' more ticks be handled during it.
        Timer1.Enabled = False
        Genera()
    End Sub

    Public Sub Genera()
        Dim bud As New clsBUDGET_RIGHE
        Dim sSQL As String
        Dim tbPdc As New DataTable
        Dim rPdC As DataRow
        Dim Pdc As New clsBPE_PC
        Dim nRow As Int16 = 2

        sSQL = "SELECT * FROM BPE_PC WHERE ID_BPE_VER=" & xIdPdC.ToString & " AND CE=1 AND BUDGET=1 ORDER BY ID"
        RiempiDataTable(tbPdc, sSQL)

        pb1.EditValue = 0
        pb1.Properties.Maximum = tbPdc.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        For Each rPdC In tbPdc.Rows
            ' The same bud object serves every row, so its fields are cleared before the account
            ' and budget ids are set.
            bud.SvuotaCampi()
            bud.ID_BPE_PC = rPdC("ID")
            bud.ID_BUDGET = cIdBudget
            bud.Inserisci(0)

            nRow = nRow + 1
            txtConto.Text = rPdC("CONTO")
            txtDescrizione.Text = rPdC("DESCRIZIONE")
            pb1.PerformStep()
            Application.DoEvents()
        Next

        ' This is reached only when the loop ends without an exception.
        Me.Tag = "C"
        Me.Hide()
    End Sub


End Class
