''' <summary>
''' Loads one row of the ELABORAZIONI table into private fields, exposes them as properties for
''' editing, and writes them back. ConnettiDati reads a row by ID and sets SELEZIONATO. Registra
''' updates the row whose ID is in the ID field, Inserisci adds a new row from the current fields,
''' and Elimina deletes one through EliminaRecord. Seleziona and SelezionaPronte show
''' frmSelezionaEsportazioni as a dialog and load the ID it returns. Every database method opens the
''' one shared connection and closes it before returning, so calls on one instance must not overlap.
''' </summary>
Public Class clsELABORAZIONI
  ''' <summary>
  ''' Used in every SQL statement and passed to EliminaRecord, so the table is named in one place.
  ''' </summary>
  Private mvarTableName As String = "ELABORAZIONI"
  Private CurrentId As Long = 0

  ''' <summary>
  ''' Shared by all methods of the instance; because it is opened per call, a second Open while
  ''' another call holds it open would throw.
  ''' </summary>
  Private connELABORAZIONI As New SqlClient.SqlConnection(FileConfig)

  ''' <summary>
  ''' True only after ConnettiDati has read a row without error; SvuotaCampi and a cancelled dialog
  ''' reset it.
  ''' </summary>
  Private mvarSelezionato As Boolean = False
  Private mvarID As Long = 0
  ''' <summary>
  ''' The 1/1/1900 value is the empty date that SvuotaCampi restores, and Inserisci or Registra
  ''' write it as is if DATA was never set.
  ''' </summary>
  Private mvarDATA As Date = #1/1/1900#
  Private mvarDESCRIZIONE As String = ""
  Private mvarCE As Boolean = False
  Private mvarSP As Boolean = False
  Private mvarIDCODE As String = ""


  ''' <summary>
  ''' Clears the fields first, so an ID with no row leaves every field at its default and
  ''' SELEZIONATO False. Errors from Open or ExecuteReader are not caught here and reach the caller;
  ''' when ExecuteReader fails, the Finally still closes the connection.
  ''' </summary>
  Public Sub ConnettiDati(ByVal vData As Long)
    Dim comm As SqlClient.SqlCommand = New SqlClient.SqlCommand("Select * from " + mvarTableName + " where id=" & vData.ToString, connELABORAZIONI)

    SvuotaCampi()

    connELABORAZIONI.Open()
    Try

    Using reader As SqlClient.SqlDataReader = comm.ExecuteReader(CommandBehavior.SingleRow)
      Try
        ' SingleRow returns at most one row, so this loop body runs once or not at all.
        While reader.Read
          mvarID = reader.Item("ID")

          mvarDATA = reader.Item("DATA")

          mvarDESCRIZIONE = reader.Item("DESCRIZIONE")

          mvarCE = reader.Item("CE")

          mvarSP = reader.Item("SP")

          mvarIDCODE = reader.Item("IDCODE")

          mvarSelezionato = True
        End While
      Catch ex As Exception
        ' A conversion failure on any column, such as a DBNull assigned to a String field, would
        ' leave a half-filled record; the fields are reset so nothing partial is exposed.
        SvuotaCampi()
        mvarSelezionato = False
      End Try

    End Using
    Finally
      connELABORAZIONI.Close()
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

  Property DATA() As Date
    Get
      DATA = mvarDATA
    End Get

    Set(ByVal Value As Date)
      mvarDATA = Value
    End Set
  End Property

  Property DESCRIZIONE() As String
    Get
      DESCRIZIONE = mvarDESCRIZIONE
    End Get

    Set(ByVal Value As String)
      mvarDESCRIZIONE = Value
    End Set
  End Property

  Property CE() As Boolean
    Get
      CE = mvarCE
    End Get

    Set(ByVal Value As Boolean)
      mvarCE = Value
    End Set
  End Property

  Property SP() As Boolean
    Get
      SP = mvarSP
    End Get

    Set(ByVal Value As Boolean)
      mvarSP = Value
    End Set
  End Property

  Property IDCODE() As String
    Get
      IDCODE = mvarIDCODE
    End Get

    Set(ByVal Value As String)
      mvarIDCODE = Value
    End Set
  End Property

  ''' <summary>
  ''' Restores the same defaults as the field initializers, including the 1/1/1900 date.
  ''' </summary>
  Sub SvuotaCampi()
    mvarID = 0
    mvarDATA = #1/1/1900#
    mvarDESCRIZIONE = ""
    mvarCE = False
    mvarSP = False
    mvarIDCODE = ""
    mvarSelezionato = False
  End Sub

  ''' <summary>
  ''' Writes the current fields to the row matching mvarID. If no row has that ID, nothing is
  ''' changed and no error appears. Errors are shown in a message box and are not rethrown, so
  ''' callers cannot tell whether the update succeeded.
  ''' </summary>
  Sub Registra()
    Dim SQLSTRING As String = String.Empty

    SQLSTRING = SQLSTRING + "UPDATE  " + mvarTableName.ToString + " SET DATA=@colDATA, DESCRIZIONE=@colDESCRIZIONE, CE=@colCE, SP=@colSP, IDCODE=@colIDCODE WHERE ID=" + mvarID.ToString

    Dim cmd As New SqlClient.SqlCommand()
    cmd.Connection = connELABORAZIONI
    cmd.CommandType = CommandType.Text
    cmd.CommandText = SQLSTRING

    With cmd
      .Parameters.AddWithValue("@colDATA", mvarDATA)
      .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
      .Parameters.AddWithValue("@colCE", mvarCE)
      .Parameters.AddWithValue("@colSP", mvarSP)
      .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
    End With

    Try
      connELABORAZIONI.Open()
      cmd.ExecuteNonQuery()
      connELABORAZIONI.Close()
    Catch ex As Exception
      MessageBox.Show(ex.Message.ToString, "Error Messag")
    Finally
      connELABORAZIONI.Close()
    End Try
  End Sub

  ''' <summary>
  ''' Returns True only when the loaded ID equals the requested one. For example, with no row 42,
  ''' ConnettiDati leaves mvarID at 0, 0 differs from 42, and the result is False with all fields
  ''' cleared.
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
  ''' Inserts the current fields as a new row and returns its ID, or 0 on failure after showing the
  ''' error. On failure mvarID keeps its old value. SELEZIONATO is not changed by inserting.
  ''' </summary>
  Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
    ' A nonzero Vid is used unchanged as the new row's ID, so the caller must supply one not
    ' already in the table.
    If Vid = 0 Then Vid = xSys.GetNextTicket(0)

    Dim SQLSTRING As String = String.Empty

    SQLSTRING = SQLSTRING + "INSERT INTO " + mvarTableName.ToString + " ([ID], [DATA], [DESCRIZIONE], [CE], [SP], [IDCODE]) "

    SQLSTRING = SQLSTRING + " VALUES (@colID, @colDATA, @colDESCRIZIONE, @colCE, @colSP, @colIDCODE) "

    Dim cmd As New SqlClient.SqlCommand()
    cmd.Connection = connELABORAZIONI
    cmd.CommandType = CommandType.Text
    cmd.CommandText = SQLSTRING

    With cmd
      .Parameters.AddWithValue("@colID", Vid)
      .Parameters.AddWithValue("@colDATA", mvarDATA)
      .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
      .Parameters.AddWithValue("@colCE", mvarCE)
      .Parameters.AddWithValue("@colSP", mvarSP)
      .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
    End With

    Try
      connELABORAZIONI.Open()
      cmd.ExecuteNonQuery()
      connELABORAZIONI.Close()
      ' mvarID is updated only after the insert succeeds, so a later Registra targets the new row.
      mvarID = Vid
      Return mvarID
    Catch ex As Exception
      MessageBox.Show(ex.Message.ToString, "Error Message")
      Return 0
    Finally
      connELABORAZIONI.Close()
    End Try
  End Function

  ''' <summary>
  ''' An xid of 0 does nothing. Otherwise the row is deleted and the loaded fields are cleared, even
  ''' when they held a different row than xid.
  ''' </summary>
  Sub Elimina(ByVal xid As Long)
    CurrentId = xid
    If CurrentId <> 0 Then
      EliminaRecord(mvarTableName, CurrentId)
      SvuotaCampi()
    End If
  End Sub

  ''' <summary>
  ''' A positive vIdAzienda is passed to the dialog and its company button is disabled so the user
  ''' cannot change it. A Tag of "C" leads to loading the dialog's Id; anything else only clears the
  ''' flag.
  ''' </summary>
  Public Sub Seleziona(Optional ByVal vIdAzienda As Long = 0)
    Dim myFrom As New frmSelezionaEsportazioni

    If vIdAzienda > 0 Then
      myFrom.ID_AZIENDA = vIdAzienda
      myFrom.btnAzienda.Enabled = False
    End If

    myFrom.ShowDialog()

    If myFrom.Tag Is "C" Then
      ConnettiDati(myFrom.Id)
    Else
      ' Only the flag is cleared, so the fields still hold whatever record was loaded before the
      ' dialog opened.
      mvarSelezionato = False
    End If
    myFrom.Dispose()
  End Sub

  ''' <summary>
  ''' Needs a positive vIdAzienda: with 0 or less it clears the fields and returns without showing
  ''' the dialog. Otherwise the dialog is limited by SOLOPRONTE and, when vBloccaAzienda is True, by
  ''' BLOCCAAZIENDA.
  ''' </summary>
  Public Sub SelezionaPronte(ByVal vIdAzienda As Long, Optional ByVal vBloccaAzienda As Boolean = False)
    Dim myFrom As New frmSelezionaEsportazioni

    If vIdAzienda > 0 Then
      myFrom.SOLOPRONTE = True
      If vBloccaAzienda Then myFrom.BLOCCAAZIENDA = True
      myFrom.ID_AZIENDA = vIdAzienda
      myFrom.btnAzienda.Enabled = False
    Else
      SvuotaCampi()
      myFrom.Dispose()
      Exit Sub
    End If

    myFrom.ShowDialog()

    If myFrom.Tag Is "C" Then
      ConnettiDati(myFrom.Id)
    Else
      mvarSelezionato = False
    End If
    myFrom.Dispose()
  End Sub
End Class
