' The database helpers (FunzionidiBase, VariabiliDatabase, clsSISTEMA) through the classes and
' forms of the program that call them, on the SQL Server stand-in. Inserts run inside ConDialoghi
' so that a failing one (which shows a message) cannot hang the run.
Public Class FunzionidiBaseTests

    ''' <summary>
    ''' Each test runs on a fresh instance of the class, so every test connects to the test database
    ''' before it starts.
    ''' </summary>
    Public Sub New()
        TestDb.Connetti()
    End Sub

    <Fact>
    Public Sub InserisciLocateElimina()
        Dim t As New clsTIPOLOGIA_MODELLI With {.DESCRIZIONE = "Bilancio", .TIPOLOGIA = "XLS"}
        Dim id As Long
        ' Inserisci returns the new row's ID, which the lambda copies out of ConDialoghi.
        ConDialoghi(Sub() id = t.Inserisci())
        Assert.True(id > 0)
        Dim l As New clsTIPOLOGIA_MODELLI
        Assert.True(l.Locate(id))
        Assert.Equal("Bilancio", l.DESCRIZIONE)
        ' An insert refused by the database (the ID is taken) leaves the object able to read.
        ConDialoghi(Sub() Assert.Equal(0L, t.Inserisci(id)))
        ' The second insert used the ID already taken, so it returns 0, yet the same object can
        ' still read that row.
        Assert.True(t.Locate(id))
        l.Elimina(id)
        ' A new object is used so that no values left over from an earlier Locate can hide the
        ' deletion.
        Assert.False(New clsTIPOLOGIA_MODELLI().Locate(id))
    End Sub

    <Fact>
    Public Sub TicketSempreCrescenti()
        Dim a As Long = xSys.GetNextTicket(0)
        Dim b As Long = xSys.GetNextTicket(ItemHistoryTicket.CreaEnumerazione)
        Dim c As Long = New clsSISTEMA().GetNextTicket(0)
        ' Numbers from the shared xSys and from a new clsSISTEMA come from one sequence, whatever
        ' argument is passed.
        Assert.True(a < b AndAlso b < c)
    End Sub

    <Fact>
    Public Sub GrigliaLegataAiDocumenti()
        ' A fresh ticket as the company ID means no other budget belongs to this company.
        Dim b As New clsBUDGET With {.ID_AZIENDA = xSys.GetNextTicket(0), .ANNO = 2024, .IDCODE = xAppIDCODE}
        Dim idBudget As Long
        ConDialoghi(Sub() idBudget = b.Inserisci())
        Dim f As New frmSelezionaBudgetAzienda
        f.ID_AZIENDA = b.ID_AZIENDA
        Assert.Equal(idBudget, f.Id())
        f.ID_AZIENDA = -1
        ' With no budget for the company, Id gives 0.
        Assert.Equal(0L, f.Id())
    End Sub

    <Fact>
    Public Sub RigheCercatePresentiEAssenti()
        ' The ticket makes the code unique, so the first lookups must fail.
        Dim codice As String = "T" & xSys.GetNextTicket(0).ToString
        Dim lic As New clsLICENZE With {.IDCODE = codice}
        Dim pos As New clsLICENZE_HWID With {.IDCODE = codice, .HWID = "PC-" & codice}
        Dim pkg As New clsSYS_PACKAGES_DONE With {.HWID = pos.HWID, .ID_PACKAGE = 7}
        Assert.False(lic.LocateIdCode(codice))
        Assert.False(lic.VerificaPostazione(codice, pos.HWID))
        Assert.False(pkg.ControllaInstallazionePackage(7, pos.HWID))
        ConDialoghi(Sub()
                        lic.Inserisci()
                        pos.Inserisci()
                        pkg.Inserisci()
                    End Sub)
        ' A new object finds the licence, so the lookup reads the database.
        Assert.True(New clsLICENZE().LocateIdCode(codice))
        Assert.True(lic.VerificaPostazione(codice, pos.HWID))
        Assert.True(pkg.ControllaInstallazionePackage(7, pos.HWID))
    End Sub

    <Fact>
    Public Sub TotaleSenzaRigheZero()
        ' SUM over no rows gives NULL, and TotaleTabella turns it into 0.
        Assert.Equal(0D, FunzionidiBase.TotaleTabella("SELECT SUM(IMPORTO) AS Somma FROM IMPORTAZIONI_RIGHE WHERE ID_IMPORTAZIONE=-1"))
    End Sub

    <Fact>
    Public Sub PulisceTieneSoloRigheConImporti()
        Dim idBudget As Long = xSys.GetNextTicket(0)
        Dim r As New clsBUDGET_RIGHE With {.ID_BUDGET = idBudget, .ID_BPE_PC = 1}
        ConDialoghi(Sub()
                        r.Inserisci()
                        r.M03 = 150D
                        ' The same object is inserted twice: first with no amounts, then with M03
                        ' = 150, giving two rows.
                        r.Inserisci()
                    End Sub)
        Assert.True(New clsBUDGET().Pulisce(idBudget))
        Assert.Equal(1, FunzionidiBase.RowCountSqlGenerico("SELECT ID FROM BUDGET_RIGHE WHERE ID_BUDGET=" & idBudget & " AND M03=150"))
        ' After Pulisce, only the row with M03 = 150 is left.
        Assert.Equal(1, FunzionidiBase.RowCountSqlGenerico("SELECT ID FROM BUDGET_RIGHE WHERE ID_BUDGET=" & idBudget))
    End Sub

End Class
