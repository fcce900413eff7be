' Stores files as binary content in the FILESTORAGE table and writes them back to disk, keeping
' one record's name, type and extension in private fields. ConnettiDati fills those fields by id,
' and Locate wraps it to report whether the id was found. UploadFile inserts a file's bytes and
' then reloads the metadata through Locate. DownloadFile calls Locate to learn the extension, then
' fetches the content column in a second query and writes it out. Every query shares one
' connection that each method opens and closes, so calls on one instance must not overlap, because
' opening it while already open fails.
Imports System.IO.Compression
Public Class clsFILESTORAGE
    ''' <summary>
    ''' Concatenated into the SELECT and passed to the shared delete helper in Elimina.
    ''' </summary>
    Dim mvarTableName As String = "FILESTORAGE"
    Dim CurrentId As String = ""
    ''' <summary>
    ''' One connection per instance, used by every query here; each method closes it before
    ''' returning.
    ''' </summary>
    Dim connFILESTORAGE As New SqlClient.SqlConnection(Variabili.FileConfig)

    Dim mvarSelezionato As Boolean = False
    Dim mvarID As String = ""
    Dim mvarNOME_FILE As String = ""
    Dim mvarTIPO As String = ""
    Dim mvarESTENSIONE As String = ""

    Public Sub ConnettiDati(vData As String)
        Dim cmd As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=@id", connFILESTORAGE)
        cmd.Parameters.AddWithValue("@id", vData.ToString)
        Dim myReader As SqlClient.SqlDataReader

        ' Fields are cleared first, so when no row matches they stay empty and SELEZIONATO stays
        ' False.
        SvuotaCampi()
        connFILESTORAGE.Open()

        Try
            myReader = cmd.ExecuteReader(CommandBehavior.SingleRow)
        Catch
            ' Closing before rethrowing lets the next call open the connection again.
            connFILESTORAGE.Close()
            Throw
        End Try

        Using (myReader)
            Try
                ' With SingleRow this loop runs at most once.
                Do While myReader.Read()
                    mvarID = myReader("ID")
                    mvarNOME_FILE = myReader("NOME_FILE")
                    mvarTIPO = myReader("TIPO")
                    mvarESTENSIONE = myReader("ESTENSIONE")
                    mvarSelezionato = True
                Loop
            Catch ex As Exception
                ' A read or cast failure, such as a NULL in one of these string columns, leaves
                ' the instance cleared rather than half filled.
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using

        connFILESTORAGE.Close()

    End Sub

    Public ReadOnly Property SELEZIONATO As Boolean
        Get
            SELEZIONATO = mvarSelezionato
        End Get
    End Property

    Public Property ID As String
        Get
            ID = mvarID
        End Get
        Set(value As String)
            mvarID = value
        End Set
    End Property

    Public Property NOME_FILE As String
        Get
            NOME_FILE = mvarNOME_FILE
        End Get
        Set(value As String)
            mvarNOME_FILE = value
        End Set
    End Property

    Public Property TIPO As String
        Get
            TIPO = mvarTIPO
        End Get
        Set(value As String)
            mvarTIPO = value
        End Set
    End Property

    Public Property ESTENSIONE As String
        Get
            ESTENSIONE = mvarESTENSIONE
        End Get
        Set(value As String)
            mvarESTENSIONE = value
        End Set
    End Property

    Public Sub SvuotaCampi()

        mvarID = ""
        mvarNOME_FILE = ""
        mvarTIPO = ""
        mvarESTENSIONE = ""


        mvarSelezionato = False

    End Sub


    Friend Function Locate(ByVal vId As String) As Boolean

        ConnettiDati(vId)

        ' Found only when the ID read back equals vId as a string, e.g. Locate("A1") is True only
        ' if the row's ID is "A1".
        If mvarID = vId Then
            CurrentId = vId
            Locate = True
        Else
            CurrentId = 0

            SvuotaCampi()

            mvarSelezionato = False
            Locate = False

        End If
    End Function

    Public Sub Elimina(xid As String)
        CurrentId = xid
        ' An empty id returns without touching the database or the loaded fields.
        If CurrentId = "" Then Exit Sub

        VariabiliDatabase.EliminaRecordString(mvarTableName, CurrentId)
        SvuotaCampi()

    End Sub

    Public Function Compress(ByVal raw As Byte()) As Byte()
        Using memory As New System.IO.MemoryStream()
            ' The stream is disposed before ToArray, so its final compressed block is flushed into
            ' memory before being read; leaveOpen True keeps memory usable.
            Using gzip As New System.IO.Compression.GZipStream(memory, System.IO.Compression.CompressionMode.Compress, True)
                gzip.Write(raw, 0, raw.Length)
            End Using
            Return memory.ToArray()
        End Using
    End Function

    Public Function DeCompress(ByVal raw As Byte()) As Byte()
        Using memory As New System.IO.MemoryStream(raw)
            Using gzip As New System.IO.Compression.GZipStream(memory, System.IO.Compression.CompressionMode.Decompress)
                Using dest As New System.IO.MemoryStream()
                    ' The input must be GZip data, or reading throws.
                    gzip.CopyTo(dest)
                    Return dest.ToArray()
                End Using
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Salvataggio File in Db
    ''' </summary>
    Friend Function UploadFile(vFile As String, vId As String, vTipo As String) As Boolean
        Dim v1 = System.IO.Path.GetFileNameWithoutExtension(vFile)
        Dim v2 = System.IO.Path.GetExtension(vFile)
        ' For "C:\doc\report.pdf" the name is "report.pdf" and v2 is ".pdf", which becomes "pdf"
        ' below.
        Dim vNomeFile As String = v1 & v2

        ' Drops the leading dot. With no extension v2 is empty and stays empty.
        If Len(v2) > 0 Then v2 = Right(v2, Len(v2) - 1)
        ' The whole file is read before the Try, so a missing or locked file throws to the caller
        ' instead of returning False.
        Dim bytesname As Byte() = System.IO.File.ReadAllBytes(vFile)

        Dim sqlinsert As New SqlClient.SqlCommand
        sqlinsert.Connection = Me.connFILESTORAGE

        Try
            connFILESTORAGE.Open()
            sqlinsert.CommandText = "INSERT INTO FILESTORAGE(id, nome_file, contenuto, tipo, estensione)VALUES(@id, @filename, @content, @tipo, @estensione)"
            sqlinsert.Parameters.Add(New SqlClient.SqlParameter("@id", vId))
            sqlinsert.Parameters.Add(New SqlClient.SqlParameter("@filename", vNomeFile))
            sqlinsert.Parameters.Add(New SqlClient.SqlParameter("@content", bytesname))
            sqlinsert.Parameters.Add(New SqlClient.SqlParameter("@tipo", vTipo))
            sqlinsert.Parameters.Add(New SqlClient.SqlParameter("@estensione", v2))
            ' A duplicate id or any other insert error is caught below and reported as False.
            sqlinsert.ExecuteNonQuery()

            connFILESTORAGE.Close()
            ' Reloads the stored row so the properties match what was inserted.
            Locate(vId)
            Return True

        Catch ex As Exception
            connFILESTORAGE.Close()
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Download File da Db
    ''' </summary>
    Public Function DownloadFile(ByVal vId As String, ByVal vFileDestinazione As String, Optional ByVal vNoEstensione As Boolean = False) As Boolean
        Dim v1 As Byte(), v2 As Byte()

        Try

            Locate(vId)
            ' When no row matches, this block is skipped and the function ends returning False,
            ' the Boolean default.
            If mvarSelezionato Then

                Dim myPath As String = ""
                If vNoEstensione Then
                    myPath = vFileDestinazione
                Else
                    ' E.g. "C:\tmp\preview" with extension "pdf" gives "C:\tmp\preview.pdf".
                    myPath = vFileDestinazione & "." & mvarESTENSIONE
                End If

                ' An existing target is deleted first; if deletion fails the user is told and
                ' nothing is written.
                If System.IO.File.Exists(myPath) Then
                    Try
                        System.IO.File.Delete(myPath)
                    Catch ex As Exception
                        MsgBox("Il file è aperto In maniera esclusiva, impossibile aprirne una seconda copia per l'anteprima", MsgBoxStyle.Critical, Variabili.cApplicationName)
                        Return False
                    End Try

                End If

                ' Locate closed the connection, so it is opened again for the content query.
                connFILESTORAGE.Open()

                Using cmd As New SqlClient.SqlCommand("SELECT CONTENUTO FROM FILESTORAGE WHERE ID=@FN", Me.connFILESTORAGE)
                    cmd.Parameters.AddWithValue("@FN", vId)
                    ' ExecuteScalar returns the CONTENUTO value of the first matching row.
                    v1 = cmd.ExecuteScalar()
                End Using

                v2 = v1

                Try
                    System.IO.File.WriteAllBytes(myPath, v2)
                    connFILESTORAGE.Close()
                    Return True
                Catch ex As Exception
                    connFILESTORAGE.Close()
                    Return False
                End Try

            End If

        Catch ex As Exception
            connFILESTORAGE.Close()
            Return False
        End Try

    End Function


End Class
