' Maps one row of the PREVISIONALI_TRIB_DATI table, keyed by ID, onto private fields exposed as
' properties. ConnettiDati and Locate load a row into the fields, Inserisci and Registra write the
' fields back as a new or existing row, and Elimina deletes by key and then clears the fields.
' ConnettiDati, Registra and Inserisci share the one connection held in a field, opening it for a
' single command and closing it again, so calls on one instance must not overlap. SvuotaCampi
' returns every field to its default and SELEZIONATO to False.
Imports System.Data.SqlClient
Public Class clsPREVISIONALI_TRIB_DATI
    Private mvarTableName As String = "PREVISIONALI_TRIB_DATI"

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Key last set by Locate or Elimina; Locate puts it back to 0 when the record is not found.
    ''' </summary>
    Private CurrentId As Long = 0
    ''' <summary>
    ''' Uses Variabili.FileConfig as the connection string; it is created once per instance, and
    ''' ConnettiDati, Registra and Inserisci each reopen it and close it in their Finally block.
    ''' </summary>
    Dim connPREVISIONALI_TRIB_DATI As New SqlClient.SqlConnection(Variabili.FileConfig)

    Public Sub ConnettiDati(ByVal vData As Long)
        Dim cmdSql As System.Data.SqlClient.SqlCommand
        Dim rsData As SqlClient.SqlDataReader
        ' The key is joined into the text, so only the row whose ID equals vData can match.
        cmdSql = New System.Data.SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connPREVISIONALI_TRIB_DATI)
        ' Clearing first means that when no row matches, the fields stay at their defaults and
        ' SELEZIONATO stays False.
        SvuotaCampi()
        ' Open sits outside the Try, so a failure to connect reaches the caller instead of the
        ' inner Catch.
        connPREVISIONALI_TRIB_DATI.Open()
        Try
        ' SingleRow asks the provider for one row, and the loop sets SELEZIONATO True only once a
        ' row has been read.
        rsData = cmdSql.ExecuteReader(CommandBehavior.SingleRow)
        Using rsData
            Try
                Do While rsData.Read()
                    ' Values are converted implicitly to the field types; a NULL column or an
                    ' out-of-range value throws, and the Catch below turns that into cleared
                    ' fields.
                    mvarID = rsData("ID")
                    mvarID_PREVISIONALE_TRIB = rsData("ID_PREVISIONALE_TRIB")
                    mvarID_AZIENDA = rsData("ID_AZIENDA")
                    mvarANNO = rsData("ANNO")
                    mvarMESE = rsData("MESE")
                    mvarDATA = rsData("DATA")
                    mvarQUOTA_CAPITALE = rsData("QUOTA_CAPITALE")
                    mvarSAN_INT = rsData("SAN_INT")

                    mvarSelezionato = True
                Loop
            Catch ex As Exception
                ' A read or conversion error leaves the instance empty, as if no row existed.
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            connPREVISIONALI_TRIB_DATI.Close()
        End Try
    End Sub

    ''' <summary>
    ''' True only after ConnettiDati has read a row; SvuotaCampi sets it back to False.
    ''' </summary>
    Private mvarSelezionato As Boolean = False
    Public ReadOnly Property SELEZIONATO As Boolean
        Get
            SELEZIONATO = mvarSelezionato
        End Get
    End Property

    Private mvarID As Long = 0
    Public Property ID() As Long
        Get
            ID = mvarID
        End Get
        Set(ByVal Value As Long)
            mvarID = Value
        End Set
    End Property

    Private mvarID_PREVISIONALE_TRIB As Long = 0
    Public Property ID_PREVISIONALE_TRIB() As Long
        Get
            ID_PREVISIONALE_TRIB = mvarID_PREVISIONALE_TRIB
        End Get
        Set(ByVal Value As Long)
            mvarID_PREVISIONALE_TRIB = Value
        End Set
    End Property

    Private mvarID_AZIENDA As Long = 0
    Public Property ID_AZIENDA() As Long
        Get
            ID_AZIENDA = mvarID_AZIENDA
        End Get
        Set(ByVal Value As Long)
            mvarID_AZIENDA = Value
        End Set
    End Property

    Private mvarANNO As Short = 0
    Public Property ANNO() As Short
        Get
            ANNO = mvarANNO
        End Get
        Set(ByVal Value As Short)
            mvarANNO = Value
        End Set
    End Property

    Private mvarMESE As String = ""
    Public Property MESE() As String
        Get
            MESE = mvarMESE
        End Get
        Set(ByVal Value As String)
            mvarMESE = Value
        End Set
    End Property

    Private mvarDATA As Integer = 0
    Public Property DATA() As Integer
        Get
            DATA = mvarDATA
        End Get
        Set(ByVal Value As Integer)
            mvarDATA = Value
        End Set
    End Property

    Private mvarQUOTA_CAPITALE As Decimal = 0
    Public Property QUOTA_CAPITALE() As Decimal
        Get
            QUOTA_CAPITALE = mvarQUOTA_CAPITALE
        End Get
        Set(ByVal Value As Decimal)
            mvarQUOTA_CAPITALE = Value
        End Set
    End Property

    Private mvarSAN_INT As Decimal = 0
    Public Property SAN_INT() As Decimal
        Get
            SAN_INT = mvarSAN_INT
        End Get
        Set(ByVal Value As Decimal)
            mvarSAN_INT = Value
        End Set
    End Property


''' <summary>
''' Restores each field's declared default; called before loading, after a failed Locate and after a
''' delete.
''' </summary>
Public Sub SvuotaCampi()
        mvarID = 0
        mvarID_PREVISIONALE_TRIB = 0
        mvarID_AZIENDA = 0
        mvarANNO = 0
        mvarMESE = ""
        mvarDATA = 0
        mvarQUOTA_CAPITALE = 0
        mvarSAN_INT = 0
        mvarSelezionato = False
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''
    'aggiornamento del record corrente
    '''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Registra()
        Dim sSql As String = String.Empty
        ' Every column except ID is written from the fields, and the row is picked by the current
        ' mvarID: after Locate(42) succeeds the statement ends WHERE ID=42, while after
        ' SvuotaCampi it targets ID=0.
        sSql = sSql & "UPDATE  " & mvarTableName.ToString & " SET " & _
            "ID_PREVISIONALE_TRIB=@colID_PREVISIONALE_TRIB, " & _
            "ID_AZIENDA=@colID_AZIENDA, " & _
            "ANNO=@colANNO, " & _
            "MESE=@colMESE, " & _
            "DATA=@colDATA, " & _
            "QUOTA_CAPITALE=@colQUOTA_CAPITALE, " & _
            "SAN_INT=@colSAN_INT WHERE ID=" & mvarID.ToString
        Dim cmdUpt As SqlCommand = New SqlCommand()
        cmdUpt.Connection = connPREVISIONALI_TRIB_DATI
        cmdUpt.CommandType = CommandType.Text
        cmdUpt.CommandText = sSql
        With cmdUpt
            .Parameters.AddWithValue("@colID_PREVISIONALE_TRIB", mvarID_PREVISIONALE_TRIB)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colANNO", mvarANNO)
            .Parameters.AddWithValue("@colMESE", mvarMESE)
            .Parameters.AddWithValue("@colDATA", mvarDATA)
            .Parameters.AddWithValue("@colQUOTA_CAPITALE", mvarQUOTA_CAPITALE)
            .Parameters.AddWithValue("@colSAN_INT", mvarSAN_INT)
        End With
        Try
            connPREVISIONALI_TRIB_DATI.Open()
            cmdUpt.ExecuteNonQuery()
            connPREVISIONALI_TRIB_DATI.Close()
        Catch EX As Exception
            ' The error is shown to the user and not rethrown, so the caller gets no sign that the
            ' update failed.
            MessageBox.Show(EX.Message.ToString, "Error Messag")
        Finally
            connPREVISIONALI_TRIB_DATI.Close()
        End Try
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''
    'se Id non esiste in archivio 
    '''''''''''''''''''''''''''''''''''''''''''''''''
    Friend Function Locate(ByVal vId As Long) As Boolean
        ConnettiDati(vId)
        ' ConnettiDati sets SELEZIONATO only when a row is read, so checking it together with
        ' mvarID tells whether the record exists.
        If mvarSelezionato AndAlso mvarID = vId Then
            ' The found key is kept in CurrentId; when the record is not found, CurrentId goes
            ' back to 0 below.
            CurrentId = vId
            Return True
        Else
            CurrentId = 0
            'azzera struttura
            SvuotaCampi()
            mvarSelezionato = False
            Return False
        End If
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''
    'fa una insert nella tabella dei dati
    '''''''''''''''''''''''''''''''''''''''''''''''''
    Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
        ' With no key given, one is taken from Variabili.xSys.GetNextTicket(0); a key passed by
        ' the caller is used as it is.
        If Vid = 0 Then Vid = Variabili.xSys.GetNextTicket(0)
        Dim sSql As String = String.Empty
        ' The other columns come from the fields, so the properties must be set before the call.
        sSql = sSql & "INSERT INTO " & mvarTableName.ToString & " ([ID], [ID_PREVISIONALE_TRIB], [ID_AZIENDA], [ANNO], [MESE], [DATA], [QUOTA_CAPITALE], [SAN_INT]) "
        sSql = sSql & " VALUES (@colID, @colID_PREVISIONALE_TRIB, @colID_AZIENDA, @colANNO, @colMESE, @colDATA, @colQUOTA_CAPITALE, @colSAN_INT) "
        Dim cmdUpt As SqlCommand = New SqlCommand()
        cmdUpt.Connection = connPREVISIONALI_TRIB_DATI
        cmdUpt.CommandType = CommandType.Text
        cmdUpt.CommandText = sSql

        With cmdUpt
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colID_PREVISIONALE_TRIB", mvarID_PREVISIONALE_TRIB)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colANNO", mvarANNO)
            .Parameters.AddWithValue("@colMESE", mvarMESE)
            .Parameters.AddWithValue("@colDATA", mvarDATA)
            .Parameters.AddWithValue("@colQUOTA_CAPITALE", mvarQUOTA_CAPITALE)
            .Parameters.AddWithValue("@colSAN_INT", mvarSAN_INT)
        End With
        Try
            connPREVISIONALI_TRIB_DATI.Open()
            cmdUpt.ExecuteNonQuery()
            connPREVISIONALI_TRIB_DATI.Close()
            ' mvarID changes only after the insert succeeds; on failure it keeps its earlier
            ' value.
            mvarID = Vid
            Return mvarID
        Catch EX As Exception
            ' The error is shown and swallowed; a return of 0 is the caller's only sign of
            ' failure.
            MessageBox.Show(EX.Message.ToString, "Error Message")
            Return 0
        Finally
            connPREVISIONALI_TRIB_DATI.Close()
        End Try
    End Function
    '''''''''''''''''''''''''''''''''''''''''''''''''
    'cancella il record corrispondente alla chiave
    '''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Elimina(ByVal xid As Long)
        ' A key of 0 returns at once, without deleting or clearing anything.
        CurrentId = xid
        If CurrentId = 0 Then
            Exit Sub
        End If
        'elimina  record
        EliminaRecord(mvarTableName, CurrentId)
        ' After the delete the fields are cleared, so SELEZIONATO becomes False and ID becomes 0.
        SvuotaCampi()
    End Sub

End Class
