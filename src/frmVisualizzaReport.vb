''' <summary>
''' Lists report titles in a combo and opens the chosen one in a frmExcel window. Inizializza takes
''' each array row's title from column 1 and its key from column 2, keeping both at the same index.
''' The view button then uses the selected index to look up the key.
''' </summary>
Public Class frmVisualizzaReport

    Private Sub frmVisualizzaReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Dim cReport(30) As String
    Public Sub New()
        InitializeComponent()
        xWorkBook.CalculateFullRebuild()
    End Sub
    Private cConteggio As Int16
    Public Sub Inizializza(ByRef vArray(,) As String, ByRef vConteggio As Int16, ByVal vTitolo As String)

        cmbReport.Items.Clear()
        ' The loop counts from 1 but indexes from 0, so a count of 3 reads rows 0 to 2; cReport
        ' has 31 slots.
        For intK As Int16 = 1 To vConteggio
            cmbReport.Items.Add(vArray(intK - 1, 1))
            cReport(intK - 1) = vArray(intK - 1, 2)
        Next intK
        cmbReport.SelectedIndex = 0
        Me.Text = Me.Text & " | " & vTitolo

    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        Dim xForm As New frmExcel
        xForm.AttivaFoglio(cReport(cmbReport.SelectedIndex))
        Me.Cursor = Cursors.Default
        Application.DoEvents()
        xForm.ShowDialog()
        xForm.Dispose()

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Tag = "C"
        Me.Hide()
    End Sub
End Class
