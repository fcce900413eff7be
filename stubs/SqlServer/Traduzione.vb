' Stand-in for Microsoft SQL Server: translates the T-SQL the program sends into SQLite.
' N'...' literals, dbo. and [catalog].[dbo].[table] names, TOP (n) / TOP (100) PERCENT, ISNULL, LEN,
' INFORMATION_SCHEMA.TABLES, CAST(... AS DECIMAL(p,s)), PIVOT, and the column types of CREATE TABLE.
Imports System.Text.RegularExpressions

Class Tradotta
    Public Sql As String
    ''' <summary>Result column types SQLite can't tell: "#position" or column name → SQL Server type.</summary>
    Public Suggerimenti As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
End Class

Module Traduzione

    Private ReadOnly TipiSql As New HashSet(Of String)({"bigint", "int", "smallint", "bit", "float", "decimal", "nvarchar", "datetime", "varbinary"}, StringComparer.OrdinalIgnoreCase)

    ''' <summary>The statements of a T-SQL text (split at ';'), each as its tokens.</summary>
    Function Istruzioni(ByVal sql As String) As List(Of List(Of String))
        Dim tutte As New List(Of List(Of String)) From {New List(Of String)}
        Dim livello As Integer = 0
        For Each t As String In Tokens(sql)
            If t = "(" Then livello += 1
            If t = ")" Then livello -= 1
            ' Statements are split only at semicolons outside parentheses, so two statements with
            ' no ';' between them reach SQLite as one, whereas SQL Server accepts them without a
            ' separator.
            If t = ";" AndAlso livello = 0 Then tutte.Add(New List(Of String)) Else tutte.Last().Add(t)
        Next
        Return tutte.Where(Function(i) i.Any(Function(t) Not String.IsNullOrWhiteSpace(t))).ToList()
    End Function

    ''' <summary>Strings (N prefix dropped), [names], "names", words, blanks (comments too) and single symbols.</summary>
    Private Function Tokens(ByVal s As String) As List(Of String)
        Dim t As New List(Of String)
        Dim i As Integer = 0
        While i < s.Length
            Dim c As Char = s(i), j As Integer = i + 1
            If (c = "N"c OrElse c = "n"c) AndAlso j < s.Length AndAlso s(j) = "'"c Then
                i = j : c = "'"c : j = i + 1
            End If
            If c = "'"c Then
                While j < s.Length AndAlso Not (s(j) = "'"c AndAlso (j + 1 >= s.Length OrElse s(j + 1) <> "'"c))
                    j += If(s(j) = "'"c, 2, 1)
                End While
                j = Math.Min(j + 1, s.Length)
            ElseIf c = "["c OrElse c = """"c Then
                j = s.IndexOf(If(c = "["c, "]"c, """"c), j) + 1
                If j = 0 Then j = s.Length
            ElseIf c = "-"c AndAlso j < s.Length AndAlso s(j) = "-"c Then
                j = s.IndexOf(ChrW(10), j)
                If j < 0 Then j = s.Length
                t.Add(" ") : i = j : Continue While
            ElseIf Parola(c) Then
                While j < s.Length AndAlso Parola(s(j)) AndAlso Not (Char.IsDigit(c) AndAlso Char.IsLetter(s(j)))
                    j += 1
                End While
                If Char.IsDigit(c) AndAlso j < s.Length AndAlso Char.IsLetter(s(j)) Then t.Add(s.Substring(i, j - i) & " ") : i = j : Continue While
            ElseIf Char.IsWhiteSpace(c) Then
                While j < s.Length AndAlso Char.IsWhiteSpace(s(j))
                    j += 1
                End While
            End If
            t.Add(s.Substring(i, j - i))
            i = j
        End While
        Return t
    End Function

    Private Function Parola(ByVal c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c OrElse c = "$"c
    End Function

    Private Function Nome(ByVal t As String) As Boolean
        Return t.Length > 0 AndAlso (Char.IsLetter(t(0)) OrElse t(0) = "_"c OrElse t(0) = "["c OrElse t(0) = """"c)
    End Function

    Private Function Nudo(ByVal t As String) As String
        Return t.Trim("["c, "]"c, """"c)
    End Function

    Private Function Uguale(ByVal a As String, ByVal b As String) As Boolean
        Return String.Compare(Nudo(a), b, True) = 0
    End Function

    ''' <summary>Index of the next token after i that is not blank.</summary>
    Private Function Succ(ByVal t As List(Of String), ByVal i As Integer) As Integer
        Do
            i += 1
        Loop While i < t.Count AndAlso String.IsNullOrWhiteSpace(t(i))
        Return i
    End Function

    Private Function Chiusura(ByVal t As List(Of String), ByVal aperta As Integer) As Integer
        Dim livello As Integer = 0
        For i As Integer = aperta To t.Count - 1
            If t(i) = "(" Then livello += 1
            If t(i) = ")" Then livello -= 1
            If livello = 0 Then Return i
        Next
        Return t.Count - 1
    End Function

    ''' <summary>SQLite text of one statement; Nothing for SET options, which need nothing here.</summary>
    Function Traduci(ByVal t As List(Of String), ByVal db As Catalogo) As Tradotta
        Dim primo As String = t(Succ(t, -1))
        If Uguale(primo, "SET") Then Return Nothing
        Dim ddl As Boolean = Uguale(primo, "CREATE")
        Dim r As New List(Of String)
        Dim limite As String = Nothing, livello As Integer = 0, i As Integer = 0
        While i < t.Count
            Dim x As String = t(i)
            If x = "(" Then livello += 1
            If x = ")" Then livello -= 1
            If Nome(x) AndAlso i + 2 < t.Count AndAlso t(i + 1) = "." AndAlso Nome(t(i + 2)) Then
                Dim parti As New List(Of String) From {x}
                While i + 2 < t.Count AndAlso t(i + 1) = "." AndAlso Nome(t(i + 2))
                    parti.Add(t(i + 2))
                    i += 2
                End While
                r.Add(NomeComposto(parti, db))
            ElseIf Uguale(x, "TOP") Then
                ' TOP (n): LIMIT n on the outer query; TOP (100) PERCENT: nothing
                Dim n As Integer = Succ(t, Succ(t, i)), chiusa As Integer = Succ(t, n), dopo As Integer = Succ(t, chiusa)
                If dopo < t.Count AndAlso Uguale(t(dopo), "PERCENT") Then
                    i = dopo
                Else
                    i = chiusa
                    ' Only the parenthesized TOP (n) form is read, and a TOP inside parentheses is
                    ' dropped with no limit at all, while SQL Server applies TOP in subqueries and
                    ' also takes TOP n.
                    If livello = 0 Then limite = t(n)
                End If
            ElseIf Uguale(x, "ISNULL") Then
                r.Add("IFNULL")
            ElseIf Uguale(x, "LEN") Then
                ' SQLite's LENGTH counts trailing spaces, which SQL Server's LEN leaves out.
                r.Add("LENGTH")
            ElseIf ddl AndAlso TipiSql.Contains(Nudo(x)) Then
                ' a column type: kept by SQLite as the declared type T_<type>, read back for the result sets
                Dim tipo As String = "T_" & Nudo(x).ToLowerInvariant()
                If Succ(t, i) < t.Count AndAlso t(Succ(t, i)) = "(" Then
                    Dim chiusa As Integer = Chiusura(t, Succ(t, i))
                    tipo &= String.Concat(t.GetRange(Succ(t, i), chiusa - Succ(t, i) + 1)).Replace(" ", "").ToLowerInvariant().Replace("max", "-1")
                    i = chiusa
                End If
                If tipo = "T_datetime" Then tipo &= " TEXT"
                ' SQLite's NOCASE folds only ASCII letters, so accented and other non-ASCII
                ' letters still compare case-sensitively, unlike a case-insensitive SQL Server
                ' collation.
                If tipo.StartsWith("T_nvarchar") Then tipo &= " COLLATE NOCASE"
                r.Add(tipo)
            Else
                r.Add(x)
            End If
            i += 1
        End While
        Dim tr As New Tradotta
        If db IsNot Nothing Then
            Suggerisci(r, db, tr.Suggerimenti)
            r = Pivot(r, db, tr.Suggerimenti)
        End If
        Dim sql As String = String.Concat(r)
        sql = Regex.Replace(sql, "CAST\(\s*CAST\(([^()]+?)\s+AS\s+DECIMAL\(\s*\d+\s*,\s*(\d+)\s*\)\s*\)\s+AS\s+N?VARCHAR(\(\d+\))?\s*\)", "IIF($1 IS NULL, NULL, printf('%.$2f', $1))", RegexOptions.IgnoreCase)
        ' SQLite's ROUND gives a floating-point value, not the exact decimal that SQL Server's
        ' CAST produces.
        sql = Regex.Replace(sql, "CAST\(([^()]+?)\s+AS\s+DECIMAL\(\s*\d+\s*,\s*(\d+)\s*\)\s*\)", "ROUND($1, $2)", RegexOptions.IgnoreCase)
        tr.Sql = sql & If(limite Is Nothing, "", " LIMIT " & limite)
        Return tr
    End Function

    ''' <summary>dbo.T → T; [catalog].[dbo].[T] → the attached catalog; INFORMATION_SCHEMA.TABLES → sqlite_master.</summary>
    Private Function NomeComposto(ByVal parti As List(Of String), ByVal db As Catalogo) As String
        If parti.Count = 2 AndAlso Uguale(parti(0), "INFORMATION_SCHEMA") AndAlso Uguale(parti(1), "TABLES") Then
            ' Only a TABLE_NAME column is offered and only tables are listed, where SQL Server's
            ' view also has TABLE_CATALOG, TABLE_SCHEMA and TABLE_TYPE and lists views as well.
            Return "(SELECT name AS TABLE_NAME FROM sqlite_master WHERE type='table')"
        End If
        If parti.Count >= 3 AndAlso Uguale(parti(1), "dbo") AndAlso db IsNot Nothing Then
            parti(0) = "[" & db.Allega(Nudo(parti(0))) & "]"
            parti.RemoveAt(1)
        End If
        parti.RemoveAll(Function(p) Uguale(p, "dbo"))
        Return String.Join(".", parti)
    End Function

    ''' <summary>Types of the select list's expressions: COUNT, SUM/AVG/MIN/MAX of a column, CAST, REPLACE.</summary>
    Private Sub Suggerisci(ByVal t As List(Of String), ByVal db As Catalogo, ByVal s As Dictionary(Of String, String))
        Dim inizio As Integer = Succ(t, -1)
        If inizio >= t.Count OrElse Not Uguale(t(inizio), "SELECT") Then Exit Sub
        Dim voci As New List(Of List(Of String)) From {New List(Of String)}
        Dim livello As Integer = 0
        For i As Integer = inizio + 1 To t.Count - 1
            Dim x As String = t(i)
            If livello = 0 AndAlso Uguale(x, "FROM") Then Exit For
            If x = "(" Then livello += 1
            If x = ")" Then livello -= 1
            If livello = 0 AndAlso x = "," Then
                voci.Add(New List(Of String))
            ElseIf Not String.IsNullOrWhiteSpace(x) AndAlso Not Uguale(x, "DISTINCT") Then
                voci.Last().Add(x)
            End If
        Next
        For k As Integer = 0 To voci.Count - 1
            Dim v As List(Of String) = voci(k)
            If v.Count = 0 OrElse v.Last() = "*" OrElse v.Last().EndsWith(".*") Then Exit Sub
            Dim f As String = v(0).ToUpperInvariant(), tipo As String = Nothing
            If f = "COUNT" Then
                tipo = "int"
            ElseIf f = "REPLACE" Then
                tipo = "nvarchar(4000)"
            ElseIf f = "CAST" Then
                Dim fine As Integer = Chiusura(v, 1), come As Integer = v.FindLastIndex(fine, Function(y) Uguale(y, "AS"))
                tipo = String.Concat(v.GetRange(come + 1, fine - come - 1))
                If tipo.ToUpperInvariant().Contains("CHAR") Then tipo = "nvarchar(4000)"
            ElseIf f = "SUM" OrElse f = "AVG" OrElse f = "MIN" OrElse f = "MAX" Then
                Dim colonna As String = v(v.IndexOf(")") - 1)
                tipo = Aggregato(f, db.TipoColonna(Nudo(colonna.Substring(colonna.LastIndexOf("."c) + 1))))
            End If
            If tipo IsNot Nothing Then s("#" & k) = tipo
        Next
    End Sub

    ''' <summary>SQL Server's type of SUM/AVG/MIN/MAX over a column of the given type.</summary>
    Private Function Aggregato(ByVal f As String, ByVal tipo As String) As String
        If tipo Is Nothing OrElse f = "MIN" OrElse f = "MAX" Then Return tipo
        Dim c As Colonna = Colonna.Da("", tipo)
        If c.Tipo = "decimal" Then Return "decimal(38," & If(f = "AVG", Math.Max(c.Scala, 6), c.Scala) & ")"
        If c.Tipo = "smallint" OrElse c.Tipo = "bit" Then Return "int"
        Return tipo
    End Function

    ''' <summary>
    ''' SELECT * FROM (source) AS a PIVOT (agg(X) FOR K IN ([v1],[v2],...)) AS p →
    ''' SELECT the other columns, agg(CASE WHEN K='v1' THEN X END) AS [v1], ... FROM (source) GROUP BY the other columns.
    ''' </summary>
    Private Function Pivot(ByVal t As List(Of String), ByVal db As Catalogo, ByVal s As Dictionary(Of String, String)) As List(Of String)
        Dim p As Integer = t.FindIndex(Function(y) Uguale(y, "PIVOT"))
        If p < 0 Then Return t
        Dim chiusa As Integer = t.FindLastIndex(p, Function(y) y = ")")
        Dim aperta As Integer = Enumerable.Range(0, chiusa).Last(Function(i) t(i) = "(" AndAlso Chiusura(t, i) = chiusa)
        Dim fonte As String = "(" & String.Concat(t.GetRange(aperta + 1, chiusa - aperta - 1)) & ")"
        Dim fine As Integer = Chiusura(t, Succ(t, p))
        Dim clausola As List(Of String) = t.GetRange(p + 1, fine - p).Where(Function(y) Not String.IsNullOrWhiteSpace(y)).ToList()
        Dim agg As String = clausola(1), x As String = Nudo(clausola(3)), k As String = Nudo(clausola(6))
        Dim valori As List(Of String) = clausola.Skip(9).Where(Function(v) v <> "," AndAlso v <> ")").Select(Function(v) Nudo(v)).ToList()
        Dim nomePivot As Integer = Succ(t, fine)
        If nomePivot < t.Count AndAlso Uguale(t(nomePivot), "AS") Then nomePivot = Succ(t, nomePivot)
        Dim colonne As List(Of String()) = db.Colonne("SELECT * FROM " & fonte)
        Dim altre As List(Of String) = colonne.Where(Function(c) Not Uguale(c(0), x) AndAlso Not Uguale(c(0), k)).Select(Function(c) "[" & c(0) & "]").ToList()
        Dim dichiarato As String = colonne.Where(Function(c) Uguale(c(0), x)).Select(Function(c) c(1)).FirstOrDefault()
        Dim tipo As String = Aggregato(agg.ToUpperInvariant(), If(dichiarato IsNot Nothing AndAlso dichiarato.StartsWith("T_"), dichiarato.Substring(2), Nothing))
        Dim sql As New List(Of String)(altre)
        For Each v As String In valori
            sql.Add(agg & "(CASE WHEN CAST([" & k & "] AS TEXT) = '" & v.Replace("'", "''") & "' THEN [" & x & "] END) AS [" & v & "]")
            If tipo IsNot Nothing Then s(v) = tipo
        Next
        Dim r As New List(Of String) From {"SELECT " & String.Join(", ", sql) & " FROM " & fonte & " AS source_table"}
        If altre.Count > 0 Then r.Add(" GROUP BY " & String.Join(", ", altre))
        r.AddRange(t.Skip(nomePivot + 1))
        Return r
    End Function

End Module
