''' <summary>
''' Active IMPORTATORI of the current IDCODE. Tag "C" on confirm, "A" on cancel; the form is hidden
''' so the caller can read Id.
''' </summary>
Public Class frmSelezionaImportatore

    ''' <summary>
    ''' One DataSet is reused across reloads and bound to the grid.
    ''' </summary>
    Dim ds As New DataSet

    Public Sub New()
        InitializeComponent()
        ' The list is loaded in the constructor, before the form is shown.
        AggiornaDati()
    End Sub

    Public Sub AggiornaDati()
        ds.Clear()
        ' Lists only active importers (ATTIVO=1) of xAppIDCODE, by description; single quotes are
        ' doubled to keep the value one SQL literal.
        AggiungiTabella(ds, "documenti", "SELECT * FROM IMPORTATORI WHERE ATTIVO=1 AND IDCODE='" & Replace(xAppIDCODE, "'", "''") & "' ORDER BY DESCRIZIONE")
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    Friend Function Id() As Long
        ' Returns 0 when no importer is listed.
        If ds.Tables(0).Rows.Count > 0 Then
            Return CLng(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        ' Confirming closes the form only when a row with a positive ID is focused.
        If Id() > 0 Then
            Me.Tag = "C"
            Me.Hide()
        End If
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        ' A double-click acts as confirm.
        SimpleButton10_Click(sender, e)
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        ' Tag "A" tells the caller the choice was cancelled; the form is hidden, not disposed.
        Me.Tag = "A"
        Me.Hide()
    End Sub
End Class
