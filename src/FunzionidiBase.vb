Imports System.Data.SqlClient
''' <summary>
''' Helpers on the program database: each call opens its own connection on FileConfig and closes
''' it before returning. The SQL text comes from the callers as they build it.
''' </summary>
Module FunzionidiBase

    ''' <summary>
    ''' Fills dt in place with the rows of vSql; a table already holding rows keeps them.
    ''' </summary>
    Public Sub RiempiDataTable(ByVal dt As DataTable, ByVal vSql As String)
        Using conn As New SqlConnection(FileConfig)
            Using da As New SqlDataAdapter(vSql, conn)
                da.Fill(dt)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Fills the table vNomeTabella of ds (created when missing), e.g. "documenti" for the grids.
    ''' </summary>
    Public Sub AggiungiTabella(ByVal ds As DataSet, ByVal vNomeTabella As String, ByVal vSql As String)
        Using conn As New SqlConnection(FileConfig)
            Using da As New SqlDataAdapter(vSql, conn)
                da.Fill(ds, vNomeTabella)
            End Using
        End Using
    End Sub

    Public Sub EseguiSql(ByVal vSql As String)
        Using conn As New SqlConnection(FileConfig)
            Using cmd As New SqlCommand(vSql, conn)
                conn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' True when vSql returns at least one row.
    ''' </summary>
    Public Function VerificaEsistenzaSQL(ByVal vSql As String) As Boolean
        Return EsisteRiga(New SqlCommand(vSql))
    End Function

    Private Function EsisteRiga(ByVal cmd As SqlCommand) As Boolean
        Using conn As New SqlConnection(FileConfig)
            cmd.Connection = conn
            conn.Open()
            Using dr As SqlDataReader = cmd.ExecuteReader()
                Return dr.Read()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The value of a SELECT COUNT(...) query; 0 when it gives nothing.
    ''' </summary>
    Public Function RowCountSql(ByVal vSql As String) As Integer
        Dim v As Object = ValoreSql(vSql)
        If v Is Nothing OrElse IsDBNull(v) Then Return 0
        Return CInt(v)
    End Function

    ''' <summary>
    ''' The number of rows vSql returns.
    ''' </summary>
    Public Function RowCountSqlGenerico(ByVal vSql As String) As Integer
        Dim dt As New DataTable
        RiempiDataTable(dt, vSql)
        Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' The value of a SELECT SUM(...) query; 0 when the sum is NULL (no rows).
    ''' </summary>
    Public Function TotaleTabella(ByVal vSql As String) As Decimal
        Dim v As Object = ValoreSql(vSql)
        If v Is Nothing OrElse IsDBNull(v) Then Return 0
        Return CDec(v)
    End Function

    Private Function ValoreSql(ByVal vSql As String) As Object
        Using conn As New SqlConnection(FileConfig)
            Using cmd As New SqlCommand(vSql, conn)
                conn.Open()
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' True when vTabella has a row whose vCampo equals vValore.
    ''' </summary>
    Public Function VerificaEsistenza(ByVal vTabella As String, ByVal vCampo As String, ByVal vValore As String) As Boolean
        Dim cmd As New SqlCommand("SELECT " & vCampo & " FROM " & vTabella & " WHERE " & vCampo & "=@valore")
        cmd.Parameters.AddWithValue("@valore", vValore)
        Return EsisteRiga(cmd)
    End Function

    ''' <summary>
    ''' True when the current database has a table named vTabella.
    ''' </summary>
    Public Function VerificaEsistenzaTabella(ByVal vTabella As String) As Boolean
        Dim cmd As New SqlCommand("SELECT TABLE_NAME FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME=@tabella")
        cmd.Parameters.AddWithValue("@tabella", vTabella)
        Return EsisteRiga(cmd)
    End Function

    ''' <summary>
    ''' A quoted SQL date literal that SQL Server reads the same in every language, e.g. '20241231'.
    ''' </summary>
    Public Function GeneraDataSql(ByVal vData As Date) As String
        Return "'" & vData.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "'"
    End Function

    ''' <summary>
    ''' Pulisce il budget: deletes its BUDGET_RIGHE lines left empty (IMPORTO and every month 0),
    ''' as frmGeneraBudget creates one per account. Raises on failure.
    ''' </summary>
    Public Sub EseguiStoredPulisciBudget(ByVal vIdBudget As Long)
        Using conn As New SqlConnection(FileConfig)
            Using cmd As New SqlCommand("DELETE FROM BUDGET_RIGHE WHERE ID_BUDGET=@idBudget AND IMPORTO=0 AND M01=0 AND M02=0 AND M03=0 AND M04=0 AND M05=0 AND M06=0 AND M07=0 AND M08=0 AND M09=0 AND M10=0 AND M11=0 AND M12=0", conn)
                cmd.Parameters.AddWithValue("@idBudget", vIdBudget)
                conn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Module
