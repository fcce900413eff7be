''' <summary>
''' Maps one row of SYS_PACKAGES_LISTA (ID, HWID, ID_PACKAGE) onto private fields, using its own
''' SqlConnection built from Variabili.FileConfig. Locate calls ConnettiDati to read a row by ID and
''' checks whether it was found; the properties expose the values for editing. Registra writes them
''' back with a parameterised UPDATE keyed on mvarID, and Inserisci adds a new row under a given or
''' newly allocated ID. Elimina removes a row through EliminaRecord and then clears the fields.
''' </summary>
Public Class clsSYS_PACKAGES_LISTA
    Private mvarTableName As String = "SYS_PACKAGES_LISTA"
    ''' <summary>
    ''' Holds the id from the last Locate or Elimina; 0 when nothing is current.
    ''' </summary>
    Private CurrentId As Long = 0
    Private connSYS_PACKAGES_LISTA As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection(Variabili.FileConfig)
    ''' <summary>
    ''' Becomes True only when ConnettiDati actually reads a row.
    ''' </summary>
    Private mvarSelezionato As Boolean = False

    Private mvarID As Long = 0
    Private mvarHWID As String = ""
    Private mvarID_PACKAGE As Long = 0

    Public Sub ConnettiDati(ByVal vData As Long)
        Dim cmd As New System.Data.SqlClient.SqlCommand("Select * from " & _
                                         mvarTableName & " where id=" & vData.ToString, _
                                         connSYS_PACKAGES_LISTA)
        ' Resetting before the query guarantees that stale values from an earlier row never
        ' survive a lookup that finds nothing.
        SvuotaCampi()
        connSYS_PACKAGES_LISTA.Open()
        Try
        ' With SingleRow the reader yields no more than one row.
        Using reader As System.Data.SqlClient.SqlDataReader = cmd.ExecuteReader(CommandBehavior.SingleRow)
            With reader
                Try
                    Do While .Read()
                        mvarID = .Item("ID")
                        ' NULL HWID or ID_PACKAGE leaves "" or 0 in place rather than failing the
                        ' cast.
                        If Not IsDBNull(.Item("HWID")) Then
                            mvarHWID = .Item("HWID")
                        End If
                        If Not IsDBNull(.Item("ID_PACKAGE")) Then
                            mvarID_PACKAGE = .Item("ID_PACKAGE")
                        End If

                        mvarSelezionato = True
                    Loop
                Catch ex As Exception
                    ' If any column fails to convert, everything read so far is discarded and the
                    ' object reports no selection.
                    SvuotaCampi()
                    mvarSelezionato = False
                End Try
            End With
        End Using
        Finally
            ' Closes even when the reader throws; an Open failure above the Try is not covered and
            ' goes straight to the caller.
            connSYS_PACKAGES_LISTA.Close()
        End Try
    End Sub

    Public ReadOnly Property SELEZIONATO() As Boolean
        Get
            SELEZIONATO = mvarSelezionato
        End Get
    End Property
    Public Property ID() As Long
        Get
            ID = mvarID
        End Get
        Set(ByVal value As Long)
            mvarID = value
        End Set
    End Property
    Public Property HWID() As String
        Get
            HWID = mvarHWID
        End Get
        Set(ByVal value As String)
            mvarHWID = value
        End Set
    End Property
    Public Property ID_PACKAGE() As Long
        Get
            ID_PACKAGE = mvarID_PACKAGE
        End Get
        Set(ByVal value As Long)
            mvarID_PACKAGE = value
        End Set
    End Property
    Public Sub SvuotaCampi()

        mvarID = 0
        mvarHWID = ""
        mvarID_PACKAGE = 0

        mvarSelezionato = False
    End Sub
    Public Sub Registra()
        Dim SQL_String As String = String.Empty
        SQL_String &= "UPDATE  " & mvarTableName.ToString() & " SET "
        SQL_String &= "HWID=@colHWID, "
        SQL_String &= "ID_PACKAGE=@colID_PACKAGE "
        ' The key comes from mvarID, so load or insert a row before calling this; with mvarID 0
        ' only a row whose ID is 0 would change.
        SQL_String &= "WHERE ID=" & mvarID.ToString()

        Dim cmd As New SqlClient.SqlCommand()
        cmd.Connection = connSYS_PACKAGES_LISTA
        cmd.CommandType = System.Data.CommandType.Text
        cmd.CommandText = SQL_String
        With cmd
            .Parameters.AddWithValue("@colHWID", mvarHWID)
            .Parameters.AddWithValue("@colID_PACKAGE", mvarID_PACKAGE)
        End With

        ' Execute the command and save changes to the database
        Try
            connSYS_PACKAGES_LISTA.Open()
            cmd.ExecuteNonQuery()
            ' The connection is closed here and again in Finally; closing twice is harmless.
            connSYS_PACKAGES_LISTA.Close()
        Catch ex As Exception
            ' Failures are only displayed, not returned or rethrown.
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        Finally
            connSYS_PACKAGES_LISTA.Close()
        End Try

    End Sub

    Friend Function Locate(ByVal vId As Long) As Boolean
        ConnettiDati(vId)
        ' A row not found leaves mvarID at 0 after ConnettiDati, so for any nonzero vId the
        ' comparison fails and the fields are cleared again.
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


    Friend Function Inserisci(Optional Vid As Long = 0) As Long
        If Vid = 0 Then
            ' Without an explicit id, the next value from xSys.GetNextTicket(0) becomes the new
            ' row's ID.
            Vid = xSys.GetNextTicket(0)
        End If

        Dim SQL_String As String = String.Empty
        SQL_String &= "INSERT INTO " & mvarTableName.ToString() & " "
        SQL_String &= "([ID], [HWID], [ID_PACKAGE]) "
        SQL_String &= " VALUES (@colID, @colHWID, @colID_PACKAGE) "

        Dim cmd As New SqlClient.SqlCommand()
        cmd.Connection = connSYS_PACKAGES_LISTA
        cmd.CommandType = System.Data.CommandType.Text
        cmd.CommandText = SQL_String
        With cmd
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colHWID", mvarHWID)
            .Parameters.AddWithValue("@colID_PACKAGE", mvarID_PACKAGE)
        End With

        ' Execute the command and save changes to the database
        Try
            connSYS_PACKAGES_LISTA.Open()
            cmd.ExecuteNonQuery()
            connSYS_PACKAGES_LISTA.Close()

            ' Recorded only on success, so the object then points at the inserted row for Registra
            ' or Elimina.
            mvarID = Vid
            Inserisci = mvarID
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
            ' 0 is the failure result; a caller should test for it before using the id.
            Inserisci = 0
        Finally
            connSYS_PACKAGES_LISTA.Close()
        End Try
    End Function

    Public Sub Elimina(ByVal xid As Long)
        CurrentId = xid
        ' Zero is treated as "no row" and skipped; CurrentId is still set to it.
        If Not (CurrentId = 0) Then
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If
    End Sub
End Class
