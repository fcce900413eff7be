''' <summary>
''' Holds one row of the LICENZE_AUTORIZZATI table (ID, IDCODE, CODICEGUID, UTENZA) and moves it to
''' and from the database. ConnettiDati and Locate load a row by ID, and Registra updates the row
''' whose ID is mvarID. Inserisci adds a row from the current fields, and Elimina deletes a row by
''' ID. All methods share one connection opened and closed around each command, and each load starts
''' by clearing the fields through SvuotaCampi.
''' </summary>
Public Class clsLICENZE_AUTORIZZATI

    Dim mvarTableName As String = "LICENZE_AUTORIZZATI"
    Dim CurrentId As Long = 0
    ''' <summary>
    ''' A shared connection built from the FileConfig connection string, which every method opens
    ''' and closes around one command.
    ''' </summary>
    Dim connLICENZE_AUTORIZZATI As New SqlClient.SqlConnection(FileConfig)

    ''' <summary>
    ''' True only after a row has been read by ConnettiDati.
    ''' </summary>
    Dim mvarSelezionato As Boolean = False
    Dim mvarID As Long = 0
    Dim mvarIDCODE As String = ""
    Dim mvarCODICEGUID As String = ""
    Dim mvarUTENZA As String = ""

    ''' <summary>
    ''' Loads the row with ID vData. The fields are cleared first, so no match leaves them empty and
    ''' unselected. A text column that is NULL is skipped and keeps its empty string, instead of
    ''' failing the cast.
    ''' </summary>
    Public Sub ConnettiDati(ByVal vData As Long)
        Dim cmdSQL As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connLICENZE_AUTORIZZATI)
        SvuotaCampi()
        connLICENZE_AUTORIZZATI.Open()
        Using reader As SqlClient.SqlDataReader = _
            cmdSQL.ExecuteReader(CommandBehavior.SingleRow)
            ' A read error clears all fields and unselects the record.
            Try
                ' Read fields 
                Do While reader.Read()
                    mvarID = reader("ID")
                    If Not IsDBNull(reader("IDCODE")) Then
                        mvarIDCODE = reader("IDCODE")
                    End If
                    If Not IsDBNull(reader("CODICEGUID")) Then
                        mvarCODICEGUID = reader("CODICEGUID")
                    End If
                    If Not IsDBNull(reader("UTENZA")) Then
                        mvarUTENZA = reader("UTENZA")
                    End If
                    mvarSelezionato = True
                Loop
            Catch ex As Exception
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        connLICENZE_AUTORIZZATI.Close()
    End Sub

    Public ReadOnly Property SELEZIONATO() As Boolean
        Get
            SELEZIONATO = mvarSelezionato
        End Get
    End Property

    Public Property [ID]() As Long
        Get
            [ID] = mvarID
        End Get
        Set(ByVal Value As Long)
            mvarID = Value
        End Set
    End Property

    Public Property [IDCODE]() As String
        Get
            [IDCODE] = mvarIDCODE
        End Get
        Set(ByVal Value As String)
            mvarIDCODE = Value
        End Set
    End Property

    Public Property [CODICEGUID]() As String
        Get
            [CODICEGUID] = mvarCODICEGUID
        End Get
        Set(ByVal Value As String)
            mvarCODICEGUID = Value
        End Set
    End Property

    Public Property [UTENZA]() As String
        Get
            [UTENZA] = mvarUTENZA
        End Get
        Set(ByVal Value As String)
            mvarUTENZA = Value
        End Set
    End Property

    ''' <summary>
    ''' Resets the fields to 0 and empty strings and unselects the record. It runs before each load
    ''' and after failed lookups and deletes.
    ''' </summary>
    Public Sub SvuotaCampi()
        mvarID = 0
        mvarIDCODE = ""
        mvarCODICEGUID = ""
        mvarUTENZA = ""
        mvarSelezionato = False
    End Sub

    ''' <summary>
    ''' Writes IDCODE, CODICEGUID and UTENZA to the row whose ID is mvarID, so a row must be loaded,
    ''' or ID set, first. Errors only appear in a message box.
    ''' </summary>
    Public Sub Registra()
        Dim sSQL As String = String.Empty
        sSQL = sSQL + "UPDATE  " + mvarTableName.ToString + " " + _
          "SET IDCODE=@colIDCODE, CODICEGUID=@colCODICEGUID, UTENZA=@colUTENZA " + _
          "WHERE ID=" & mvarID.ToString
        Dim cmdSQL As New SqlClient.SqlCommand
        cmdSQL.Connection = connLICENZE_AUTORIZZATI
        cmdSQL.CommandType = CommandType.Text
        cmdSQL.CommandText = sSQL
        With cmdSQL

            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colCODICEGUID", mvarCODICEGUID)
            .Parameters.AddWithValue("@colUTENZA", mvarUTENZA)
        End With
        Try
            connLICENZE_AUTORIZZATI.Open()
            cmdSQL.ExecuteNonQuery()
            connLICENZE_AUTORIZZATI.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        End Try
    End Sub

    ''' <summary>
    ''' Succeeds when the loaded ID equals vId. Otherwise it clears the fields and sets CurrentId to
    ''' 0.
    ''' </summary>
    Friend Function Locate(vId As Long) As Boolean
        ConnettiDati(vId)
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

    ''' <summary>
    ''' Inserts the current fields as a new row, taking an ID from xSys.GetNextTicket(0) when Vid is
    ''' 0. It returns that ID, or 0 after showing the error.
    ''' </summary>
    Friend Function Inserisci(Optional Vid As Long = 0) As Long
        If Vid = 0 Then Vid = xSys.GetNextTicket(0)
        Dim sSQL As String = String.Empty
        sSQL = sSQL + "INSERT INTO " + mvarTableName.ToString + " " + _
            "([ID], [IDCODE], [CODICEGUID], [UTENZA])" + _
            " "
        sSQL = sSQL + " VALUES (@colID, @colIDCODE, @colCODICEGUID, @colUTENZA) "
        Dim cmdSQL As New SqlClient.SqlCommand
        cmdSQL.Connection = connLICENZE_AUTORIZZATI
        cmdSQL.CommandType = CommandType.Text
        cmdSQL.CommandText = sSQL
        With cmdSQL
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colCODICEGUID", mvarCODICEGUID)
            .Parameters.AddWithValue("@colUTENZA", mvarUTENZA)
        End With
        Try
            connLICENZE_AUTORIZZATI.Open()
            cmdSQL.ExecuteNonQuery()
            connLICENZE_AUTORIZZATI.Close()
            ' The row is not reloaded, so only mvarID changes. The other fields already hold what
            ' was inserted, and SELEZIONATO is left as it was.
            mvarID = Vid
            Return mvarID
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Deletes the row with ID xid through EliminaRecord and clears the fields, and an xid of 0
    ''' does nothing. No confirmation is asked and no message is shown.
    ''' </summary>
    Public Sub Elimina(xid As Long)

        CurrentId = xid
        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If
    End Sub

End Class
