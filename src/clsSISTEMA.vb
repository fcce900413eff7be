Imports System.Data.SqlClient
''' <summary>
''' Kind of ticket asked of GetNextTicket. Every kind draws from the same counter.
''' </summary>
Public Enum ItemHistoryTicket
    Generico = 0
    CreaEnumerazione = 1
End Enum
''' <summary>
''' Holds the SISTEMA row (record 1) whose TICKET is the one id counter of all tables.
''' </summary>
Public Class clsSISTEMA
    Private mvarTableName As String = "SISTEMA"
    Private CurrentId As Long = 0
    Private connSISTEMA As New SqlConnection(FileConfig)
    Private mvarSelezionato As Boolean = False
    Private mvarID As Long = 0
    Private mvarTICKET As Long = 0
	Public Sub ConnettiDati(ByVal vData As Long)
		Dim xCmd As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connSISTEMA)
		SvuotaCampi()
		connSISTEMA.Open()
		Try
			Using xRead As SqlClient.SqlDataReader = xCmd.ExecuteReader(CommandBehavior.SingleRow)
				Try
					While xRead.Read()
						mvarID = xRead("ID")
						mvarTICKET = xRead("TICKET")
						mvarSelezionato = True
					End While
				Catch ex As Exception
					SvuotaCampi()
					mvarSelezionato = False
				End Try
			End Using
		Finally
			connSISTEMA.Close()
		End Try
	End Sub
	Public ReadOnly Property SELEZIONATO() As Boolean
		Get
			SELEZIONATO = mvarSelezionato
		End Get
	End Property
	Public ReadOnly Property [ID]() As Long
		Get
			[ID] = mvarID
		End Get
	End Property
	Public ReadOnly Property [TICKET]() As Long
		Get
			[TICKET] = mvarTICKET
		End Get
	End Property
	Public Sub SvuotaCampi()
		mvarID = 0
		mvarTICKET = 0
		mvarSelezionato = False
	End Sub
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
	''' Raises TICKET of record 1 by one and returns it, inside one transaction, so no two calls
	''' get the same value and each value is above all earlier ones. Raises when record 1 is
	''' missing.
	''' </summary>
	Friend Function GetNextTicket(ByVal vTipo As ItemHistoryTicket) As Long
		connSISTEMA.Open()
		Try
			Using xTrans As SqlClient.SqlTransaction = connSISTEMA.BeginTransaction()
				Dim xCmd As New SqlClient.SqlCommand("UPDATE " & mvarTableName & " SET TICKET=TICKET+1 WHERE ID=1", connSISTEMA, xTrans)
				If xCmd.ExecuteNonQuery() <> 1 Then Throw New InvalidOperationException("Record 1 di " & mvarTableName & " mancante")
				xCmd.CommandText = "SELECT TICKET FROM " & mvarTableName & " WHERE ID=1"
				mvarTICKET = xCmd.ExecuteScalar()
				xTrans.Commit()
			End Using
		Finally
			connSISTEMA.Close()
		End Try
		Return mvarTICKET
	End Function
End Class
