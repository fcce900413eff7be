' Holds one row of the TIPOLOGIA_MODELLI table in private fields and syncs it with SQL Server
' through a per-instance connection built from FileConfig. It follows the same flow as the other
' record classes: ConnettiDati loads by ID, Registra updates, Inserisci inserts and reloads,
' Elimina deletes through VariabiliDatabase. Seleziona adds a picker dialog whose chosen ID is
' passed to ConnettiDati. Each database method opens and closes the shared connection itself.
Imports System.Data.SqlClient
Public Class clsTIPOLOGIA_MODELLI
    Private mvarTableName As String = "TIPOLOGIA_MODELLI"
    Private CurrentId As Long = 0
    Private connTIPOLOGIA_MODELLI As New SqlConnection(FileConfig)
    ''' <summary>
    ''' True only after ConnettiDati has read a row.
    ''' </summary>
    Private mvarSelezionato As Boolean = False
    Private mvarID As Long = 0
    Private mvarDESCRIZIONE As String = ""
    Private mvarTIPOLOGIA As String = ""
    Private mvarEXCEL As Boolean = False
    Private mvarALIMENTABILI As Boolean = False
	''' <summary>
	''' Fields are cleared before the query, so an ID with no row leaves them empty and SELEZIONATO
	''' False.
	''' </summary>
	Public Sub ConnettiDati(ByVal vData As Long)
		Dim xCmd As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connTIPOLOGIA_MODELLI)
		SvuotaCampi()
		connTIPOLOGIA_MODELLI.Open()
		Try
		' Only the reading is caught; errors from Open or ExecuteReader reach the caller.
		Using xRead As SqlClient.SqlDataReader = xCmd.ExecuteReader(CommandBehavior.SingleRow)
			Try
				While xRead.Read()
					mvarID = xRead("ID")
					mvarDESCRIZIONE = xRead("DESCRIZIONE")
					mvarTIPOLOGIA = xRead("TIPOLOGIA")
					mvarEXCEL = xRead("EXCEL")
					mvarALIMENTABILI = xRead("ALIMENTABILI")
					mvarSelezionato = True
				End While
			Catch ex As Exception
				SvuotaCampi()
				mvarSelezionato = False
			End Try
		End Using
		Finally
			connTIPOLOGIA_MODELLI.Close()
		End Try
	End Sub
	''' <summary>
	''' Shows the picker modally; a Tag of "C" means a choice was confirmed and its Id is loaded,
	''' while any other Tag leaves the fields as they were but sets SELEZIONATO to False.
	''' </summary>
	Public Sub Seleziona(Optional ByVal vIdPrecedente As Long = 0)
		Using xfrmSeleziona As New frmSelezionaTIPOLOGIA_MODELLI
		xfrmSeleziona.ShowDialog()
		If xfrmSeleziona.Tag Is "C" Then
			ConnettiDati(xfrmSeleziona.Id)
		Else
			mvarSelezionato = False
		End If
		End Using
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
		Set(ByVal value As Long)
			mvarID = value
		End Set
	End Property
	Public Property [DESCRIZIONE]() As String
		Get
			[DESCRIZIONE] = mvarDESCRIZIONE
		End Get
		Set(ByVal value As String)
			mvarDESCRIZIONE = value
		End Set
	End Property
	Public Property [TIPOLOGIA]() As String
		Get
			[TIPOLOGIA] = mvarTIPOLOGIA
		End Get
		Set(ByVal value As String)
			mvarTIPOLOGIA = value
		End Set
	End Property
	Public Property [EXCEL]() As Boolean
		Get
			[EXCEL] = mvarEXCEL
		End Get
		Set(ByVal value As Boolean)
			mvarEXCEL = value
		End Set
	End Property
	Public Property [ALIMENTABILI]() As Boolean
		Get
			[ALIMENTABILI] = mvarALIMENTABILI
		End Get
		Set(ByVal value As Boolean)
			mvarALIMENTABILI = value
		End Set
	End Property
	''' <summary>
	''' The Boolean fields are set from 0, which converts to False.
	''' </summary>
	Public Sub SvuotaCampi()
		mvarID = 0
		mvarDESCRIZIONE = ""
		mvarTIPOLOGIA = ""
		mvarEXCEL = 0
		mvarALIMENTABILI = 0
		mvarSelezionato = False
	End Sub
	''' <summary>
	''' Updates the row matching mvarID; an ID with no row changes nothing, and errors only produce
	''' a message box.
	''' </summary>
	Public Sub Registra()
		Dim SQLCmd As String = String.Empty
		SQLCmd = SQLCmd & "UPDATE  " & mvarTableName.ToString & " SET " & _
		"DESCRIZIONE=@colDESCRIZIONE, " & _
		"TIPOLOGIA=@colTIPOLOGIA, " & _
		"EXCEL=@colEXCEL, " & _
		"ALIMENTABILI=@colALIMENTABILI " & "WHERE ID=" & mvarID.ToString
		Dim xObjCmd As New SqlClient.SqlCommand
		xObjCmd.Connection = connTIPOLOGIA_MODELLI
		xObjCmd.CommandType = CommandType.Text
		xObjCmd.CommandText = SQLCmd
		With xObjCmd
			.Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
			.Parameters.AddWithValue("@colTIPOLOGIA", mvarTIPOLOGIA)
			.Parameters.AddWithValue("@colEXCEL", mvarEXCEL)
			.Parameters.AddWithValue("@colALIMENTABILI", mvarALIMENTABILI)
		End With
		Try
			connTIPOLOGIA_MODELLI.Open()
			xObjCmd.ExecuteNonQuery()
			connTIPOLOGIA_MODELLI.Close()
		Catch ex As Exception
			MessageBox.Show(ex.Message.ToString, "Error Messag")
		Finally
			connTIPOLOGIA_MODELLI.Close()
		End Try
	End Sub
	''' <summary>
	''' Returns True when ConnettiDati loaded a row with this ID; for vId = 0 the cleared ID also
	''' matches, so it returns True with SELEZIONATO False.
	''' </summary>
	Friend Function Locate(ByVal vId As Long) As Boolean
		Me.ConnettiDati(vId)
		If mvarID = vId Then
			CurrentId = vId
			Return True
		Else
			CurrentId = 0
			Me.SvuotaCampi()
			mvarSelezionato = False
			Return False
		End If
	End Function
	''' <summary>
	''' A Vid of 0 draws a new ID from xSys.GetNextTicket. On success the row is reloaded and its ID
	''' returned; on error a message is shown and 0 returned, with Finally closing the connection in
	''' both cases.
	''' </summary>
	Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
		If Vid = 0 Then
			Vid = xSys.GetNextTicket(0)
		End If
		Dim SQLCmd As String = String.Empty
		SQLCmd = SQLCmd & "INSERT INTO " & mvarTableName.ToString & " ([ID], [DESCRIZIONE], [TIPOLOGIA], [EXCEL], [ALIMENTABILI]) "
		SQLCmd &= " VALUES (@colID, @colDESCRIZIONE, @colTIPOLOGIA, @colEXCEL, @colALIMENTABILI) "
		Dim xObjCmd As New SqlClient.SqlCommand
		xObjCmd.Connection = connTIPOLOGIA_MODELLI
		xObjCmd.CommandType = CommandType.Text
		xObjCmd.CommandText = SQLCmd
		With xObjCmd
			.Parameters.AddWithValue("@colID", Vid)
			.Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
			.Parameters.AddWithValue("@colTIPOLOGIA", mvarTIPOLOGIA)
			.Parameters.AddWithValue("@colEXCEL", mvarEXCEL)
			.Parameters.AddWithValue("@colALIMENTABILI", mvarALIMENTABILI)
		End With
		Try
			connTIPOLOGIA_MODELLI.Open()
			xObjCmd.ExecuteNonQuery()
			connTIPOLOGIA_MODELLI.Close()
            ' Closing first is required because ConnettiDati opens the same connection itself.
            ConnettiDati(Vid)
            Return mvarID
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
			Return 0
		Finally
			connTIPOLOGIA_MODELLI.Close()
		End Try
	End Function
	''' <summary>
	''' An ID of 0 is ignored; otherwise EliminaRecord removes the row and the fields are cleared.
	''' </summary>
	Public Sub Elimina(ByVal xid As Long)
		CurrentId = xid
		If CurrentId <> 0 Then
			VariabiliDatabase.EliminaRecord(mvarTableName, CurrentId)
			Me.SvuotaCampi()
		End If
	End Sub
End Class
