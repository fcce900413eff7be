' Test helper: connects the program to the SQL Server stand-in that .ci/run starts, as frmLogin does.
Friend Module TestDb

    Friend ReadOnly Catalogo As String = "TEST" & Now.ToString("yyyyMMddHHmmss")

    ''' <summary>Sets the globals as frmLogin does, connects and runs InizializzaProgramma.</summary>
    Friend Sub Connetti(Optional catalogo As String = Nothing)
        xDatabaseName = If(Environment.GetEnvironmentVariable("TALVOVEX_SQL_SERVER"), "localhost")
        xCatalog = If(catalogo, TestDb.Catalogo)
        xUsername = "sa"
        xUserPassword = If(Environment.GetEnvironmentVariable("TALVOVEX_SQL_PASSWORD"), "Password1")
        Dim db As New DbConnectionClass
        Assert.True(db.InizializzaConnection(False, False, ""), "SQL Server stand-in not reachable")
        InizializzaProgramma()
    End Sub

End Module
