''' <summary>
''' Model types (TIPOLOGIA_MODELLI). Tag "C" on confirm, "A" on cancel; the form is hidden, so the
''' caller reads Id afterwards.
''' </summary>
Public Class frmSelezionaTIPOLOGIA_MODELLI

    ''' <summary>
    ''' Load fills it through AggiornaDati. Before that it has no tables, which Id checks.
    ''' </summary>
    Private ds As New DataSet

    Private Sub frmSelezionaTIPOLOGIA_MODELLI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiornaDati()
    End Sub

    Public Sub AggiornaDati()
        ds.Clear()

        AggiungiTabella(ds, "documenti", "SELECT * FROM TIPOLOGIA_MODELLI ORDER BY DESCRIZIONE")

        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    Friend Function Id() As Long
        ' Returns 0 when no table or no row exists, and otherwise the ID of the focused row.
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            Return CLng(Me.GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    Public Sub Conferma()
        ' Only a positive ID confirms. Otherwise the form stays open and Tag is left unchanged.
        If Id() > 0 Then
            Me.Tag = "C"
            Me.Hide()
        End If
    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        Conferma()
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Conferma()
    End Sub
End Class
