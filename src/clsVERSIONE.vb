Imports System.Data.SqlClient
''' <summary>
''' Holds the VERSIONE row (record 1): the program version published for update, in four parts.
''' </summary>
Public Class clsVERSIONE
    Private mvarTableName As String = "VERSIONE"
    Private CurrentId As Long = 0
    ''' <summary>
    ''' Each method opens this connection and closes it before returning, so the instance holds no
    ''' open connection between calls.
    ''' </summary>
    Private connVERSIONE As New SqlConnection(FileConfig)
    Private mvarSelezionato As Boolean = False
    Private mvarID As Long = 0
    Private mvarVER_A As Integer = 0
    Private mvarVER_B As Integer = 0
    Private mvarVER_C As Integer = 0
    Private mvarVER_D As Integer = 0
	''' <summary>
	''' SvuotaCampi runs first, so when no row has id vData the fields stay zero and SELEZIONATO
	''' stays False; a read failure, such as a NULL version column that cannot become an Integer,
	''' clears them again.
	''' </summary>
	Public Sub ConnettiDati(ByVal vData As Long)
		Dim xCmd As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connVERSIONE)
		SvuotaCampi()
		connVERSIONE.Open()
		Try
			Using xRead As SqlClient.SqlDataReader = xCmd.ExecuteReader(CommandBehavior.SingleRow)
				Try
					While xRead.Read()
						mvarID = xRead("ID")
						mvarVER_A = xRead("VER_A")
						mvarVER_B = xRead("VER_B")
						mvarVER_C = xRead("VER_C")
						mvarVER_D = xRead("VER_D")
						mvarSelezionato = True
					End While
				Catch ex As Exception
					SvuotaCampi()
					mvarSelezionato = False
				End Try
			End Using
		Finally
			connVERSIONE.Close()
		End Try
	End Sub
	Public ReadOnly Property SELEZIONATO() As Boolean
		Get
			SELEZIONATO = mvarSelezionato
		End Get
	End Property
	''' <summary>
	''' Registra uses this value in its WHERE clause, so setting ID makes the next Registra update a
	''' different row.
	''' </summary>
	Public Property [ID]() As Long
		Get
			[ID] = mvarID
		End Get
		Set(ByVal value As Long)
			mvarID = value
		End Set
	End Property
	Public Property [VER_A]() As Integer
		Get
			[VER_A] = mvarVER_A
		End Get
		Set(ByVal value As Integer)
			mvarVER_A = value
		End Set
	End Property
	Public Property [VER_B]() As Integer
		Get
			[VER_B] = mvarVER_B
		End Get
		Set(ByVal value As Integer)
			mvarVER_B = value
		End Set
	End Property
	Public Property [VER_C]() As Integer
		Get
			[VER_C] = mvarVER_C
		End Get
		Set(ByVal value As Integer)
			mvarVER_C = value
		End Set
	End Property
	Public Property [VER_D]() As Integer
		Get
			[VER_D] = mvarVER_D
		End Get
		Set(ByVal value As Integer)
			mvarVER_D = value
		End Set
	End Property
	Public Sub SvuotaCampi()
		mvarID = 0
		mvarVER_A = 0
		mvarVER_B = 0
		mvarVER_C = 0
		mvarVER_D = 0
		mvarSelezionato = False
	End Sub
	''' <summary>
	''' Only the four version columns of row mvarID are written. Errors are shown in a message box
	''' and not raised, so the caller cannot tell whether the update succeeded.
	''' </summary>
	Public Sub Registra()
		Dim SQLCmd As String = String.Empty
		SQLCmd = SQLCmd & "UPDATE  " & mvarTableName.ToString & " SET " & _
		"VER_A=@colVER_A, " & _
		"VER_B=@colVER_B, " & _
		"VER_C=@colVER_C, " & _
		"VER_D=@colVER_D " & "WHERE ID=" & mvarID.ToString
		Dim xObjCmd As New SqlClient.SqlCommand
		xObjCmd.Connection = connVERSIONE
		xObjCmd.CommandType = CommandType.Text
		xObjCmd.CommandText = SQLCmd
		With xObjCmd
			.Parameters.AddWithValue("@colVER_A", mvarVER_A)
			.Parameters.AddWithValue("@colVER_B", mvarVER_B)
			.Parameters.AddWithValue("@colVER_C", mvarVER_C)
			.Parameters.AddWithValue("@colVER_D", mvarVER_D)
		End With
		Try
			connVERSIONE.Open()
			xObjCmd.ExecuteNonQuery()
			connVERSIONE.Close()
		Catch ex As Exception
			connVERSIONE.Close()
			MessageBox.Show(ex.Message.ToString, "Error Message")
		End Try
	End Sub
	''' <summary>
	''' True only when the row read back has the requested id. Example: Locate(1) with no record 1
	''' leaves mvarID at 0, which differs from 1, so it returns False. Locate(0) returns True,
	''' because the cleared ID is also 0.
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
End Class
