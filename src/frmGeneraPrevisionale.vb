' Creates one budget row for each forecast account in a given budget. Setting ID_BUDGET starts
' Timer1, whose tick runs Genera once. Genera reads the BPE_PC accounts flagged CE=1 and
' PREVISIONALE=1 and inserts one linked clsBUDGET_RIGHE row per account. It shows progress while
' it works, then sets Tag to "C" and hides the form.
Imports DevExpress.Spreadsheet

Public Class frmGeneraPrevisionale
    Private cIdBudget As Long = 0
    Private cNomeFile As String
    Public WriteOnly Property ID_BUDGET As Long
        Set(value As Long)
            cIdBudget = value
            ' The work is deferred to the timer tick rather than run inside the setter.
            Timer1.Enabled = True
        End Set
    End Property

    Private Sub pbAbbinamento_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Genera()
    End Sub

    Public Sub Genera()
        Dim cBudget As New clsBUDGET_RIGHE
        Dim cSql As String
        Dim Dt As New DataTable
        Dim cRiga As DataRow
        Dim cBpePc As New clsBPE_PC

        cSql = "SELECT * FROM BPE_PC WHERE CE=1 AND PREVISIONALE=1 ORDER BY ID"
        RiempiDataTable(Dt, cSql)
        pb1.EditValue = 0
        ' The progress bar has one step per account row, so it reaches its maximum after the last
        ' insert.
        pb1.Properties.Maximum = Dt.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        Dim cContatore As Int16

        cContatore = 2
        For Each cRiga In Dt.Rows
            ' A single cBudget is reused for every account. SvuotaCampi runs before its two fields
            ' are set each time.
            cBudget.SvuotaCampi
            cBudget.ID_BPE_PC = CType(cRiga.Item("ID"), Long)
            cBudget.ID_BUDGET = cIdBudget
            cBudget.Inserisci(0)
            cContatore += 1
            txtConto.Text = CType(cRiga.Item("CONTO"), String)
            txtDescrizione.Text = CType(cRiga.Item("DESCRIZIONE"), String)
            pb1.PerformStep()
            Application.DoEvents()
        Next
        Me.Tag = "C"
        Me.Hide()
    End Sub


End Class
