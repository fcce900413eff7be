' Stand-in for Microsoft SQL Server, used by TALVOVEX through its own System.Data.SqlClient.
' A console server that speaks TDS over TCP (one thread per connection) and keeps each catalog in a
' SQLite file of the data folder, created from the schema script the first time a login names it.
'   mono SqlServer.exe --port 1433 --user sa --password Password1 --data <folder> --schema <TALVOVEX.sql>
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Programma

    Public Utente As String = "sa"
    Public Password As String = "Password1"
    Public CartellaDati As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
    Public FileSchema As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TALVOVEX.sql")

    Function Main(ByVal args As String()) As Integer
        Dim porta As Integer = 1433
        For i As Integer = 0 To args.Length - 1 Step 2
            Dim valore As String = If(i + 1 < args.Length, args(i + 1), "")
            Select Case args(i)
                Case "--port" : porta = CInt(valore)
                Case "--user" : Utente = valore
                Case "--password" : Password = valore
                Case "--data" : CartellaDati = Path.GetFullPath(valore)
                Case "--schema" : FileSchema = Path.GetFullPath(valore)
                Case Else
                    Console.Error.WriteLine("Uso: SqlServer.exe [--port 1433] [--user sa] [--password Password1] [--data cartella] [--schema file.sql]")
                    Return 2
            End Select
        Next
        Directory.CreateDirectory(CartellaDati)
        Dim ascolto As TcpListener
        Try
            ascolto = New TcpListener(IPAddress.IPv6Any, porta)
            ascolto.Server.DualMode = True
            ascolto.Start()
        Catch ex As SocketException When ex.SocketErrorCode = SocketError.AddressFamilyNotSupported
            ascolto = New TcpListener(IPAddress.Any, porta)
            ascolto.Start()
        End Try
        Console.WriteLine("SQL Server stand-in: porta " & porta & ", utente " & Utente & ", dati in " & CartellaDati)
        Do
            Dim cliente As TcpClient = ascolto.AcceptTcpClient()
            Dim t As New Thread(AddressOf New Sessione(cliente).Esegui)
            t.IsBackground = True
            t.Start()
        Loop
    End Function

End Module
