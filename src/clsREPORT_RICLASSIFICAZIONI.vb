' Holds one row of the REPORT_RICLASSIFICAZIONI table in private fields exposed as read/write
' properties, and moves it to and from SQL Server through one connection that the database methods
' open and close around their own commands. ConnettiDati loads a row by ID, Locate wraps it and
' records CurrentId, and LocateReport first finds the ID from report id, account and plan id
' before calling Locate. Registra updates the row whose ID is in mvarID, so a row must be loaded
' or ID set beforehand; Inserisci writes the fields as a new row; SvuotaCampi resets every field
' to its default.
Imports System.Data.SqlClient
Public Class clsREPORT_RICLASSIFICAZIONI
    'Nome Tabella
    Private mvarTableName As String = "REPORT_RICLASSIFICAZIONI"
    'ALL EXISTING AND FUTURE PROPERTIES MUST BE DECLARED HERE
    'Dbconnection
    Private CurrentId As Long = 0 'Row Current ID (in Select)
    ''' <summary>
    ''' One connection serves all methods; each opens it before its command and closes it in a
    ''' Finally, so calls on the same instance must not overlap, since opening an already open
    ''' connection throws.
    ''' </summary>
    Private connREPORT_RICLASSIFICAZIONI As New SqlConnection(FileConfig)
    'Row Struct
    Private mvarSelezionato As Boolean = False 'local copy
    'local variable(s) to hold property value(s)
    Private mvarID As Long = 0 'local copy
    Private mvarID_REPORT As Long = 0 'local copy
    Private mvarID_BPE_PC As Long = 0 'local copy
    Private mvarCONTO As String = "" 'local copy
    Private mvarDESCRIZIONE As String = "" 'local copy
    Private mvarCONTENUTO As String = "" 'local copy
    Private mvarVALORE4 As Decimal = 0 'local copy
    Private mvarVALORE3 As Decimal = 0 'local copy
    Private mvarVALORE2 As Decimal = 0 'local copy
    Private mvarVALORE1 As Decimal = 0 'local copy
    Private mvarVALORE0 As Decimal = 0 'local copy
    Public Sub ConnettiDati(ByVal vData As Long)
        ' Fields are cleared before the query runs, so when no row matches they keep their
        ' defaults and SELEZIONATO stays False.
        Dim mySQL As String = "Select * from " & mvarTableName & " where id=" & vData.ToString
        Dim command = New SqlClient.SqlCommand(mySQL, connREPORT_RICLASSIFICAZIONI)
        SvuotaCampi()
        connREPORT_RICLASSIFICAZIONI.Open()
        Try
        ' SingleRow lets the reader return at most one row, so the loop body runs once or not at
        ' all.
        Using reader As SqlDataReader = command.ExecuteReader(CommandBehavior.SingleRow)
            Try
                While reader.Read()
                    ' ID is copied without a DBNull check; the other columns keep their cleared
                    ' defaults when NULL, e.g. a NULL VALORE2 stays 0.
                    mvarID = reader.Item("ID")
                    If Not IsDBNull(reader.Item("ID_REPORT")) Then mvarID_REPORT = reader.Item("ID_REPORT")
                    If Not IsDBNull(reader.Item("ID_BPE_PC")) Then mvarID_BPE_PC = reader.Item("ID_BPE_PC")
                    If Not IsDBNull(reader.Item("CONTO")) Then mvarCONTO = reader.Item("CONTO")
                    If Not IsDBNull(reader.Item("DESCRIZIONE")) Then mvarDESCRIZIONE = reader.Item("DESCRIZIONE")
                    If Not IsDBNull(reader.Item("CONTENUTO")) Then mvarCONTENUTO = reader.Item("CONTENUTO")
                    If Not IsDBNull(reader.Item("VALORE4")) Then mvarVALORE4 = reader.Item("VALORE4")
                    If Not IsDBNull(reader.Item("VALORE3")) Then mvarVALORE3 = reader.Item("VALORE3")
                    If Not IsDBNull(reader.Item("VALORE2")) Then mvarVALORE2 = reader.Item("VALORE2")
                    If Not IsDBNull(reader.Item("VALORE1")) Then mvarVALORE1 = reader.Item("VALORE1")
                    If Not IsDBNull(reader.Item("VALORE0")) Then mvarVALORE0 = reader.Item("VALORE0")
                    mvarSelezionato = True
                End While
            Catch ex As Exception
                ' An error while reading leaves the fields partly filled, so they are reset before
                ' the exception is swallowed; the caller only sees SELEZIONATO False.
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            connREPORT_RICLASSIFICAZIONI.Close()
        End Try
    End Sub
    'proprieta 
    'Se ho fatto almeno una SELECT
    Public ReadOnly Property SELEZIONATO() As Boolean
        Get
            SELEZIONATO = mvarSelezionato
        End Get
    End Property

    Public Property ID() As Long
        Get
            ID = mvarID
        End Get
        Set(ByVal vNewValue As Long)
            mvarID = vNewValue
        End Set
    End Property

    Public Property ID_REPORT() As Long
        Get
            ID_REPORT = mvarID_REPORT
        End Get
        Set(ByVal vNewValue As Long)
            mvarID_REPORT = vNewValue
        End Set
    End Property

    Public Property ID_BPE_PC() As Long
        Get
            ID_BPE_PC = mvarID_BPE_PC
        End Get
        Set(ByVal vNewValue As Long)
            mvarID_BPE_PC = vNewValue
        End Set
    End Property

    Public Property CONTO() As String
        Get
            CONTO = mvarCONTO
        End Get
        Set(ByVal vNewValue As String)
            mvarCONTO = vNewValue
        End Set
    End Property

    Public Property DESCRIZIONE() As String
        Get
            DESCRIZIONE = mvarDESCRIZIONE
        End Get
        Set(ByVal vNewValue As String)
            mvarDESCRIZIONE = vNewValue
        End Set
    End Property

    Public Property CONTENUTO() As String
        Get
            CONTENUTO = mvarCONTENUTO
        End Get
        Set(ByVal vNewValue As String)
            mvarCONTENUTO = vNewValue
        End Set
    End Property

    Public Property VALORE4() As Decimal
        Get
            VALORE4 = mvarVALORE4
        End Get
        Set(ByVal vNewValue As Decimal)
            mvarVALORE4 = vNewValue
        End Set
    End Property

    Public Property VALORE3() As Decimal
        Get
            VALORE3 = mvarVALORE3
        End Get
        Set(ByVal vNewValue As Decimal)
            mvarVALORE3 = vNewValue
        End Set
    End Property

    Public Property VALORE2() As Decimal
        Get
            VALORE2 = mvarVALORE2
        End Get
        Set(ByVal vNewValue As Decimal)
            mvarVALORE2 = vNewValue
        End Set
    End Property

    Public Property VALORE1() As Decimal
        Get
            VALORE1 = mvarVALORE1
        End Get
        Set(ByVal vNewValue As Decimal)
            mvarVALORE1 = vNewValue
        End Set
    End Property

    Public Property VALORE0() As Decimal
        Get
            VALORE0 = mvarVALORE0
        End Get
        Set(ByVal vNewValue As Decimal)
            mvarVALORE0 = vNewValue
        End Set
    End Property


    ''' <summary>
    ''' Assigning Nothing to a Decimal gives its default, 0, the same value the declarations start
    ''' with.
    ''' </summary>
    Public Sub SvuotaCampi()
        mvarID = 0
        mvarID_REPORT = 0
        mvarID_BPE_PC = 0
        mvarCONTO = ""
        mvarDESCRIZIONE = ""
        mvarCONTENUTO = ""
        mvarVALORE4 = Nothing
        mvarVALORE3 = Nothing
        mvarVALORE2 = Nothing
        mvarVALORE1 = Nothing
        mvarVALORE0 = Nothing
        mvarSelezionato = False
    End Sub
    'Metodi 
    Public Sub Registra()
        'Costruzione Stringa SQL da inviare al DBMS
        Dim MySQL As String = String.Empty
        ' Column values go in as parameters, while the row is chosen by mvarID written straight
        ' into WHERE; with mvarID 0 the update targets ID 0.
        MySQL &= "UPDATE  " & mvarTableName.ToString & " SET " &
      "ID_REPORT=@colID_REPORT, " &
      "ID_BPE_PC=@colID_BPE_PC, " &
      "CONTO=@colCONTO, " &
      "DESCRIZIONE=@colDESCRIZIONE, " &
      "CONTENUTO=@colCONTENUTO, " &
      "VALORE4=@colVALORE4, " &
      "VALORE3=@colVALORE3, " &
      "VALORE2=@colVALORE2, " &
      "VALORE1=@colVALORE1, " &
      "VALORE0=@colVALORE0 WHERE ID=" & mvarID.ToString
        Dim sqlComm As SqlClient.SqlCommand = New SqlClient.SqlCommand
        sqlComm.Connection = connREPORT_RICLASSIFICAZIONI
        sqlComm.CommandType = CommandType.Text
        sqlComm.CommandText = MySQL
        With sqlComm
            ' AddWithValue infers the SQL type from each field's .NET type: Long becomes bigint,
            ' String nvarchar, Decimal decimal.
            .Parameters.AddWithValue("@colID_REPORT", mvarID_REPORT) 'Long 
            .Parameters.AddWithValue("@colID_BPE_PC", mvarID_BPE_PC) 'Long 
            .Parameters.AddWithValue("@colCONTO", mvarCONTO) 'String 
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE) 'String 
            .Parameters.AddWithValue("@colCONTENUTO", mvarCONTENUTO) 'String 
            .Parameters.AddWithValue("@colVALORE4", mvarVALORE4) 'Decimal 
            .Parameters.AddWithValue("@colVALORE3", mvarVALORE3) 'Decimal 
            .Parameters.AddWithValue("@colVALORE2", mvarVALORE2) 'Decimal 
            .Parameters.AddWithValue("@colVALORE1", mvarVALORE1) 'Decimal 
            .Parameters.AddWithValue("@colVALORE0", mvarVALORE0) 'Decimal 
        End With
        ' Failures are shown in a message box and not rethrown, so the caller cannot tell whether
        ' the update ran.
        Try
            connREPORT_RICLASSIFICAZIONI.Open()
            sqlComm.ExecuteNonQuery()
            connREPORT_RICLASSIFICAZIONI.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        Finally
            connREPORT_RICLASSIFICAZIONI.Close()
        End Try

    End Sub
    'Metodo interno per posizionarsi sul codice choice
    Friend Function Locate(ByVal vId As Long) As Boolean
        ' Locate returns True only when the loaded ID equals vId. Example: Locate(57) with no row
        ' 57 leaves mvarID 0, so it returns False and CurrentId becomes 0; with vId 0 the cleared
        ' ID also equals 0 and the result is True.
        ConnettiDati(vId)
        If mvarID = vId Then
            CurrentId = vId
            Locate = True
        Else
            CurrentId = 0
            SvuotaCampi()
            mvarSelezionato = False
            Return False
        End If
    End Function


    'Funzione di scrittura record nel DataBase
    Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
        ' Without an explicit ID a new one is taken from xSys.GetNextTicket(0) before the insert.
        If Vid = 0 Then
            Vid = xSys.GetNextTicket(0)
        End If
        Dim MySQL As String = String.Empty
        MySQL &= "INSERT INTO " & mvarTableName.ToString & " ([ID], [ID_REPORT], [ID_BPE_PC], [CONTO], [DESCRIZIONE], [CONTENUTO], [VALORE4], [VALORE3], [VALORE2], [VALORE1], [VALORE0]) "
        MySQL &= " VALUES (@colID, @colID_REPORT, @colID_BPE_PC, @colCONTO, @colDESCRIZIONE, @colCONTENUTO, @colVALORE4, @colVALORE3, @colVALORE2, @colVALORE1, @colVALORE0) "

        Dim sqlComm As SqlClient.SqlCommand = New SqlClient.SqlCommand
        sqlComm.Connection = connREPORT_RICLASSIFICAZIONI
        sqlComm.CommandType = CommandType.Text
        sqlComm.CommandText = MySQL
        With sqlComm
            .Parameters.AddWithValue("@colID", Vid) 'Long 
            .Parameters.AddWithValue("@colID_REPORT", mvarID_REPORT) 'Long 
            .Parameters.AddWithValue("@colID_BPE_PC", mvarID_BPE_PC) 'Long 
            .Parameters.AddWithValue("@colCONTO", mvarCONTO) 'String 
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE) 'String 
            .Parameters.AddWithValue("@colCONTENUTO", mvarCONTENUTO) 'String 
            .Parameters.AddWithValue("@colVALORE4", mvarVALORE4) 'Decimal 
            .Parameters.AddWithValue("@colVALORE3", mvarVALORE3) 'Decimal 
            .Parameters.AddWithValue("@colVALORE2", mvarVALORE2) 'Decimal 
            .Parameters.AddWithValue("@colVALORE1", mvarVALORE1) 'Decimal 
            .Parameters.AddWithValue("@colVALORE0", mvarVALORE0) 'Decimal 
        End With
        Try
            connREPORT_RICLASSIFICAZIONI.Open()
            sqlComm.ExecuteNonQuery()
            connREPORT_RICLASSIFICAZIONI.Close()
            ' mvarID takes the new ID only after ExecuteNonQuery succeeds; on error the method
            ' returns 0 and mvarID keeps its old value. SELEZIONATO is not changed either way.
            mvarID = Vid
            Inserisci = mvarID
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Inserisci = 0

        Finally
            connREPORT_RICLASSIFICAZIONI.Close()
        End Try
    End Function
    'Funzione Elimina Record nel database
    Public Sub Elimina(ByVal xid As Long)
        ' CurrentId takes the requested ID even when it is 0, and 0 skips the delete. After a
        ' delete the fields are cleared whichever row was loaded.
        CurrentId = xid
        If CurrentId <> 0 Then
            Call VariabiliDatabase.EliminaRecord(mvarTableName, CurrentId)
            Call SvuotaCampi()
        End If
    End Sub
    'Metodi aggiuntivi
    Friend Sub LocateReport(vIdReport As Long, vIdPdCId As Long, vConto As String)
        'Verifico se c'è almeno una riga
        Dim MyID As Long = 0
        ' Single quotes in vConto are doubled so the text stays inside its SQL literal, e.g. A'B
        ' becomes 'A''B'. The table name is written out here rather than taken from mvarTableName.
        Dim mySql As String = "SELECT ID FROM dbo.REPORT_RICLASSIFICAZIONI WHERE ID_REPORT=" & vIdReport.ToString & " AND CONTO='" & Replace(vConto, "'", "''") & "' AND ID_BPE_PC=" & vIdPdCId.ToString
        ' RowCountSqlGenerico runs the same query first; with no matching row the fields are
        ' cleared and the method ends before opening the connection here.
        If RowCountSqlGenerico(mySql) = 0 Then
            Call SvuotaCampi()
            Exit Sub
        End If
        Dim command = New SqlClient.SqlCommand(mySql, connREPORT_RICLASSIFICAZIONI)
        SvuotaCampi()
        connREPORT_RICLASSIFICAZIONI.Open()
        Try
        ' With SingleRow only the first returned ID is kept when several rows match.
        Using reader As SqlDataReader = command.ExecuteReader(CommandBehavior.SingleRow)
            Try
                While reader.Read()
                    MyID = reader.Item("ID")
                End While
            Catch ex As Exception
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            connREPORT_RICLASSIFICAZIONI.Close()
        End Try
        ' Locate reloads the full row by ID; when MyID stays 0 the fields remain cleared from the
        ' earlier SvuotaCampi.
        If MyID > 0 Then
            Call Locate(MyID)
        End If

    End Sub

End Class
