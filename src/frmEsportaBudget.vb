''' <summary>
''' Exports the rows of one budget to an Excel workbook while showing progress on the form. Setting
''' ID_BUDGET stores the id and enables Timer1. On its first tick the timer turns itself off and
''' runs EsportaDati, so the export starts only after the form has had a chance to show. NOME_FILE
''' must be set before that tick, because EsportaDati opens and saves that file. When the export
''' ends, the form sets Tag to "C" and hides itself.
''' </summary>
Public Class frmEsportaBudget

    Dim cIdBudget As Int64 = 0
    Dim cNomeFile As String
#Region "Property"

    WriteOnly Property NOME_FILE As String
        Set(value As String)
            cNomeFile = value
        End Set
    End Property
    WriteOnly Property ID_BUDGET As Int64
        Set(value As Int64)
            cIdBudget = value
            ' Enabling the timer is what starts the export; assigning another id before the tick
            ' only replaces the stored value.
            Timer1.Enabled = True

        End Set
    End Property

#End Region

    Private Sub pbAbbinamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Turning the timer off first makes the export run once per ID_BUDGET assignment rather
        ' than on every tick.
        Timer1.Enabled = False
        EsportaDati()
    End Sub
    Sub EsportaDati()
        Dim xSql As String
        'Apro la tabella esistente
        Dim dtRisultatoQuery As New DataTable()
        ' The right outer joins keep every row of the budget even when it has no matching account
        ' or category, so CONTO, DESCRIZIONE or CATEGORIA can come back as DBNull and be written
        ' as empty text.
        xSql = "SELECT        TOP (100) PERCENT dbo.BUDGET_RIGHE.ID, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.TIPO, dbo.BPE_CAT.CATEGORIA, dbo.BUDGET_RIGHE.ID_BPE_PC, dbo.BUDGET_RIGHE.ID_BUDGET, 
                         dbo.BUDGET_RIGHE.M01, dbo.BUDGET_RIGHE.M02, dbo.BUDGET_RIGHE.M04, dbo.BUDGET_RIGHE.M03, dbo.BUDGET_RIGHE.M05, dbo.BUDGET_RIGHE.M06, dbo.BUDGET_RIGHE.M08, dbo.BUDGET_RIGHE.M07, 
                         dbo.BUDGET_RIGHE.M10, dbo.BUDGET_RIGHE.M12, dbo.BUDGET_RIGHE.M11, dbo.BUDGET_RIGHE.M09, dbo.BUDGET_RIGHE.IMPORTO 
FROM            dbo.BPE_CAT RIGHT OUTER JOIN
                         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN
                         dbo.BUDGET_RIGHE ON dbo.BPE_PC.ID = dbo.BUDGET_RIGHE.ID_BPE_PC
WHERE        (dbo.BUDGET_RIGHE.ID_BUDGET = " & cIdBudget.ToString & ")
ORDER BY dbo.BUDGET_RIGHE.ID_BPE_PC"
        Call RiempiDataTable(dtRisultatoQuery, xSql)
        pb1.EditValue = 0
        ' The maximum equals the row count, so one PerformStep per row brings the bar to 100%.
        pb1.Properties.Maximum = dtRisultatoQuery.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        Call ApriWorkbook(cNomeFile)
        Dim rRiga As DataRow
        'Aggiorna le colonne
        Dim RigaInserimento As Int16 = 2
        Dim xCella As String = ""
        For Each rRiga In dtRisultatoQuery.Rows
            xCella = "A" & RigaInserimento.ToString
            xcl.ScriviTesto(xCella, rRiga("CONTO").ToString)
            xCella = "B" & RigaInserimento.ToString
            xcl.ScriviTesto(xCella, rRiga("DESCRIZIONE").ToString)
            xCella = "C" & RigaInserimento.ToString
            xcl.ScriviTesto(xCella, rRiga("CATEGORIA").ToString)
            xCella = "D" & RigaInserimento.ToString
            ' Months go to columns in order, M01 in D through M12 in O (M09 lands in L), whatever
            ' their order in the SELECT, because values are read by column name.
            xcl.ScriviNumero(xCella, rRiga("M01"))
            xCella = "E" & RigaInserimento.ToString
            xcl.ScriviNumero(xCella, rRiga("M02"))
            xCella = "F" & RigaInserimento.ToString
            xcl.ScriviNumero(xCella, rRiga("M03"))
            xCella = "G" & RigaInserimento.ToString
            xcl.ScriviNumero(xCella, rRiga("M04"))
            xCella = "H" & RigaInserimento.ToString
            xcl.ScriviNumero(xCella, rRiga("M05"))
            xCella = "I" & RigaInserimento.ToString
            xcl.ScriviNumero(xCella, rRiga("M06"))
            xCella = "J" & RigaInserimento.ToString
            xcl.ScriviNumero(xCella, rRiga("M07"))
            xCella = "K" & RigaInserimento.ToString
            xcl.ScriviNumero(xCella, rRiga("M08"))
            xCella = "L" & RigaInserimento.ToString
            xcl.ScriviNumero(xCella, rRiga("M09"))
            xCella = "M" & RigaInserimento.ToString
            xcl.ScriviNumero(xCella, rRiga("M10"))
            xCella = "N" & RigaInserimento.ToString
            xcl.ScriviNumero(xCella, rRiga("M11"))
            xCella = "O" & RigaInserimento.ToString
            xcl.ScriviNumero(xCella, rRiga("M12"))
            RigaInserimento += 1

            ' The colour is green only when IMPORTO is present and nonzero, and red when it is
            ' null or zero.
            If Not IsDBNull(rRiga("IMPORTO")) AndAlso CDec(rRiga("IMPORTO")) <> 0 Then
                pbAbbinamento.BackColor = Color.DarkGreen
            Else
                pbAbbinamento.BackColor = Color.DarkRed
            End If
            txtConto.Text = rRiga("CONTO").ToString
            txtDescrizione.Text = rRiga("DESCRIZIONE").ToString
            txtCategoria.Text = rRiga("CATEGORIA").ToString

            pb1.PerformStep()
            ' This lets the labels, colour and progress bar repaint during the loop.
            Application.DoEvents()
        Next
        Call SalvaWorkbook(cNomeFile)
        xWorkBook.Dispose()
        ' "C" in Tag is the completion mark for code that reads the form after it hides.
        Me.Tag = "C"
        Me.Hide()

    End Sub
End Class
