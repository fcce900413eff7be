''' <summary>
''' Loads one row of the ELABORAZIONI_RIGHE table, holding the IDs ID_ELABORAZIONE and ID_BPE_PC and
''' four Decimal amounts, and writes it back. ConnettiDati fills the fields by ID and sets
''' SELEZIONATO. The properties let callers change the fields, then Registra updates the row named
''' by ID or Inserisci adds a new one. Elimina deletes through EliminaRecord. ID_ELABORAZIONE and
''' the amounts are stored and written exactly as given; nothing here checks them against each other
''' or another table. Every database method opens and closes the one shared connection, so calls on
''' an instance must not overlap.
''' </summary>
Public Class clsELABORAZIONI_RIGHE
  ''' <summary>
  ''' Named once here and used by every query and by EliminaRecord.
  ''' </summary>
  Private mvarTableName As String = "ELABORAZIONI_RIGHE"
  Private CurrentId As Long = 0

  ''' <summary>
  ''' Opened and closed inside each method; an overlapping call on the same instance would fail at
  ''' Open.
  ''' </summary>
  Private connELABORAZIONI_RIGHE As New SqlClient.SqlConnection(FileConfig)

  ''' <summary>
  ''' True only after ConnettiDati has read a row without error.
  ''' </summary>
  Private mvarSelezionato As Boolean = False
  Private mvarID As Long = 0
  Private mvarID_ELABORAZIONE As Long = 0
  Private mvarID_BPE_PC As Long = 0
  Private mvarIMPORTO As Decimal = 0
  Private mvarVALORE As Decimal = 0
  Private mvarDARE As Decimal = 0
  Private mvarAVERE As Decimal = 0


  ''' <summary>
  ''' Clears the fields before reading, so a missing ID leaves zeros and SELEZIONATO False. Open and
  ''' ExecuteReader errors propagate to the caller.
  ''' </summary>
  Public Sub ConnettiDati(ByVal vData As Long)
    Dim comm As SqlClient.SqlCommand = New SqlClient.SqlCommand("Select * from " + mvarTableName + " where id=" & vData.ToString, connELABORAZIONI_RIGHE)

    SvuotaCampi()

    connELABORAZIONI_RIGHE.Open()
    Try

    ' With SingleRow the loop runs at most once.
    Using reader As SqlClient.SqlDataReader = comm.ExecuteReader(CommandBehavior.SingleRow)
      Try
        While reader.Read
          mvarID = reader.Item("ID")

          mvarID_ELABORAZIONE = reader.Item("ID_ELABORAZIONE")

          mvarID_BPE_PC = reader.Item("ID_BPE_PC")

          mvarIMPORTO = reader.Item("IMPORTO")

          mvarVALORE = reader.Item("VALORE")

          mvarDARE = reader.Item("DARE")

          mvarAVERE = reader.Item("AVERE")

          mvarSelezionato = True
        End While
      Catch ex As Exception
        ' A column that cannot convert, such as a DBNull into a Decimal field, would leave a
        ' partial record, so everything is reset.
        SvuotaCampi()
        mvarSelezionato = False
      End Try

    End Using
    Finally
      connELABORAZIONI_RIGHE.Close()
    End Try
  End Sub

  Public ReadOnly Property SELEZIONATO() As Boolean
    Get
      SELEZIONATO = mvarSelezionato
    End Get
  End Property

  Property ID() As Long
    Get
      ID = mvarID
    End Get

    Set(ByVal Value As Long)
      mvarID = Value
    End Set
  End Property

  Property ID_ELABORAZIONE() As Long
    Get
      ID_ELABORAZIONE = mvarID_ELABORAZIONE
    End Get

    Set(ByVal Value As Long)
      mvarID_ELABORAZIONE = Value
    End Set
  End Property

  Property ID_BPE_PC() As Long
    Get
      ID_BPE_PC = mvarID_BPE_PC
    End Get

    Set(ByVal Value As Long)
      mvarID_BPE_PC = Value
    End Set
  End Property

  Property IMPORTO() As Decimal
    Get
      IMPORTO = mvarIMPORTO
    End Get

    Set(ByVal Value As Decimal)
      mvarIMPORTO = Value
    End Set
  End Property

  Property VALORE() As Decimal
    Get
      VALORE = mvarVALORE
    End Get

    Set(ByVal Value As Decimal)
      mvarVALORE = Value
    End Set
  End Property

  Property DARE() As Decimal
    Get
      DARE = mvarDARE
    End Get

    Set(ByVal Value As Decimal)
      mvarDARE = Value
    End Set
  End Property

  Property AVERE() As Decimal
    Get
      AVERE = mvarAVERE
    End Get

    Set(ByVal Value As Decimal)
      mvarAVERE = Value
    End Set
  End Property

  ''' <summary>
  ''' Resets every field to zero, matching the initializers, and clears the flag.
  ''' </summary>
  Sub SvuotaCampi()
    mvarID = 0
    mvarID_ELABORAZIONE = 0
    mvarID_BPE_PC = 0
    mvarIMPORTO = 0
    mvarVALORE = 0
    mvarDARE = 0
    mvarAVERE = 0
    mvarSelezionato = False
  End Sub

  ''' <summary>
  ''' Updates the row matching mvarID with the current fields. A missing row changes nothing and
  ''' raises no error. Exceptions are shown in a message box and not rethrown.
  ''' </summary>
  Sub Registra()
    Dim SQLSTRING As String = String.Empty

    SQLSTRING = SQLSTRING + "UPDATE  " + mvarTableName.ToString + " SET ID_ELABORAZIONE=@colID_ELABORAZIONE, ID_BPE_PC=@colID_BPE_PC, IMPORTO=@colIMPORTO, VALORE=@colVALORE, DARE=@colDARE, AVERE=@colAVERE WHERE ID=" + mvarID.ToString

    Dim cmd As New SqlClient.SqlCommand()
    cmd.Connection = connELABORAZIONI_RIGHE
    cmd.CommandType = CommandType.Text
    cmd.CommandText = SQLSTRING

    With cmd
      .Parameters.AddWithValue("@colID_ELABORAZIONE", mvarID_ELABORAZIONE)
      .Parameters.AddWithValue("@colID_BPE_PC", mvarID_BPE_PC)
      .Parameters.AddWithValue("@colIMPORTO", mvarIMPORTO)
      .Parameters.AddWithValue("@colVALORE", mvarVALORE)
      .Parameters.AddWithValue("@colDARE", mvarDARE)
      .Parameters.AddWithValue("@colAVERE", mvarAVERE)
    End With

    Try
      connELABORAZIONI_RIGHE.Open()
      cmd.ExecuteNonQuery()
      connELABORAZIONI_RIGHE.Close()
    Catch ex As Exception
      MessageBox.Show(ex.Message.ToString, "Error Messag")
    Finally
      connELABORAZIONI_RIGHE.Close()
    End Try
  End Sub

  ''' <summary>
  ''' Succeeds only when the loaded ID equals vId. For example, for a missing row 7, mvarID stays 0,
  ''' so it returns False and clears the fields.
  ''' </summary>
  Friend Function Locate(ByVal vId As Long) As Boolean
    ConnettiDati(vId)
    If mvarID = vId Then
      CurrentId = vId
      Return True
    Else
      CurrentId = 0
      SvuotaCampi()
      mvarSelezionato = False
      Return False
    End If
  End Function

  ''' <summary>
  ''' Vid of 0 takes its ID from xSys.GetNextTicket(0); any other value is inserted as given.
  ''' Returns the new ID, or 0 after showing the error.
  ''' </summary>
  Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
    If Vid = 0 Then Vid = xSys.GetNextTicket(0)

    Dim SQLSTRING As String = String.Empty

    SQLSTRING = SQLSTRING + "INSERT INTO " + mvarTableName.ToString + " ([ID], [ID_ELABORAZIONE], [ID_BPE_PC], [IMPORTO], [VALORE], [DARE], [AVERE]) "

    SQLSTRING = SQLSTRING + " VALUES (@colID, @colID_ELABORAZIONE, @colID_BPE_PC, @colIMPORTO, @colVALORE, @colDARE, @colAVERE) "

    Dim cmd As New SqlClient.SqlCommand()
    cmd.Connection = connELABORAZIONI_RIGHE
    cmd.CommandType = CommandType.Text
    cmd.CommandText = SQLSTRING

    With cmd
      .Parameters.AddWithValue("@colID", Vid)
      .Parameters.AddWithValue("@colID_ELABORAZIONE", mvarID_ELABORAZIONE)
      .Parameters.AddWithValue("@colID_BPE_PC", mvarID_BPE_PC)
      .Parameters.AddWithValue("@colIMPORTO", mvarIMPORTO)
      .Parameters.AddWithValue("@colVALORE", mvarVALORE)
      .Parameters.AddWithValue("@colDARE", mvarDARE)
      .Parameters.AddWithValue("@colAVERE", mvarAVERE)
    End With

    Try
      connELABORAZIONI_RIGHE.Open()
      cmd.ExecuteNonQuery()
      connELABORAZIONI_RIGHE.Close()
      ' Set only after a successful insert, so the instance then refers to the new row for
      ' Registra.
      mvarID = Vid
      Return mvarID
    Catch ex As Exception
      MessageBox.Show(ex.Message.ToString, "Error Message")
      Return 0
    Finally
      connELABORAZIONI_RIGHE.Close()
    End Try
  End Function

  ''' <summary>
  ''' Does nothing for 0. Otherwise it deletes the row and clears the fields, whichever row they
  ''' held.
  ''' </summary>
  Sub Elimina(ByVal xid As Long)
    CurrentId = xid
    If CurrentId <> 0 Then
      EliminaRecord(mvarTableName, CurrentId)
      SvuotaCampi()
    End If
  End Sub
End Class
