' Stand-in for Microsoft SQL Server: one client connection, speaking TDS 7.4 as System.Data.SqlClient
' uses it (pre-login without encryption, LOGIN7, SQL batches, sp_executesql RPCs, transactions).
Imports System.Net.Sockets

Class Sessione

    Private ReadOnly cliente As TcpClient
    Private ReadOnly rete As NetworkStream
    Private dimPacchetto As Integer = 4096
    Private db As Catalogo
    Private transazione As Long = 0
    Private risposta As MemoryStream
    Private w As BinaryWriter
    Private Shared ultimaTransazione As Long = 0

    ' SQL_Latin1_General_CP1_CI_AS
    Private Shared ReadOnly Collazione As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly Data1900 As New Date(1900, 1, 1)

    Sub New(ByVal c As TcpClient)
        cliente = c
        rete = c.GetStream()
    End Sub

    Sub Esegui()
        Try
            Do
                Dim tipo As Byte
                Dim dati As Byte() = LeggiMessaggio(tipo)
                If dati Is Nothing Then Exit Do
                risposta = New MemoryStream
                w = New BinaryWriter(risposta)
                Dim continua As Boolean = True
                Select Case tipo
                    Case &H12 : PreLogin()
                    Case &H10 : continua = Login(dati)
                    Case &H1 : Batch(dati)
                    Case &H3 : Rpc(dati)
                    Case &HE : GestisciTransazione(dati)
                    ' An attention gets an immediate DONE with the attention flag; messages are
                    ' handled one at a time, so nothing is cancelled, whereas SQL Server stops the
                    ' running request.
                    Case &H6 : Done(&HFD, &H20, 0, 0)
                    Case Else : continua = False
                End Select
                Invia()
                If Not continua Then Exit Do
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is SocketException
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
        Finally
            If db IsNot Nothing Then db.Chiudi()
            cliente.Close()
        End Try
    End Sub

    ' ---- packets ----

    Private Function LeggiMessaggio(ByRef tipo As Byte) As Byte()
        Dim ms As New MemoryStream
        Dim h(7) As Byte
        Do
            If Not Leggi(h) Then Return Nothing
            tipo = h(0)
            Dim corpo(h(2) * 256 + h(3) - 9) As Byte
            If Not Leggi(corpo) Then Return Nothing
            ms.Write(corpo, 0, corpo.Length)
            If (h(1) And 1) = 1 Then Return ms.ToArray()
        Loop
    End Function

    Private Function Leggi(ByVal b As Byte()) As Boolean
        Dim letti As Integer = 0
        While letti < b.Length
            Dim n As Integer = rete.Read(b, letti, b.Length - letti)
            If n <= 0 Then Return False
            letti += n
        End While
        Return True
    End Function

    Private Sub Invia()
        Dim dati As Byte() = risposta.ToArray()
        Dim pos As Integer = 0, id As Integer = 1
        Do
            Dim n As Integer = Math.Min(dimPacchetto - 8, dati.Length - pos)
            Dim ultimo As Boolean = pos + n >= dati.Length
            Dim h As Byte() = {4, If(ultimo, 1, 0), (n + 8) >> 8, (n + 8) And 255, 0, 0, id And 255, 0}
            rete.Write(h, 0, 8)
            rete.Write(dati, pos, n)
            pos += n
            id += 1
        Loop Until pos >= dati.Length
    End Sub

    ' ---- tokens ----

    Private Sub BVarChar(ByVal s As String)
        w.Write(CByte(s.Length))
        w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>Writes a token whose body is preceded by its length (USHORT).</summary>
    Private Sub Token(ByVal tipo As Byte, ByVal corpo As Action)
        Dim fuori As BinaryWriter = w, ms As New MemoryStream
        w = New BinaryWriter(ms)
        corpo()
        w = fuori
        w.Write(tipo)
        w.Write(CUShort(ms.Length))
        w.Write(ms.ToArray())
    End Sub

    Private Sub EnvChange(ByVal tipo As Byte, ByVal nuovo As String, ByVal vecchio As String)
        Token(&HE3, Sub()
                        w.Write(tipo)
                        BVarChar(nuovo)
                        BVarChar(vecchio)
                    End Sub)
    End Sub

    Private Sub EnvChange(ByVal tipo As Byte, ByVal nuovo As Byte(), ByVal vecchio As Byte())
        Token(&HE3, Sub()
                        w.Write(tipo)
                        w.Write(CByte(nuovo.Length))
                        w.Write(nuovo)
                        w.Write(CByte(vecchio.Length))
                        w.Write(vecchio)
                    End Sub)
    End Sub

    Private Sub Done(ByVal tok As Byte, ByVal stato As Integer, ByVal comando As Integer, ByVal righe As Long)
        w.Write(tok)
        w.Write(CUShort(stato))
        w.Write(CUShort(comando))
        w.Write(righe)
    End Sub

    Private Sub Errore(ByVal numero As Integer, ByVal classe As Byte, ByVal messaggio As String)
        Token(&HAA, Sub()
                        w.Write(numero)
                        w.Write(CByte(1))
                        w.Write(classe)
                        w.Write(CUShort(messaggio.Length))
                        w.Write(Encoding.Unicode.GetBytes(messaggio))
                        BVarChar(Environment.MachineName)
                        BVarChar("")
                        w.Write(1)
                    End Sub)
    End Sub

    ' ---- requests ----

    Private Sub PreLogin()
        ' VERSION, ENCRYPTION = not supported, INSTOPT, MARS = off
        w.Write(New Byte() {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF,
                            11, 0, 0, 0, 0, 0, 2, 0, 0})
    End Sub

    Private Function Login(ByVal d As Byte()) As Boolean
        Dim campo = Function(o As Integer) Encoding.Unicode.GetString(d, BitConverter.ToUInt16(d, o), BitConverter.ToUInt16(d, o + 2) * 2)
        ' The client's packet size is taken with only a floor of 512 bytes, while SQL Server also
        ' holds it to an upper limit.
        dimPacchetto = Math.Max(512, BitConverter.ToInt32(d, 8))
        Dim utenteLogin As String = campo(40)
        Dim pw(BitConverter.ToUInt16(d, 46) * 2 - 1) As Byte
        For i As Integer = 0 To pw.Length - 1
            Dim b As Integer = d(BitConverter.ToUInt16(d, 44) + i) Xor &HA5
            pw(i) = CByte(((b << 4) Or (b >> 4)) And 255)
        Next
        Dim nomeCatalogo As String = campo(68)
        If nomeCatalogo = "" Then nomeCatalogo = "master"
        ' Only the single user and password set on the command line are accepted, for any catalog,
        ' where SQL Server checks its own logins and database permissions.
        If utenteLogin <> Utente OrElse Encoding.Unicode.GetString(pw) <> Password Then
            Errore(18456, 14, "Login failed for user '" & utenteLogin & "'.")
            Done(&HFD, 2, 0, 0)
            Return False
        End If
        Try
            db = New Catalogo(nomeCatalogo)
        Catch ex As Exception
            Errore(4060, 11, "Cannot open database """ & nomeCatalogo & """ requested by the login. " & ex.Message)
            Done(&HFD, 2, 0, 0)
            Return False
        End Try
        EnvChange(1, nomeCatalogo, "master")
        EnvChange(7, Collazione, New Byte() {})
        Token(&HAD, Sub()
                        w.Write(CByte(1))
                        w.Write(New Byte() {&H74, 0, 0, 4})
                        BVarChar("Microsoft SQL Server")
                        w.Write(New Byte() {11, 0, 0, 0})
                    End Sub)
        EnvChange(4, dimPacchetto.ToString(), dimPacchetto.ToString())
        Done(&HFD, 0, 0, 0)
        Return True
    End Function

    Private Sub Batch(ByVal d As Byte())
        Dim inizio As Integer = BitConverter.ToInt32(d, 0)
        EseguiSql(Encoding.Unicode.GetString(d, inizio, d.Length - inizio), New Dictionary(Of String, Object), False)
    End Sub

    ''' <summary>sp_executesql: the statement, the declarations, then the parameters by name.</summary>
    Private Sub Rpc(ByVal d As Byte())
        Dim r As New BinaryReader(New MemoryStream(d))
        r.BaseStream.Position = r.ReadInt32()
        Dim lung As Integer = r.ReadUInt16()
        Dim procedura As String = If(lung = &HFFFF, r.ReadUInt16().ToString(), Encoding.Unicode.GetString(r.ReadBytes(lung * 2)))
        r.ReadUInt16()
        Dim valori As New List(Of Object), parametri As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        While r.BaseStream.Position < d.Length
            Dim nome As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            r.ReadByte()
            valori.Add(LeggiValore(r))
            ' The first two values, statement and declarations, are not parameters; the
            ' declaration text is never read and no RETURNVALUE token is written, so OUTPUT
            ' parameters get no value back, unlike SQL Server.
            If valori.Count > 2 Then parametri(nome) = valori.Last()
        End While
        ' Only sp_executesql, by name or by procedure ID 10, runs here; any other procedure gets
        ' error 2812 even where SQL Server would have it.
        If procedura <> "10" AndAlso String.Compare(procedura, "sp_executesql", True) <> 0 Then
            Errore(2812, 16, "Could not find stored procedure '" & procedura & "'.")
            Done(&HFE, 2, 0, 0)
        Else
            EseguiSql(CStr(valori(0)), parametri, True)
        End If
    End Sub

    Private Sub GestisciTransazione(ByVal d As Byte())
        Dim richiesta As Integer = BitConverter.ToUInt16(d, BitConverter.ToInt32(d, 0))
        Try
            Select Case richiesta
                Case 5
                    ' The isolation level that comes with the begin request is never read; SQL
                    ' Server applies it.
                    db.EseguiComando("BEGIN IMMEDIATE")
                    transazione = Threading.Interlocked.Increment(ultimaTransazione)
                    EnvChange(8, BitConverter.GetBytes(transazione), New Byte() {})
                Case 7, 8
                    db.EseguiComando(If(richiesta = 7, "COMMIT", "ROLLBACK"))
                    EnvChange(If(richiesta = 7, 9, 10), New Byte() {}, BitConverter.GetBytes(transazione))
                    transazione = 0
                Case Else
                    ' Save points and the other transaction manager requests are refused here,
                    ' while SQL Server supports save points.
                    Throw New NotSupportedException("Transaction request " & richiesta & " not supported.")
            End Select
            Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            Errore(3902, 16, ex.Message)
            Done(&HFD, 2, 0, 0)
        End Try
    End Sub

    ''' <summary>Runs each statement of the text: a result set or a row count each, or the error.</summary>
    Private Sub EseguiSql(ByVal sql As String, ByVal parametri As Dictionary(Of String, Object), ByVal rpc As Boolean)
        Dim tokFinale As Byte = If(rpc, &HFE, &HFD), tokIntermedio As Byte = If(rpc, &HFF, &HFD)
        Try
            Dim istruzioni As List(Of List(Of String)) = Traduzione.Istruzioni(sql)
            For i As Integer = 0 To istruzioni.Count - 1
                Dim altre As Integer = If(rpc OrElse i < istruzioni.Count - 1, 1, 0)
                Dim r As Risultato = db.Esegui(istruzioni(i), parametri)
                If r.Colonne IsNot Nothing Then
                    ScriviRighe(r)
                    Done(tokIntermedio, altre Or &H10, &HC1, r.Righe.Count)
                ElseIf r.Conteggio >= 0 Then
                    Done(tokIntermedio, altre Or &H10, &HC3, r.Conteggio)
                Else
                    Done(tokIntermedio, altre, 0, 0)
                End If
            Next
            If rpc OrElse istruzioni.Count = 0 Then Done(tokFinale, 0, 0, 0)
        Catch ex As Exception
            Dim numero As Integer = 50000
            Dim messaggio As String = Catalogo.Messaggio(ex, numero)
            Errore(numero, 16, messaggio)
            Done(tokFinale, 2, 0, 0)
        End Try
    End Sub

    ' ---- values ----

    Private Function LeggiValore(ByVal r As BinaryReader) As Object
        Dim tipo As Byte = r.ReadByte()
        Select Case tipo
            Case &H26, &H68, &H6D, &H6F ' INTN, BITN, FLTN, DATETIMN
                r.ReadByte()
                Dim b As Byte() = r.ReadBytes(r.ReadByte())
                If b.Length = 0 Then Return DBNull.Value
                If tipo = &H68 Then Return b(0) <> 0
                If tipo = &H6D Then Return If(b.Length = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                If tipo = &H6F Then Return Data1900.AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) * 10 / 3.0))
                Select Case b.Length
                    Case 1 : Return CShort(b(0))
                    Case 2 : Return BitConverter.ToInt16(b, 0)
                    Case 4 : Return BitConverter.ToInt32(b, 0)
                    Case Else : Return BitConverter.ToInt64(b, 0)
                End Select
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                r.ReadBytes(2)
                Dim scala As Byte = r.ReadByte()
                Dim n As Integer = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim positivo As Boolean = r.ReadByte() = 1
                Dim b(15) As Byte
                r.Read(b, 0, n - 1)
                Return New Decimal(BitConverter.ToInt32(b, 0), BitConverter.ToInt32(b, 4), BitConverter.ToInt32(b, 8), Not positivo, scala)
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' nvarchar, nchar, varchar, char, varbinary, binary
                Dim massimo As Integer = r.ReadUInt16()
                Dim testo As Boolean = tipo <> &HA5 AndAlso tipo <> &HAD
                If testo Then r.ReadBytes(5)
                Dim b As Byte()
                If massimo = &HFFFF Then
                    b = LeggiPlp(r)
                Else
                    Dim n As Integer = r.ReadUInt16()
                    b = If(n = &HFFFF, Nothing, r.ReadBytes(n))
                End If
                If b Is Nothing Then Return DBNull.Value
                If Not testo Then Return b
                Return If(tipo = &HE7 OrElse tipo = &HEF, Encoding.Unicode, Encoding.GetEncoding(1252)).GetString(b)
            Case &H63 ' ntext
                r.ReadBytes(9)
                Dim n As Integer = r.ReadInt32()
                Return If(n = -1, DBNull.Value, Encoding.Unicode.GetString(r.ReadBytes(n)))
        End Select
        Throw New NotSupportedException("Parameter type 0x" & tipo.ToString("X2") & " not supported.")
    End Function

    Private Function LeggiPlp(ByVal r As BinaryReader) As Byte()
        If r.ReadUInt64() = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n As Integer = CInt(r.ReadUInt32())
            If n = 0 Then Return ms.ToArray()
            ms.Write(r.ReadBytes(n), 0, n)
        Loop
    End Function

    Private Sub ScriviRighe(ByVal r As Risultato)
        w.Write(CByte(&H81))
        w.Write(CUShort(r.Colonne.Count))
        For Each c As Colonna In r.Colonne
            w.Write(0)
            ' Every column is marked nullable whatever its declaration, while SQL Server sends
            ' each column's own nullability, identity and updatability flags.
            w.Write(CUShort(1))
            Select Case c.Tipo
                Case "bigint", "int", "smallint" : w.Write(New Byte() {&H26, c.Dimensione})
                Case "bit" : w.Write(New Byte() {&H68, 1})
                Case "float" : w.Write(New Byte() {&H6D, 8})
                Case "datetime" : w.Write(New Byte() {&H6F, 8})
                Case "decimal" : w.Write(New Byte() {&H6A, 17, c.Precisione, c.Scala})
                Case "varbinary"
                    w.Write(CByte(&HA5))
                    w.Write(CUShort(If(c.Lunghezza < 0, &HFFFF, c.Lunghezza)))
                Case Else
                    ' Any column type not matched above goes out as nvarchar with the fixed
                    ' collation, where SQL Server sends the column's own type.
                    w.Write(CByte(&HE7))
                    w.Write(CUShort(If(c.Lunghezza < 0, &HFFFF, c.Lunghezza * 2)))
                    w.Write(Collazione)
            End Select
            BVarChar(Left(c.Nome, 128))
        Next
        For Each riga As Object() In r.Righe
            w.Write(CByte(&HD1))
            For i As Integer = 0 To riga.Length - 1
                ScriviValore(r.Colonne(i), riga(i))
            Next
        Next
    End Sub

    Private Sub ScriviValore(ByVal c As Colonna, ByVal v As Object)
        Dim nullo As Boolean = v Is Nothing OrElse IsDBNull(v)
        Select Case c.Tipo
            Case "bigint", "int", "smallint", "bit", "float", "datetime", "decimal"
                If nullo Then w.Write(CByte(0)) : Return
                Select Case c.Tipo
                    Case "bigint" : w.Write(CByte(8)) : w.Write(CLng(v))
                    Case "int" : w.Write(CByte(4)) : w.Write(CInt(v))
                    Case "smallint" : w.Write(CByte(2)) : w.Write(CShort(v))
                    Case "bit" : w.Write(CByte(1)) : w.Write(CByte(If(CBool(v), 1, 0)))
                    Case "float" : w.Write(CByte(8)) : w.Write(CDbl(v))
                    Case "datetime"
                        Dim d As Date = CDate(v)
                        w.Write(CByte(8))
                        w.Write((d.Date - Data1900).Days)
                        w.Write(CUInt(Math.Round((d - d.Date).TotalMilliseconds * 0.3)))
                    Case "decimal"
                        Dim bits As Integer() = Decimal.GetBits(Math.Round(CDec(v), c.Scala) + New Decimal(0, 0, 0, False, c.Scala))
                        ' Decimals always take the 17-byte form whatever the precision, where SQL
                        ' Server uses 5, 9, 13 or 17 bytes according to the precision.
                        w.Write(CByte(17))
                        w.Write(CByte(If(bits(3) < 0, 0, 1)))
                        w.Write(bits(0)) : w.Write(bits(1)) : w.Write(bits(2)) : w.Write(0)
                End Select
            Case Else
                Dim b As Byte() = Nothing
                If Not nullo Then b = If(c.Tipo = "varbinary", CType(v, Byte()), Encoding.Unicode.GetBytes(CStr(v)))
                If c.Lunghezza >= 0 Then
                    If nullo Then w.Write(CUShort(&HFFFF)) Else w.Write(CUShort(b.Length)) : w.Write(b)
                ElseIf nullo Then
                    w.Write(&HFFFFFFFFFFFFFFFFUL)
                Else
                    w.Write(CULng(b.Length))
                    If b.Length > 0 Then w.Write(b.Length) : w.Write(b)
                    w.Write(0)
                End If
        End Select
    End Sub

End Class
