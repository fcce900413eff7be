' Toolbar buttons each open a modal form, pass it the shared xIdAzienda as ID_AZIENDA and dispose
' it once it closes. InserisciFile reads a file's bytes and inserts them, along with name, id,
' type and extension, into FILESTORAGE through the shared Connection, reporting the outcome in a
' message box.
Imports DevExpress.XtraBars
Public Class frmGestioneDati

    Private Sub ButtonChiudi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ButtonChiudi.ItemClick
        ' Tag "C" marks a close through this button; the form is only hidden, not disposed, so the
        ' instance and its Tag survive.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Sub InserisciFile(vFile As String, vNomeModello As String, vId As String, vTipo As String, vEstensione As String)
        ' A missing or unreadable file throws here, outside the Try, so that error reaches the
        ' caller instead of the message box.
        Dim content() As Byte = IO.File.ReadAllBytes(vFile)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Connection
        Try
            Connection.Open()
            cmd.CommandText = "INSERT INTO FILESTORAGE(id, nome_file, contenuto, tipo, estensione)VALUES(@id, @filename, @content, @tipo, @estensione)"
            cmd.Parameters.Add(New SqlClient.SqlParameter("@id", vId))
            cmd.Parameters.Add(New SqlClient.SqlParameter("@filename", vNomeModello))
            cmd.Parameters.Add(New SqlClient.SqlParameter("@content", content))
            cmd.Parameters.Add(New SqlClient.SqlParameter("@tipo", vTipo))
            cmd.Parameters.Add(New SqlClient.SqlParameter("@estensione", vEstensione))
            cmd.ExecuteNonQuery()
            Connection.Close()
            MsgBox("Saved")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Calling Close on an already closed SqlConnection does nothing, so the earlier Close
            ' on success is harmless.
            Connection.Close()
        End Try
    End Sub

    Private Sub BarButtonPrevisionali_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonPrevisionali.ItemClick
        Dim f As New frmSelezionaPrevisionale
        f.ID_AZIENDA = xIdAzienda
        ' ShowDialog blocks until the child form closes, and a form shown modally is not disposed
        ' on close, hence the explicit Dispose.
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        Dim f As New frmVisNuovoCheckupAziendale
        f.ID_AZIENDA = xIdAzienda
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub BarButtonItem13_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        Dim f As New frmSelezionaFINANZIAMENTO_BANCA
        f.ID_AZIENDA = xIdAzienda
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub BarButtonItem25_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem25.ItemClick
        Dim f As New frmSelezionaTRIBUTARIO
        f.ID_AZIENDA = xIdAzienda
        f.ShowDialog()
        f.Dispose()
    End Sub
End Class
