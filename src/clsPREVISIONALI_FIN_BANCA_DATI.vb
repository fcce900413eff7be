''' <summary>
''' Holds one row of the PREVISIONALI_FIN_BANCA_DATI table in private fields that the public
''' properties read and write. ConnettiDati clears the fields and loads a row by id, and Locate
''' wraps it to report whether that id was found. Registra writes the fields back over the row whose
''' ID is in mvarID, Inserisci adds them as a new row, and Elimina removes a row through
''' EliminaRecord. Every method uses the single SqlConnection created with the object, opening it
''' before its command and closing it afterwards, so calls on one instance must not overlap.
''' </summary>
Public Class clsPREVISIONALI_FIN_BANCA_DATI

	Private mvarTableName As String = "PREVISIONALI_FIN_BANCA_DATI"
	''' <summary>
	''' Set by Locate to the found id or to 0, and by Elimina to the id it was given.
	''' </summary>
	Private CurrentId As Long = 0
	''' <summary>
	''' One connection for the whole object; each method opens it and closes it again.
	''' </summary>
	Private connPREVISIONALI_FIN_BANCA_DATI As New SqlClient.SqlConnection(FileConfig)

	''' <summary>
	''' True only after ConnettiDati has copied a row; SvuotaCampi resets it to False.
	''' </summary>
	Private mvarSelezionato As Boolean = False

	'local copy
	Private mvarID As Long = 0
	Private mvarID_PREVISIONALE_FIN_BANCA As Long = 0
	Private mvarID_AZIENDA As Long = 0
	Private mvarANNO As Short = 0
	Private mvarMESE As String = ""
	Private mvarDATA As Integer = 0
	Private mvarQUOTA_CAPITALE As Decimal = 0
	Private mvarONERI_FINANZIARI As Decimal = 0

	Public Sub ConnettiDati(ByVal vData As Long)
		Dim cm As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connPREVISIONALI_FIN_BANCA_DATI)
		' Clearing before the read means an id with no row leaves every field at its default and
		' SELEZIONATO False.
		SvuotaCampi()
		connPREVISIONALI_FIN_BANCA_DATI.Open()
		Try
		Using dr As SqlClient.SqlDataReader = cm.ExecuteReader(CommandBehavior.SingleRow)
			Try
				' Each row read overwrites the fields, so the values kept are those of the last
				' row returned.
				Do While dr.Read()
					mvarID = CLng(dr("ID"))
					mvarID_PREVISIONALE_FIN_BANCA = CLng(dr("ID_PREVISIONALE_FIN_BANCA"))
					mvarID_AZIENDA = CLng(dr("ID_AZIENDA"))
					mvarANNO = CShort(dr("ANNO"))
					mvarMESE = CStr(dr("MESE"))
					mvarDATA = CInt(dr("DATA"))
					mvarQUOTA_CAPITALE = CDec(dr("QUOTA_CAPITALE"))
					mvarONERI_FINANZIARI = CDec(dr("ONERI_FINANZIARI"))

					mvarSelezionato = True
				Loop
			Catch ex As Exception
				' A failed conversion, for example a NULL column that CLng or CStr cannot convert,
				' discards any values already copied, so the object never holds a half-loaded row.
				SvuotaCampi()
				mvarSelezionato = False
			End Try
		End Using
		Finally
			' This closes the connection even when ExecuteReader throws, but an exception from
			' Open itself escapes before this Try starts.
			connPREVISIONALI_FIN_BANCA_DATI.Close()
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

	Public Property ID_PREVISIONALE_FIN_BANCA() As Long
		Get
			ID_PREVISIONALE_FIN_BANCA = mvarID_PREVISIONALE_FIN_BANCA
		End Get
		Set(ByVal value As Long)
			mvarID_PREVISIONALE_FIN_BANCA = value
		End Set
	End Property

	Public Property ID_AZIENDA() As Long
		Get
			ID_AZIENDA = mvarID_AZIENDA
		End Get
		Set(ByVal value As Long)
			mvarID_AZIENDA = value
		End Set
	End Property

	Public Property ANNO() As Short
		Get
			ANNO = mvarANNO
		End Get
		Set(ByVal value As Short)
			mvarANNO = value
		End Set
	End Property

	Public Property MESE() As String
		Get
			MESE = mvarMESE
		End Get
		Set(ByVal value As String)
			mvarMESE = value
		End Set
	End Property

	Public Property DATA() As Integer
		Get
			DATA = mvarDATA
		End Get
		Set(ByVal value As Integer)
			mvarDATA = value
		End Set
	End Property

	Public Property QUOTA_CAPITALE() As Decimal
		Get
			QUOTA_CAPITALE = mvarQUOTA_CAPITALE
		End Get
		Set(ByVal value As Decimal)
			mvarQUOTA_CAPITALE = value
		End Set
	End Property

	Public Property ONERI_FINANZIARI() As Decimal
		Get
			ONERI_FINANZIARI = mvarONERI_FINANZIARI
		End Get
		Set(ByVal value As Decimal)
			mvarONERI_FINANZIARI = value
		End Set
	End Property

	Public Sub SvuotaCampi()

		mvarID = 0
		mvarID_PREVISIONALE_FIN_BANCA = 0
		mvarID_AZIENDA = 0
		mvarANNO = 0
		mvarMESE = ""
		mvarDATA = 0
		mvarQUOTA_CAPITALE = 0
		mvarONERI_FINANZIARI = 0
		mvarSelezionato = False
	End Sub

	Public Sub Registra()

		Dim stringasql As String = String.Empty
		' ID is kept out of the SET list because it selects the row, so a Registra right after
		' SvuotaCampi targets ID 0.
		stringasql &= "UPDATE  " & mvarTableName.ToString & " " &
				"SET ID_PREVISIONALE_FIN_BANCA=@colID_PREVISIONALE_FIN_BANCA, " &
				"ID_AZIENDA=@colID_AZIENDA, " &
				"ANNO=@colANNO, " &
				"MESE=@colMESE, " &
				"DATA=@colDATA, " &
				"QUOTA_CAPITALE=@colQUOTA_CAPITALE, " &
				"ONERI_FINANZIARI=@colONERI_FINANZIARI " &
				"WHERE ID=" & mvarID.ToString


		Dim comando As New SqlClient.SqlCommand
		comando.Connection = connPREVISIONALI_FIN_BANCA_DATI
		comando.CommandType = CommandType.Text
		comando.CommandText = stringasql
		With comando
			.Parameters.AddWithValue("@colID_PREVISIONALE_FIN_BANCA", mvarID_PREVISIONALE_FIN_BANCA)
			.Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
			.Parameters.AddWithValue("@colANNO", mvarANNO)
			.Parameters.AddWithValue("@colMESE", mvarMESE)
			.Parameters.AddWithValue("@colDATA", mvarDATA)
			.Parameters.AddWithValue("@colQUOTA_CAPITALE", mvarQUOTA_CAPITALE)
			.Parameters.AddWithValue("@colONERI_FINANZIARI", mvarONERI_FINANZIARI)
		End With
		Try
			connPREVISIONALI_FIN_BANCA_DATI.Open()
			comando.ExecuteNonQuery()
			connPREVISIONALI_FIN_BANCA_DATI.Close()
		Catch ex As Exception
			' The error is only shown in a message box, and the caller gets no signal that the
			' update failed.
			MessageBox.Show(ex.Message.ToString, "Error Messag")
		Finally
			connPREVISIONALI_FIN_BANCA_DATI.Close()
		End Try
	End Sub

	Friend Function Locate(ByVal vId As Long) As Boolean

		ConnettiDati(vId)
		' Success is judged by whether the loaded ID matches the requested one; for example,
		' Locate(15) with no row 15 leaves mvarID at 0 and returns False.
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

	Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
		' A Vid of 0 means xSys.GetNextTicket(0) supplies the new id; any other value is inserted
		' as given.
		If Vid = 0 Then
			Vid = xSys.GetNextTicket(0)
		End If
		Dim stringasql As String = String.Empty
		stringasql &= "INSERT INTO " & mvarTableName.ToString & " " &
			"([ID], " &
			"[ID_PREVISIONALE_FIN_BANCA], " &
			"[ID_AZIENDA], " &
			"[ANNO], " &
			"[MESE], " &
			"[DATA], " &
			"[QUOTA_CAPITALE], " &
			"[ONERI_FINANZIARI]) "
		stringasql &= " VALUES " &
			"(@colID, " &
			"@colID_PREVISIONALE_FIN_BANCA, " &
			"@colID_AZIENDA, " &
			"@colANNO, " &
			"@colMESE, " &
			"@colDATA, " &
			"@colQUOTA_CAPITALE, " &
			"@colONERI_FINANZIARI) "

		Dim comando As New SqlClient.SqlCommand
		comando.Connection = connPREVISIONALI_FIN_BANCA_DATI
		comando.CommandType = CommandType.Text
		comando.CommandText = stringasql
		With comando
			.Parameters.AddWithValue("@colID", Vid)
			.Parameters.AddWithValue("@colID_PREVISIONALE_FIN_BANCA", mvarID_PREVISIONALE_FIN_BANCA)
			.Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
			.Parameters.AddWithValue("@colANNO", mvarANNO)
			.Parameters.AddWithValue("@colMESE", mvarMESE)
			.Parameters.AddWithValue("@colDATA", mvarDATA)
			.Parameters.AddWithValue("@colQUOTA_CAPITALE", mvarQUOTA_CAPITALE)
			.Parameters.AddWithValue("@colONERI_FINANZIARI", mvarONERI_FINANZIARI)
		End With
		Try
			connPREVISIONALI_FIN_BANCA_DATI.Open()
			comando.ExecuteNonQuery()
			connPREVISIONALI_FIN_BANCA_DATI.Close()
			' mvarID takes the new id only after the insert succeeds; on failure the method
			' returns 0 and mvarID is unchanged.
			mvarID = Vid
			Return mvarID
		Catch ex As Exception
			MessageBox.Show(ex.Message.ToString, "Error Message")
			Return 0
		Finally
			connPREVISIONALI_FIN_BANCA_DATI.Close()
		End Try
	End Function

	Public Sub Elimina(ByVal xid As Long)
		CurrentId = xid
		' An id of 0 does nothing; otherwise the row is removed and the fields are cleared, even
		' when xid is not the id currently loaded.
		If CurrentId <> 0 Then
			EliminaRecord(mvarTableName, CurrentId)
			SvuotaCampi()
		End If
	End Sub


End Class
