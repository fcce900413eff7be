' Stand-in for Microsoft SQL Server: a catalog (database) kept in a SQLite file of the data folder.
' Runs the translated statements and types the result columns as SQL Server would.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Class Catalogo

    Private ReadOnly cn As SqliteConnection
    Private ReadOnly nome As String
    Private ReadOnly tipiColonne As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly allegati As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Private Shared ReadOnly creazione As New Object

    Sub New(ByVal nomeCatalogo As String)
        nome = nomeCatalogo
        cn = New SqliteConnection("Data Source=" & FileCatalogo(nome))
        cn.Open()
        EseguiComando("PRAGMA busy_timeout=30000")
        For Each c As String() In Interroga("SELECT p.name, p.type FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type='table'")
            ' Types are kept by column name alone: a name in several tables keeps the first type
            ' read, where SQL Server types each table's column on its own.
            If Not tipiColonne.ContainsKey(c(0)) Then tipiColonne(c(0)) = c(1).Substring(2)
        Next
    End Sub

    Sub Chiudi()
        cn.Close()
    End Sub

    ''' <summary>The file of a catalog; made from the schema script the first time it is named.</summary>
    Private Shared Function FileCatalogo(ByVal nomeCatalogo As String) As String
        Dim percorso As String = Path.Combine(CartellaDati, nomeCatalogo & ".db")
        SyncLock creazione
            If Not File.Exists(percorso) Then
                Dim nuovo As String = percorso & ".new"
                File.Delete(nuovo)
                Using c As New SqliteConnection("Data Source=" & nuovo)
                    c.Open()
                    Dim istruzioni As New List(Of String) From {"PRAGMA journal_mode=WAL"}
                    For Each batch As String In Regex.Split(File.ReadAllText(FileSchema), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                        istruzioni.AddRange(Traduzione.Istruzioni(batch).Select(Function(i) Traduzione.Traduci(i, Nothing).Sql))
                    Next
                    For Each sql As String In istruzioni
                        Using cmd As New SqliteCommand(sql, c)
                            cmd.ExecuteNonQuery()
                        End Using
                    Next
                End Using
                File.Move(nuovo, percorso)
                Console.WriteLine("Creato il catalogo " & nomeCatalogo)
            End If
        End SyncLock
        Return percorso
    End Function

    ''' <summary>Another catalog of this server, named in a three-part name: attached under its name.</summary>
    Function Allega(ByVal catalogo As String) As String
        If String.Compare(catalogo, nome, True) = 0 Then Return "main"
        If allegati.Add(catalogo) Then
            Using cmd As New SqliteCommand("ATTACH DATABASE @f AS [" & catalogo & "]", cn)
                cmd.Parameters.Add(New SqliteParameter("@f", FileCatalogo(catalogo)))
                cmd.ExecuteNonQuery()
            End Using
        End If
        Return catalogo
    End Function

    Sub EseguiComando(ByVal sql As String)
        Using cmd As New SqliteCommand(sql, cn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Declared type of a column name in any table, e.g. IMPORTO → decimal(18,4).</summary>
    Function TipoColonna(ByVal colonna As String) As String
        Dim tipo As String = Nothing
        tipiColonne.TryGetValue(colonna, tipo)
        Return tipo
    End Function

    ''' <summary>Name and declared type of each column of a query (run with no rows).</summary>
    Function Colonne(ByVal sql As String) As List(Of String())
        Using cmd As New SqliteCommand(sql & " LIMIT 0", cn), rd As SqliteDataReader = cmd.ExecuteReader()
            Return Enumerable.Range(0, rd.FieldCount).Select(Function(i) {rd.GetName(i), rd.GetDataTypeName(i)}).ToList()
        End Using
    End Function

    Private Function Interroga(ByVal sql As String) As List(Of String())
        Dim righe As New List(Of String())
        Using cmd As New SqliteCommand(sql, cn), rd As SqliteDataReader = cmd.ExecuteReader()
            While rd.Read()
                righe.Add({rd.GetString(0), rd.GetString(1)})
            End While
        End Using
        Return righe
    End Function

    ''' <summary>Runs one T-SQL statement: its rows with typed columns, or the rows it changed.</summary>
    Function Esegui(ByVal istruzione As List(Of String), ByVal parametri As Dictionary(Of String, Object)) As Risultato
        Dim t As Tradotta = Traduzione.Traduci(istruzione, Me)
        If t Is Nothing Then Return New Risultato
        Using cmd As New SqliteCommand(t.Sql, cn)
            For Each p As KeyValuePair(Of String, Object) In parametri
                If t.Sql.IndexOf(p.Key, StringComparison.OrdinalIgnoreCase) >= 0 Then cmd.Parameters.Add(New SqliteParameter(p.Key, PerSqlite(p.Value)))
            Next
            Using rd As SqliteDataReader = cmd.ExecuteReader()
                If rd.FieldCount = 0 Then Return New Risultato With {.Conteggio = rd.RecordsAffected}
                Dim r As New Risultato With {.Colonne = New List(Of Colonna), .Righe = New List(Of Object())}
                Dim tipi(rd.FieldCount - 1) As String
                For i As Integer = 0 To rd.FieldCount - 1
                    Dim dichiarato As String = rd.GetDataTypeName(i)
                    If dichiarato IsNot Nothing AndAlso dichiarato.StartsWith("T_") Then
                        tipi(i) = dichiarato.Substring(2)
                    ElseIf Not t.Suggerimenti.TryGetValue("#" & i, tipi(i)) Then
                        t.Suggerimenti.TryGetValue(rd.GetName(i), tipi(i))
                    End If
                    r.Colonne.Add(New Colonna With {.Nome = rd.GetName(i)})
                Next
                While rd.Read()
                    Dim riga(rd.FieldCount - 1) As Object
                    rd.GetValues(riga)
                    r.Righe.Add(riga)
                End While
                For i As Integer = 0 To r.Colonne.Count - 1
                    r.Colonne(i) = Colonna.Da(r.Colonne(i).Nome, If(tipi(i), DaValori(r.Righe, i)))
                    For Each riga As Object() In r.Righe
                        riga(i) = r.Colonne(i).Converti(riga(i))
                    Next
                Next
                Return r
            End Using
        End Using
    End Function

    ''' <summary>Type of an expression column SQL Server would give, judged from its values.</summary>
    Private Shared Function DaValori(ByVal righe As List(Of Object()), ByVal i As Integer) As String
        Dim valori As List(Of Object) = righe.Select(Function(r) r(i)).Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v)).ToList()
        ' With no non-null value the column is int whatever its expression, and whole numbers pick
        ' int or bigint by range (5 and 3000000000 give bigint); SQL Server types from the
        ' expression.
        If valori.Count = 0 Then Return "int"
        If TypeOf valori(0) Is Long Then Return If(valori.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), "int", "bigint")
        If TypeOf valori(0) Is Double Then Return "float"
        If TypeOf valori(0) Is Byte() Then Return "varbinary(max)"
        Return "nvarchar(max)"
    End Function

    Private Shared Function PerSqlite(ByVal v As Object) As Object
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        ' Decimals go to SQLite as Double, so digits beyond about 15 significant ones are lost,
        ' which SQL Server's exact decimal would keep.
        If TypeOf v Is Decimal Then Return CDbl(v)
        If TypeOf v Is Date Then Return CDate(v).ToString("yyyyMMdd HH:mm:ss.fff", CultureInfo.InvariantCulture)
        If TypeOf v Is Short OrElse TypeOf v Is Integer Then Return CLng(v)
        Return v
    End Function

    ''' <summary>SQL Server's wording (and number) of the commonest SQLite errors.</summary>
    Shared Function Messaggio(ByVal ex As Exception, ByRef numero As Integer) As String
        Dim m As String = ex.Message.Split(ChrW(10)).Last().Trim()
        Dim g As Match = Regex.Match(m, "^no such table: (?:\w+\.)?(.+)$")
        If g.Success Then numero = 208 : Return "Invalid object name '" & g.Groups(1).Value & "'."
        g = Regex.Match(m, "^no such column: (.+)$")
        If g.Success Then numero = 207 : Return "Invalid column name '" & g.Groups(1).Value & "'."
        g = Regex.Match(m, "^UNIQUE constraint failed: (\w+)\.")
        ' Each UNIQUE failure becomes 2627 on a primary key, without constraint name or duplicate
        ' value; SQL Server gives 2601 for a unique index and names both.
        If g.Success Then numero = 2627 : Return "Violation of PRIMARY KEY constraint. Cannot insert duplicate key in object 'dbo." & g.Groups(1).Value & "'."
        Return m
    End Function

End Class

Class Risultato
    Public Colonne As List(Of Colonna)
    Public Righe As List(Of Object())
    Public Conteggio As Integer = -1
End Class

Class Colonna

    Public Nome As String
    Public Tipo As String
    Public Lunghezza As Integer = -1
    Public Precisione As Byte = 18
    Public Scala As Byte = 0

    Private Shared ReadOnly FormatiData As String() = {"yyyyMMdd HH:mm:ss.fff", "yyyyMMdd", "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd"}

    ''' <summary>From a SQL Server type such as bigint, decimal(18,4), nvarchar(200), nvarchar(max).</summary>
    Shared Function Da(ByVal nome As String, ByVal tipo As String) As Colonna
        Dim m As Match = Regex.Match(tipo, "^(\w+)\s*(?:\(\s*(-?\w+)\s*(?:,\s*(\d+)\s*)?\))?")
        Dim c As New Colonna With {.Nome = nome, .Tipo = m.Groups(1).Value.ToLowerInvariant()}
        Dim a As String = m.Groups(2).Value
        If c.Tipo = "decimal" Then
            If a <> "" Then c.Precisione = CByte(a)
            If m.Groups(3).Value <> "" Then c.Scala = CByte(m.Groups(3).Value)
        ElseIf a <> "" AndAlso a <> "-1" AndAlso String.Compare(a, "max", True) <> 0 AndAlso CInt(a) <= 4000 Then
            c.Lunghezza = CInt(a)
        End If
        Return c
    End Function

    Function Dimensione() As Byte
        Return If(Tipo = "bigint", 8, If(Tipo = "int", 4, 2))
    End Function

    Function Converti(ByVal v As Object) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
        Dim inv As CultureInfo = CultureInfo.InvariantCulture
        Select Case Tipo
            Case "bigint" : Return Convert.ToInt64(v, inv)
            Case "int" : Return Convert.ToInt32(v, inv)
            Case "smallint" : Return Convert.ToInt16(v, inv)
            Case "bit" : Return Convert.ToDouble(v, inv) <> 0
            Case "float" : Return Convert.ToDouble(v, inv)
            ' Math.Round rounds halves to even, e.g. 2.125 at scale 2 gives 2.12, while SQL Server
            ' rounds 2.125 to 2.13 when converting to decimal(18,2).
            Case "decimal" : Return Math.Round(Convert.ToDecimal(v, inv), Scala)
            Case "datetime" : Return If(TypeOf v Is String, Date.ParseExact(CStr(v), FormatiData, inv, DateTimeStyles.None), Convert.ToDateTime(v, inv))
            Case "varbinary" : Return If(TypeOf v Is Byte(), v, Encoding.Unicode.GetBytes(Convert.ToString(v, inv)))
            Case Else : Return If(TypeOf v Is Byte(), Encoding.Unicode.GetString(CType(v, Byte())), Convert.ToString(v, inv))
        End Select
    End Function

End Class
