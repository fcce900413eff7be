''' <summary>
''' The LICENZE rows of a licence IDCODE that carry an authorised IDCODE (AUTH_IDCODE): the
''' customers whose data this licence may link to. Set IdCode before showing. Tag "C" on confirm,
''' "A" on cancel; the form is hidden, so the caller reads Id afterwards.
''' </summary>
Public Class frmSelezionaAuthId
    Dim ds As New DataSet
    Dim cIdCode As String = ""

    Public WriteOnly Property IdCode As String
        Set(value As String)
            cIdCode = value
            AggiornaDati()
        End Set
    End Property

    Public Sub AggiornaDati()
        ds.Clear()
        Using conn As New SqlClient.SqlConnection(FileConfig)
            Using da As New SqlClient.SqlDataAdapter("SELECT * FROM LICENZE WHERE IDCODE=@IdCode AND AUTH_IDCODE<>'' ORDER BY AUTH_UTENZA", conn)
                da.SelectCommand.Parameters.AddWithValue("@IdCode", cIdCode)
                da.Fill(ds, "documenti")
            End Using
        End Using

        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    Friend Function Id() As Long
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            Return CLng(Me.GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        If Id() > 0 Then
            Me.Tag = "C"
            Me.Hide()
        End If
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        SimpleButton10_Click(sender, e)
    End Sub
End Class
