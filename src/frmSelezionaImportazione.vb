Imports System.ComponentModel

''' <summary>
''' Imports of one company. Confirming one lets the caller edit it (clsIMPORTAZIONI.Edit); Tag "C"
''' on confirm, "A" on cancel, then Hide.
''' </summary>
Public Class frmSelezionaImportazione

    Dim ds As New DataSet
    Dim cIdAzienda As Long = 0

    ''' <summary>
    ''' Every assignment reloads the grid, so set it before showing the form.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
            If value > 0 Then
                Dim cAzienda As New clsAZIENDE
                cAzienda.Locate(value)
                Me.txtAzienda.Text = cAzienda.AZIENDA
            End If
            AggiornaDati()
        End Set
    End Property

    Public Sub AggiornaDati()
        ds.Clear()
        AggiungiTabella(ds, "documenti", "SELECT * FROM IMPORTAZIONI WHERE ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DATA DESC")
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    Friend Function Id() As Long
        If ds.Tables(0).Rows.Count > 0 Then
            Return CLng(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        Try
            If Id() > 0 Then
                Me.Tag = "C"
                Me.Hide()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        SimpleButton10_Click(sender, e)
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub
End Class
