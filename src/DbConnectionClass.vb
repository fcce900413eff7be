''' <summary>
''' Tests whether a SQL Server database can be opened, either a LocalDB instance attaching
''' bpcompanion.mdf or a named server and catalog, and records the outcome. It builds the connection
''' string in FileConfig, puts a new SqlConnection in VariabiliDatabase.Connection, opens and closes
''' it as a probe, then sets and returns xConnessione. The connection is left closed in
''' VariabiliDatabase.Connection, so later code must open it before use.
''' </summary>
Public Class DbConnectionClass


    '******************************************************
    '* Inizializza la Connessione al Database.
    Public Function InizializzaConnection(Optional ByVal bitLoadFromFile As Boolean = False, Optional ByVal vConnessioneTrusted As Boolean = False, Optional ByVal vPercorso As String = "") As Boolean

        If bitLoadFromFile Then
            '******************************************************
            '* Instanzia LocalDB.
            Dim comando As String

            comando = "SQLlocaldb create BPC"
            ' Waiting for each command to finish means the instance exists before it is started,
            ' and is running before the connection attempt below.
            Shell("cmd.exe /c" & comando, AppWinStyle.NormalFocus, True)

            comando = "SQLlocaldb start BPC"
            Shell("cmd.exe /c" & comando, AppWinStyle.NormalFocus, True)

            '******************************************************
            '* Connessione al Database.
            xDatabaseOnFile = True

            Dim vDirectory As String

            vDirectory = xAppDataFolder

            ' The first line of parDbConnection.bpi in the startup folder chooses the folder
            ' holding the .mdf; a blank or whitespace-only line falls back to the startup folder,
            ' not to xAppDataFolder.
            If System.IO.File.Exists(Application.StartupPath() & "\parDbConnection.bpi") Then
                Dim tr As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(Application.StartupPath() & "\parDbConnection.bpi")
                Dim vPath As String = tr.ReadLine()
                tr.Close()

                If Len(Trim(vPath)) = 0 Then
                    vPath = Application.StartupPath()
                End If

                ' For example, a path of C:\Data gives AttachDbFilename=C:\Data\bpcompanion.mdf.
                FileConfig = String.Format("Data Source=(localdb)\BPC;AttachDbFilename={0}\bpcompanion.mdf;Integrated Security=True;Connect Timeout=30;", (vPath))
            Else
                FileConfig = String.Format("Data Source=(localdb)\BPC;AttachDbFilename={0}\bpcompanion.mdf;Integrated Security=True;Connect Timeout=30;", (xAppDataFolder))
            End If

            ' Any exception while creating or opening the connection yields False instead of
            ' reaching the caller.
            Try
                'Crea Connessione al Server.
                VariabiliDatabase.Connection = New System.Data.SqlClient.SqlConnection(FileConfig)

                'apre la Connessione
                VariabiliDatabase.Connection.Open()

                'Esiste? Ritorna "True".
                Dim vStato As Boolean = VariabiliDatabase.Connection.State

                'Reset.
                VariabiliDatabase.Connection.Close()

                xConnessione = True

            Catch ex As Exception
                'Errore.
                xConnessione = False
            End Try
        Else
            ' Without a trusted connection, the stored user name and password go into the string;
            ' otherwise Windows authentication (SSPI) is used.
            If Not vConnessioneTrusted Then
                FileConfig = "Data Source=" & xDatabaseName & ";" & "Initial Catalog=" & xCatalog & ";" & "Uid=" & xUsername & "; Pwd=" & xUserPassword & ";"
            Else
                FileConfig = "Data Source=" & xDatabaseName & ";" & "Initial Catalog=" & xCatalog & ";" & "Integrated Security=SSPI;"
            End If

            Try
                'Crea Connessione al Server.
                VariabiliDatabase.Connection = New System.Data.SqlClient.SqlConnection(FileConfig)

                'apre la Connessione
                VariabiliDatabase.Connection.Open()

                'Esiste? Ritorna "True".
                Dim vStato As Boolean = VariabiliDatabase.Connection.State

                'Reset.
                VariabiliDatabase.Connection.Close()

                xConnessione = True

            Catch ex As Exception
                'Errore.
                xConnessione = False
            End Try
        End If

        ' The result is kept in xConnessione, so the outcome of the latest call stays readable
        ' after this returns.
        Return xConnessione

    End Function
End Class
