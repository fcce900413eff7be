' Lets a user pick an .xlsx file, store its bytes in the ELENCOFILE table under the fixed id
' "Prova", and write that row's content back to disk. Button3 fills the path text box, Button1
' reads the file at that path and inserts a row, and Button2 reads the row back. Both database
' handlers open the shared VariabiliDatabase.Connection themselves and close it in Finally, so it
' must be closed when either starts, or Open throws.
Imports System.Data.SqlClient
Imports System.IO

Public Class frmTestFile
    ''' <summary>
    ''' Holds the last dialog choice; Button1 reads the text box instead.
    ''' </summary>
    Dim cfilename As String
    Dim cfileonly As String

    Private Sub LabelControl1_Click(sender As Object, e As EventArgs) Handles LabelControl1.Click

    End Sub

    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles txtNomeFile.EditValueChanged

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        OpenFileDialog1.Filter = "File Excel|*.xlsx"
        OpenFileDialog1.Title = "Apri un modello BPExcel"
        ' only open file if ok pressed
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            cfilename = OpenFileDialog1.FileName
            ' show us the new file
            txtNomeFile.Text = cfilename
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim fileLocation As String = txtNomeFile.Text
        ' The path comes from the text box, so manual edits after choosing a file take effect;
        ' this read happens inside the Try.
        Dim fileBytes() As Byte

        Dim cmd As New SqlCommand
        cmd.Connection = VariabiliDatabase.Connection
        Try
            fileBytes = File.ReadAllBytes(fileLocation)
            ' The file is read before the connection opens, so a bad path fails without opening
            ' it.
            VariabiliDatabase.Connection.Open()
            cmd.CommandText = "INSERT INTO ELENCOFILE(id, filename, fileextension, contenuto)VALUES(@id, @filename, @extension, @content)"
            ' The same key Button2 queries, so a save here is what Button2 reads back.
            cmd.Parameters.Add(New SqlParameter("@id", "Prova"))
            cmd.Parameters.Add(New SqlParameter("@filename", txtNome.Text))
            cmd.Parameters.Add(New SqlParameter("@extension", txtEstensione.Text))
            cmd.Parameters.Add(New SqlParameter("@content", fileBytes))
            cmd.ExecuteNonQuery()
            ' Closing again in Finally is harmless, since SqlConnection.Close on a closed
            ' connection does not throw.
            VariabiliDatabase.Connection.Close()
            MsgBox("Saved")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            VariabiliDatabase.Connection.Close()
        End Try

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            VariabiliDatabase.Connection.Open()
            Dim Bincom() As Byte
            Using command As New SqlCommand("SELECT CONTENUTO FROM ELENCOFILE WHERE ID=@FN",
            VariabiliDatabase.Connection)
                command.Parameters.AddWithValue("@FN", "Prova")
                ' With no matching row ExecuteScalar returns Nothing and WriteAllBytes then
                ' throws; the Catch below shows the message.
                Bincom = CType(command.ExecuteScalar, Byte())
            End Using
            ' The output path is fixed, so its folder must exist, or WriteAllBytes throws into the
            ' Catch.
            File.WriteAllBytes("f:\temp\prova.xlsx", Bincom)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            VariabiliDatabase.Connection.Close()
        End Try
    End Sub

End Class
