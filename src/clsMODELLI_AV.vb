' Holds one row of the MODELLI_AV table in private fields and moves it to and from SQL Server over
' a per-instance connection built from FileConfig. ConnettiDati loads a row by ID, Registra writes
' the fields back with an UPDATE, Inserisci adds a row and reloads it, and Elimina passes deletion
' to VariabiliDatabase. Aggiorna rebuilds the rows for the current license code from the MODELLI
' table, using VerificaLicenzaModello to set LICENZA on each copy. Each database method opens the
' shared connection itself and closes it before returning, so a call made while another holds it
' open would fail on Open.
Imports System.Data.SqlClient
Public Class clsMODELLI_AV
    Private mvarTableName As String = "MODELLI_AV"
    ''' <summary>
    ''' Set by Locate and Elimina to the ID they last handled; a failed Locate resets it to 0.
    ''' </summary>
    Private CurrentId As Long = 0
    Private connMODELLI_AV As New SqlConnection(FileConfig)
    ''' <summary>
    ''' True only after ConnettiDati has read a row; cleared by SvuotaCampi.
    ''' </summary>
    Private mvarSelezionato As Boolean = False
    Private mvarID As Long = 0
    Private mvarIDCODE As String = ""
	Private mvarCODICE As String = ""
	''' <summary>
	''' 1/1/1900 stands for an empty date here and is restored by SvuotaCampi.
	''' </summary>
	Private mvarDATA As Date = #1/1/1900#
	Private mvarDESCRIZIONE As String = ""
	Private mvarVERSIONE As String = ""
	Private mvarNOME_FILE As String = ""
	Private mvarLICENZA As Boolean = False
	Private mvarTIPOLOGIA As String = ""
	Private mvarALIMENTABILE As Boolean = False
	Private mvarEXCEL As Boolean = False
    ''' <summary>
    ''' Fields are cleared before the query, so when no row has this ID they keep their empty values
    ''' and SELEZIONATO stays False; Locate relies on this by comparing mvarID with the requested
    ''' ID.
    ''' </summary>
    Public Sub ConnettiDati(ByVal vData As Long)
        Dim xCmd As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connMODELLI_AV)
        Me.SvuotaCampi()
        connMODELLI_AV.Open()
        Try
        ' SingleRow lets the provider return at most one row, so the loop body runs at most once.
        Using xRead As SqlClient.SqlDataReader = xCmd.ExecuteReader(CommandBehavior.SingleRow)
            Try
                While xRead.Read()
                    ' Each column is converted implicitly to the field type; a NULL or
                    ' unconvertible value throws and is caught below.
                    mvarID = xRead("ID")
                    mvarIDCODE = xRead("IDCODE")
                    mvarCODICE = xRead("CODICE")
                    mvarDATA = xRead("DATA")
                    mvarDESCRIZIONE = xRead("DESCRIZIONE")
                    mvarVERSIONE = xRead("VERSIONE")
                    mvarNOME_FILE = xRead("NOME_FILE")
                    mvarLICENZA = xRead("LICENZA")
                    mvarTIPOLOGIA = xRead("TIPOLOGIA")
                    mvarALIMENTABILE = xRead("ALIMENTABILE")
                    mvarEXCEL = xRead("EXCEL")
                    mvarSelezionato = True
                End While
            Catch ex As Exception
                ' A failed read leaves no half-filled row behind, since every field is wiped.
                ' Errors from ExecuteReader are not caught here and reach the caller after Finally
                ' closes the connection.
                Me.SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            connMODELLI_AV.Close()
        End Try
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
	Public Property [IDCODE]() As String
		Get
			[IDCODE] = mvarIDCODE
		End Get
		Set(ByVal value As String)
			mvarIDCODE = value
		End Set
	End Property
	Public Property [CODICE]() As String
		Get
			[CODICE] = mvarCODICE
		End Get
		Set(ByVal value As String)
			mvarCODICE = value
		End Set
	End Property
	Public Property [DATA]() As Date
		Get
			[DATA] = mvarDATA
		End Get
		Set(ByVal value As Date)
			mvarDATA = value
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
	Public Property [VERSIONE]() As String
		Get
			[VERSIONE] = mvarVERSIONE
		End Get
		Set(ByVal value As String)
			mvarVERSIONE = value
		End Set
	End Property
	Public Property [NOME_FILE]() As String
		Get
			[NOME_FILE] = mvarNOME_FILE
		End Get
		Set(ByVal value As String)
			mvarNOME_FILE = value
		End Set
	End Property
	Public Property [LICENZA]() As Boolean
		Get
			[LICENZA] = mvarLICENZA
		End Get
		Set(ByVal value As Boolean)
			mvarLICENZA = value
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
	Public Property [ALIMENTABILE]() As Boolean
		Get
			[ALIMENTABILE] = mvarALIMENTABILE
		End Get
		Set(ByVal value As Boolean)
			mvarALIMENTABILE = value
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
    ''' <summary>
    ''' The Boolean fields are set from 0, which Visual Basic converts to False.
    ''' </summary>
    Public Sub SvuotaCampi()
        mvarID = 0
        mvarIDCODE = ""
		mvarCODICE = ""
		mvarDATA = #1/1/1900#
		mvarDESCRIZIONE = ""
		mvarVERSIONE = ""
		mvarNOME_FILE = ""
		mvarLICENZA = 0
		mvarTIPOLOGIA = ""
		mvarALIMENTABILE = 0
		mvarEXCEL = 0
		mvarSelezionato = False
    End Sub
    ''' <summary>
    ''' Updates the row whose ID equals mvarID with all other fields as parameters; if no row has
    ''' that ID nothing changes and no error is raised. Database errors are shown in a message box
    ''' and not rethrown, and the Sub returns nothing.
    ''' </summary>
    Public Sub Registra()
        Dim SQLCmd As String = String.Empty
        SQLCmd = SQLCmd & "UPDATE  " & mvarTableName.ToString & " SET " & _
        "IDCODE=@colIDCODE, " & _
		"CODICE=@colCODICE, " & _
		"DATA=@colDATA, " & _
		"DESCRIZIONE=@colDESCRIZIONE, " & _
		"VERSIONE=@colVERSIONE, " & _
		"NOME_FILE=@colNOME_FILE, " & _
		"LICENZA=@colLICENZA, " & _
		"TIPOLOGIA=@colTIPOLOGIA, " & _
		"ALIMENTABILE=@colALIMENTABILE, " & _
		"EXCEL=@colEXCEL " & "WHERE ID=" & mvarID.ToString
        Dim xObjCmd As New SqlClient.SqlCommand
        xObjCmd.Connection = connMODELLI_AV
        xObjCmd.CommandType = CommandType.Text
        xObjCmd.CommandText = SQLCmd
        With xObjCmd
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
			.Parameters.AddWithValue("@colCODICE", mvarCODICE)
			.Parameters.AddWithValue("@colDATA", mvarDATA)
			.Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
			.Parameters.AddWithValue("@colVERSIONE", mvarVERSIONE)
			.Parameters.AddWithValue("@colNOME_FILE", mvarNOME_FILE)
			.Parameters.AddWithValue("@colLICENZA", mvarLICENZA)
			.Parameters.AddWithValue("@colTIPOLOGIA", mvarTIPOLOGIA)
			.Parameters.AddWithValue("@colALIMENTABILE", mvarALIMENTABILE)
			.Parameters.AddWithValue("@colEXCEL", mvarEXCEL)
		End With
		Try
			connMODELLI_AV.Open()
			xObjCmd.ExecuteNonQuery()
			connMODELLI_AV.Close()
		Catch ex As Exception
			MessageBox.Show(ex.Message.ToString, "Error Messag")
		Finally
			connMODELLI_AV.Close()
		End Try
	End Sub
	''' <summary>
	''' Loads the row through ConnettiDati and returns True when the loaded ID matches. With vId = 0
	''' the cleared mvarID also equals 0, so it returns True while SELEZIONATO stays False.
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
	''' A Vid of 0 draws a new ID from xSys.GetNextTicket. On success the row is read back, so the
	''' fields then hold what the database stored and the result is that row's ID; on error a
	''' message is shown and 0 is returned.
	''' </summary>
	Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
		If Vid = 0 Then
			Vid = xSys.GetNextTicket(0)
		End If
		Dim SQLCmd As String = String.Empty
		SQLCmd = SQLCmd & "INSERT INTO " & mvarTableName.ToString & " ([ID], [IDCODE], [CODICE], [DATA], [DESCRIZIONE], [VERSIONE], [NOME_FILE], [LICENZA], [TIPOLOGIA], [ALIMENTABILE], [EXCEL]) "
		SQLCmd &= " VALUES (@colID, @colIDCODE, @colCODICE, @colDATA, @colDESCRIZIONE, @colVERSIONE, @colNOME_FILE, @colLICENZA, @colTIPOLOGIA, @colALIMENTABILE, @colEXCEL) "
		Dim xObjCmd As New SqlClient.SqlCommand
		xObjCmd.Connection = connMODELLI_AV
		xObjCmd.CommandType = CommandType.Text
		xObjCmd.CommandText = SQLCmd
		With xObjCmd
			.Parameters.AddWithValue("@colID", Vid)
			.Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
			.Parameters.AddWithValue("@colCODICE", mvarCODICE)
			.Parameters.AddWithValue("@colDATA", mvarDATA)
			.Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
			.Parameters.AddWithValue("@colVERSIONE", mvarVERSIONE)
			.Parameters.AddWithValue("@colNOME_FILE", mvarNOME_FILE)
			.Parameters.AddWithValue("@colLICENZA", mvarLICENZA)
			.Parameters.AddWithValue("@colTIPOLOGIA", mvarTIPOLOGIA)
			.Parameters.AddWithValue("@colALIMENTABILE", mvarALIMENTABILE)
			.Parameters.AddWithValue("@colEXCEL", mvarEXCEL)
		End With
		Try
			connMODELLI_AV.Open()
			xObjCmd.ExecuteNonQuery()
			connMODELLI_AV.Close()
            ' The connection must be closed first because ConnettiDati opens it again itself, and
            ' opening an already open SqlConnection throws.
            ConnettiDati(Vid)
            Return mvarID
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
			connMODELLI_AV.Close()
			Return 0
		End Try
	End Function
	''' <summary>
	''' An ID of 0 does nothing; otherwise the row goes through VariabiliDatabase.EliminaRecord and
	''' the fields are cleared.
	''' </summary>
	Public Sub Elimina(ByVal xid As Long)
		CurrentId = xid
		If CurrentId <> 0 Then
			VariabiliDatabase.EliminaRecord(mvarTableName, CurrentId)
			Me.SvuotaCampi()
		End If
	End Sub
    ''' <summary>
    ''' Decides from global option flags whether a model code is licensed. With opzPianoOro True
    ''' every code passes except DEVAJH1, which still needs xAppPianoConti. Otherwise codes starting
    ''' with SP follow opzModelliSpecializzati, listed codes follow their own flags, and any other
    ''' code gets False. Example: opzPianoOro False, opzModelliSpecializzati True, code "SP12" gives
    ''' True, while an unlisted code gives False.
    ''' </summary>
    Friend Function VerificaLicenzaModello(vIdModello As String) As Boolean
        Dim xRitorno As Boolean = False
        Select Case opzPianoOro
            Case False
                ' Mid returns fewer characters for a code shorter than two, so short codes simply
                ' fail this test.
                If Mid(vIdModello, 1, 2) = "SP" Then
                    If opzModelliSpecializzati Then
                        xRitorno = True
                    End If
                Else
                    Select Case vIdModello
						Case "GMHTURK" : If opzBudgetAnnuale Then xRitorno = True '--- Budget Annuale
						Case "Q378TYY" : If opzMonitoraggioAziendaProduzione Then xRitorno = True '--- Monitoraggio
						Case "DEVAJH1" : If xAppPianoConti Then xRitorno = True '--- Piano dei Conti o Mastrino Artigiani
						Case "AFHTYRR" : If opzChekupAziendale Then xRitorno = True '--- Check Up
						Case "AFHDYRR" : If opzChekupCommessa Then xRitorno = True '--- Check Up Commessa
						Case "AFHZZGG", "MPBI001" : If opzChekupAziendale Or opzCheckpAziendaleConsuntivo Then xRitorno = True '--- Check Up Aziendale
						Case "AFGUUIY" : If opzSemplificata Then xRitorno = True '--- Simulazione Semplificata
						Case "AB3RRTY" : If opzSemplificata Or opzBudgetTesoreria Then xRitorno = True '--- Simulazione Semplificata con Tesoreria
						Case "ALMGHI", "MPBI002" : If opzPianoIndustriale Then xRitorno = True '--- Piano Industriale
						Case "ADRTWWD" : If opzValutazioneAzienda Then xRitorno = True '--- Valutazione Azienda
						Case "AGGURIK" : If opzBilancioAbbreviato Then xRitorno = True '--- Bilancio Abbreviato
						Case "MG001" : If opzConsolidato Then xRitorno = True '--- Consolidato
                        Case "AQHWYR" : If opzCheckupMensile Then xRitorno = True '--- Check Up Mensile
                        Case "AFHTMWS" : If opzMonitoraggioAziendale Then xRitorno = True
                    End Select
                End If
            Case True
                If vIdModello = "DEVAJH1" And Not xAppPianoConti Then
                    xRitorno = False
                Else
                    xRitorno = True
				End If
        End Select
        Return xRitorno
    End Function
	''' <summary>
	''' Deletes every MODELLI_AV row for the current license code, then copies each MODELLI row, in
	''' DESCRIZIONE order, into a new row under that code. Because Inserisci reloads each insert,
	''' the fields end up holding the last copied row, and an insert error shows a message while the
	''' loop goes on.
	''' </summary>
	Public Sub Aggiorna()
		' Single quotes in the code are doubled so the SQL literal stays intact.
		EseguiSql("DELETE FROM MODELLI_AV WHERE IDCODE='" & Replace(xAppIDCODELicenza, "'", "''") & "'")
		Dim xDtm As New DataTable
		RiempiDataTable(xDtm, "SELECT * FROM MODELLI ORDER BY DESCRIZIONE")
		For Each Rec As DataRow In xDtm.Rows
			SvuotaCampi()
			' The ID is drawn here, so Inserisci receives a nonzero value and does not draw
			' another.
			Me.ID = xSys.GetNextTicket(0)
			Me.IDCODE = xAppIDCODELicenza
			' The source row's ID becomes CODICE, and this is the value VerificaLicenzaModello
			' checks against its codes.
			Me.CODICE = Rec("ID")
			Me.DATA = Rec("DATA")
			Me.DESCRIZIONE = Rec("DESCRIZIONE")
			Me.VERSIONE = Rec("VERSIONE")
			Me.NOME_FILE = Rec("NOME_FILE")
			Me.TIPOLOGIA = Rec("TIPOLOGIA")
			Me.ALIMENTABILE = Rec("ALIMENTABILE")
			Me.EXCEL = Rec("EXCEL")
			Me.LICENZA = VerificaLicenzaModello(Me.CODICE)
			Me.Inserisci(Me.ID)
		Next
	End Sub
End Class
