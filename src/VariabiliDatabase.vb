Imports System.Data.SqlClient
''' <summary>
''' The shared connection (set and tested by DbConnectionClass, used for the FILESTORAGE blobs) and
''' the record deletes of the cls* classes.
''' </summary>
Module VariabiliDatabase

    Public Connection As SqlClient.SqlConnection

    ''' <summary>
    ''' Deletes the row of vTabella with ID vId. The id goes in as a parameter of its own type, so
    ''' a Long matches a bigint ID and a String (clsMODELLI) a text ID.
    ''' </summary>
    Public Sub EliminaRecord(ByVal vTabella As String, ByVal vId As Object)
        Using conn As New SqlConnection(FileConfig)
            Using cmd As New SqlCommand("DELETE FROM " & vTabella & " WHERE ID=@id", conn)
                cmd.Parameters.AddWithValue("@id", vId)
                conn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Deletes the row of vTabella whose text ID is vId, e.g. FILESTORAGE "EXE".
    ''' </summary>
    Public Sub EliminaRecordString(ByVal vTabella As String, ByVal vId As String)
        EliminaRecord(vTabella, vId)
    End Sub

End Module
