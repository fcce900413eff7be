''' <summary>
''' Holds one row of the IMPORTATORI table in private fields that mirror its columns. ConnettiDati
''' and Locate load a row by id into those fields, Registra writes them back with an UPDATE keyed on
''' the current ID, Inserisci adds a row under a caller-supplied id, and Elimina passes deletion to
''' VariabiliDatabase.EliminaRecord. All methods share one connection built from
''' Variabili.FileConfig, which each of them opens before its command and closes afterwards. The
''' usual sequence is Locate, then setting properties, then Registra.
''' </summary>
Public Class clsIMPORTATORI
    Dim mvarTableName As String = "IMPORTATORI"
    ''' <summary>
    ''' Set by Locate and Elimina; only Elimina reads it back here.
    ''' </summary>
    Dim CurrentId As Long = 0
    Dim connIMPORTATORI As New SqlClient.SqlConnection(Variabili.FileConfig)

    ''' <summary>
    ''' True only after a row has actually been read; SvuotaCampi and read errors reset it to False.
    ''' </summary>
    Private mvarSelezionato As Boolean = False

    Private mvarID As Long = 0
    Private mvarIDCODE As String = ""
    Private mvarDESCRIZIONE As String = ""
    Private mvarCODICE As String = ""
    Private mvarATTIVO As Boolean = False

    Private mvarANNOTAZIONI As String = ""

    Public Sub ConnettiDati(ByVal vData As Long)
        Dim SQL As SqlClient.SqlCommand
        ' The id is appended as numeric text, so ConnettiDati(42) queries "where id=42".
        SQL = New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connIMPORTATORI)
        ' Fields are cleared before reading, so an id with no matching row leaves every field at
        ' its default and SELEZIONATO False.
        SvuotaCampi()
        connIMPORTATORI.Open()
        Try
        Using dr As SqlClient.SqlDataReader = SQL.ExecuteReader(CommandBehavior.SingleRow)
            Try
                ' SingleRow limits the loop to at most one record; NULL columns are skipped and
                ' keep the cleared defaults.
                Do While dr.Read()
                    mvarID = dr.Item("ID")
                    If IsDBNull(dr.Item("IDCODE")) = False Then
                        mvarIDCODE = dr.Item("IDCODE")
                    End If
                    If IsDBNull(dr.Item("DESCRIZIONE")) = False Then
                        mvarDESCRIZIONE = dr.Item("DESCRIZIONE")
                    End If
                    If IsDBNull(dr.Item("CODICE")) = False Then
                        mvarCODICE = dr.Item("CODICE")
                    End If
                    If IsDBNull(dr.Item("ATTIVO")) = False Then
                        mvarATTIVO = dr.Item("ATTIVO")
                    End If
                    If IsDBNull(dr.Item("ANNOTAZIONI")) = False Then
                        mvarANNOTAZIONI = dr.Item("ANNOTAZIONI")
                    End If
                    mvarSelezionato = True
                Loop
            Catch ex As Exception
                ' A failure partway through the read wipes any fields already copied, so the
                ' object never holds half a row.
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            ' Runs whether reading succeeds or throws, returning the shared connection to closed
            ' for the next method.
            connIMPORTATORI.Close()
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
        Set(value As Long)
            mvarID = value
        End Set
    End Property

    Public Property IDCODE() As String
        Get
            IDCODE = mvarIDCODE
        End Get
        Set(value As String)
            mvarIDCODE = value
        End Set
    End Property

    Public Property DESCRIZIONE() As String
        Get
            DESCRIZIONE = mvarDESCRIZIONE
        End Get
        Set(value As String)
            mvarDESCRIZIONE = value
        End Set
    End Property

    Public Property CODICE() As String
        Get
            CODICE = mvarCODICE
        End Get
        Set(value As String)
            mvarCODICE = value
        End Set
    End Property

    Public Property ATTIVO() As Boolean
        Get
            ATTIVO = mvarATTIVO
        End Get
        Set(value As Boolean)
            mvarATTIVO = value
        End Set
    End Property

    Public Property ANNOTAZIONI() As String
        Get
            ANNOTAZIONI = mvarANNOTAZIONI
        End Get
        Set(value As String)
            mvarANNOTAZIONI = value
        End Set
    End Property

    Public Sub SvuotaCampi()
        mvarID = 0
        mvarIDCODE = ""
        mvarDESCRIZIONE = ""
        mvarCODICE = ""
        mvarATTIVO = False
        mvarANNOTAZIONI = ""
        mvarSelezionato = False
    End Sub

    Public Sub Registra()
        Dim sqlString As String = String.Empty
        ' Only the ID is concatenated; the other values go in as parameters, and the statement
        ' targets whichever rows have ID equal to mvarID.
        sqlString = sqlString & "UPDATE  " & mvarTableName.ToString & " SET IDCODE=@colIDCODE, DESCRIZIONE=@colDESCRIZIONE, CODICE=@colCODICE, ATTIVO=@colATTIVO, ANNOTAZIONI=@colANNOTAZIONI WHERE ID=" & mvarID.ToString

        Dim sqlComm As New SqlClient.SqlCommand()
        sqlComm.Connection = connIMPORTATORI
        sqlComm.CommandType = CommandType.Text
        sqlComm.CommandText = sqlString
        With sqlComm
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colCODICE", mvarCODICE)
            .Parameters.AddWithValue("@colATTIVO", mvarATTIVO)
            .Parameters.AddWithValue("@colANNOTAZIONI", mvarANNOTAZIONI)
        End With
        Try
            ' Errors are shown in a message box instead of being raised, so the caller receives no
            ' failure signal.
            connIMPORTATORI.Open()
            sqlComm.ExecuteNonQuery()
            connIMPORTATORI.Close()
        Catch exc As Exception
            MessageBox.Show(exc.Message.ToString, "Error Messag")
        Finally
            connIMPORTATORI.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Success is judged by comparing the loaded mvarID with the requested id; Locate(7) with no
    ''' row 7 leaves mvarID at 0, so 0 differs from 7 and the result is False.
    ''' </summary>
    Friend Function Locate(ByVal vId As Long) As Boolean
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
    ''' The new row's ID comes from the caller (default 0); the result is Vid on success and 0 after
    ''' an error.
    ''' </summary>
    Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
        Dim sqlString As String = String.Empty
        sqlString = sqlString & "INSERT INTO " & mvarTableName.ToString & " ([ID], [IDCODE], [DESCRIZIONE], [CODICE], [ATTIVO], [ANNOTAZIONI]) "
        sqlString = sqlString & " VALUES (@colID, @colIDCODE, @colDESCRIZIONE, @colCODICE, @colATTIVO, @colANNOTAZIONI) "
        Dim sqlComm As New SqlClient.SqlCommand()
        sqlComm.Connection = connIMPORTATORI
        sqlComm.CommandType = CommandType.Text
        sqlComm.CommandText = sqlString
        With sqlComm
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colCODICE", mvarCODICE)
            .Parameters.AddWithValue("@colATTIVO", mvarATTIVO)
            .Parameters.AddWithValue("@colANNOTAZIONI", mvarANNOTAZIONI)
        End With
        Try
            connIMPORTATORI.Open()
            sqlComm.ExecuteNonQuery()
            connIMPORTATORI.Close()
            ' mvarID changes only after the insert has succeeded, so a later Registra updates the
            ' new row.
            mvarID = Vid
            Inserisci = mvarID
        Catch exc As Exception
            MessageBox.Show(exc.Message.ToString, "Error Message")
            Inserisci = 0
        Finally
            connIMPORTATORI.Close()
        End Try
    End Function

    ''' <summary>
    ''' An id of 0 is ignored; otherwise the record is deleted and the fields are cleared.
    ''' </summary>
    Public Sub Elimina(ByVal xid As Long)
        CurrentId = xid
        If CurrentId <> 0 Then
            VariabiliDatabase.EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If
    End Sub


End Class
