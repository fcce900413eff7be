' Budget and forecast jobs, run through the program's classes and forms as the "Budget"
' button and frmGestioneDati join them.
Imports System.IO

''' <summary>
''' Each test gets its own instance, so the constructor builds a fresh chart version, category,
''' accounts and company for every test. The asserts filter by idAzienda or by the budget's ID, so
''' rows left by other tests or earlier runs are not counted.
''' </summary>
Public Class Forms11Tests

    ''' <summary>
    ''' Key of the company made in the constructor. Every count in the forecast and loan tests is
    ''' restricted to it.
    ''' </summary>
    Private ReadOnly idAzienda As Long
    ''' <summary>
    ''' After the loop this holds the id of the last account inserted, 0702. That is why the export
    ''' test expects "0702" in cell A2.
    ''' </summary>
    Private idConto As Long

    Public Sub New()
        ' Connetti comes before every Inserisci below, since each of them writes to the database.
        Connetti()
        xAppIDCODE = "FORMS11TST"
        Dim ver As New clsBPE_VER With {.DESCRIZIONE = "PdC 11", .IDCODE = xAppIDCODE}
        ' xIdPdC is a shared global. The category, the accounts and the company all point at this
        ' version through ID_BPE_VER, and the budget test reads it again when it adds account
        ' 0703.
        xIdPdC = ver.Inserisci(0)
        Dim cat As New clsBPE_CAT With {.CATEGORIA = "Ricavi", .CE = True, .ID_BPE_VER = xIdPdC}
        Dim idCat As Long = cat.Inserisci(0)
        ' Both accounts are flagged for budget and forecast, so a new budget or forecast for this
        ' company starts from these two rows.
        For Each conto In {"0701", "0702"}
            Dim pc As New clsBPE_PC With {.CONTO = conto, .DESCRIZIONE = "Conto " & conto, .CE = True, .BUDGET = True, .PREVISIONALE = True, .ID_CAT = idCat, .ID_BPE_VER = xIdPdC}
            idConto = pc.Inserisci(0)
        Next
        Dim az As New clsAZIENDE With {.AZIENDA = "Azienda 11", .IDCODE = xAppIDCODE, .ID_BPE_VER = xIdPdC}
        idAzienda = az.Inserisci(0)
        ' frmGestioneDati is given no company, so the forecast and loan tests depend on this
        ' global pointing at the company just made.
        xIdAzienda = idAzienda
    End Sub

    ''' <summary>
    ''' Handles each dialog from the message loop rather than inside the ConDialoghi timer tick, so
    ''' the dialogs a click opens are answered too.
    ''' </summary>
    Private Shared Function Differito(g As Action(Of Form)) As Action(Of Form)
        ' The returned action only queues g on f's message queue through BeginInvoke and returns
        ' at once. f must already have a window handle by then, otherwise BeginInvoke throws.
        Return Sub(f) f.BeginInvoke(New MethodInvoker(Sub() g(f)))
    End Function

    ''' <summary>Runs the button's Click handler directly, as a click on it does.</summary>
    Private Shared Sub Clic(b As Control)
        ' OnClick is protected, so it is reached through reflection. It raises Click on b
        ' directly, with no mouse input needed.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    Private Shared Function Conta(sql As String) As Integer
        ' Returns how many rows the query yields. Callers compare that number against an expected
        ' count, so each query only selects ID.
        Return FunzionidiBase.RowCountSqlGenerico(sql)
    End Function

    ''' <summary>frmGestioneDati with one of its ribbon buttons clicked.</summary>
    Private Shared Sub GestioneDati(bottone As Func(Of frmGestioneDati, DevExpress.XtraBars.BarButtonItem), gestore As Action(Of Form))
        Using g As New frmGestioneDati
            ' The form is never shown: bottone picks one of its ribbon items and PerformClick runs
            ' that item's handler. The dialogs it opens reach gestore through Differito, and Using
            ' disposes the form once ConDialoghi returns.
            ConDialoghi(Sub() bottone(g).PerformClick(), Differito(gestore))
        End Using
    End Sub

    ''' <summary>A budget made for the company, a monthly line changed, then regenerated.</summary>
    <Fact>
    Public Sub Budget_NuovoModificaRigaERigenera()
        Dim b As New clsBUDGET
        ' One handler serves every dialog that Seleziona opens and branches on form type. The
        ' order in which dialogs arrive follows the buttons clicked, not the order of this If
        ' chain.
        ConDialoghi(Sub() b.Seleziona(idAzienda),
            Differito(Sub(f)
                If TypeOf f Is frmSelezionaBudget Then
                    Dim s = DirectCast(f, frmSelezionaBudget)
                    Clic(s.SimpleButton7)
                    ' Account 0703 is added after the budget exists and without ID_CAT. It can
                    ' only reach the budget through the later regeneration, which is what gives
                    ' three rows below instead of two.
                    Dim pc As New clsBPE_PC With {.CONTO = "0703", .DESCRIZIONE = "Conto 0703", .CE = True, .BUDGET = True, .ID_BPE_VER = xIdPdC}
                    pc.Inserisci(0)
                    Clic(s.SimpleButton9)
                    Clic(s.SimpleButton1)
                    Clic(s.SimpleButton10)
                ElseIf TypeOf f Is frmNuovoBudget Then
                    ' The year typed here is the one the ANNO assert checks after selection.
                    DirectCast(f, frmNuovoBudget).intANNO.Value = 2025
                    Clic(DirectCast(f, frmNuovoBudget).SimpleButton10)
                ElseIf TypeOf f Is frmEditBudget Then
                    Clic(DirectCast(f, frmEditBudget).SimpleButton9)
                    Clic(DirectCast(f, frmEditBudget).SimpleButton10)
                ElseIf TypeOf f Is frmEditRigaBudget Then
                    ' Only January and December get values, so the row total asserted below is 100
                    ' + 50 = 150.
                    DirectCast(f, frmEditRigaBudget).vM01 = 100
                    DirectCast(f, frmEditRigaBudget).vM12 = 50
                    Clic(DirectCast(f, frmEditRigaBudget).SimpleButton3)
                End If
            End Sub))

        ' SELEZIONATO and ANNO are read back from b, which shows the budget chosen in
        ' frmSelezionaBudget flowed back into the object that opened it.
        Assert.True(b.SELEZIONATO)
        Assert.Equal(2025S, b.ANNO)
        ' Three rows: 0701 and 0702 from the constructor, plus 0703 added during the run.
        Assert.Equal(3, Conta("SELECT ID FROM BUDGET_RIGHE WHERE ID_BUDGET=" & b.ID))
        ' Exactly one row carries the edited months, and its IMPORTO equals their sum, 100 + 50 =
        ' 150.
        Assert.Equal(1, Conta("SELECT ID FROM BUDGET_RIGHE WHERE ID_BUDGET=" & b.ID & " AND M01=100 AND M12=50 AND IMPORTO=150"))

        ' A total spread evenly keeps every unit: December takes what the other months leave.
        Using r As New frmEditRigaBudget
            ' 1000 does not divide evenly by twelve (83.33... a month). An exact IMPORTO of 1000
            ' after SimpleButton2 therefore shows that no cent was lost to rounding.
            r.valImporto.Value = 1000
            Clic(r.SimpleButton2)
            Assert.Equal(1000D, r.IMPORTO)
        End Using
    End Sub

    ''' <summary>The budget exported into a copy of the budget model, one column per month.</summary>
    <Fact>
    Public Sub Budget_EsportaInExcel()
        ' Made directly through the classes rather than the dialogs. IDCODE ties it to this test's
        ' code.
        Dim b As New clsBUDGET With {.ID_AZIENDA = idAzienda, .ANNO = 2026, .IDCODE = xAppIDCODE}
        Dim idBudget As Long = b.Inserisci()
        ' idConto is account 0702. Its row holds 10 in January and 120 in December, for a total of
        ' 130.
        Dim r As New clsBUDGET_RIGHE With {.ID_BUDGET = idBudget, .ID_BPE_PC = idConto, .M01 = 10, .M12 = 120, .IMPORTO = 130}
        r.Inserisci(0)
        ' as frmSelezionaBudget "Esporta Excel" does once the file is chosen
        Dim file As String = Path.Combine(Path.GetTempPath(), "budget11.xlsx")
        ' The model next to the binaries is copied into the temp file, overwriting any copy left
        ' by an earlier run, so the export writes into a file with the expected layout.
        IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, xNomeFileModelloBudget), file, True)
        Dim esporta As New frmEsportaBudget
        esporta.NOME_FILE = file
        esporta.ID_BUDGET = idBudget
        ' The handler does nothing, so the export form has to end by itself. Tag "C" below records
        ' that it completed.
        ConDialoghi(Sub() esporta.ShowDialog(), Sub(f) Return)

        Assert.Equal("C", esporta.Tag)
        Assert.True(ApriWorkbook(file))
        ' Row 1 holds the headers and months start at column D. January is therefore D, and
        ' December, eleven columns later, is O.
        Assert.Equal("Gen", xcl.LeggiTesto("D1"))
        ' Row 2 is the only budget row: the account sits in A and its category in C.
        Assert.Equal("0702", xcl.LeggiTesto("A2"))
        Assert.Equal("Ricavi", xcl.LeggiTesto("C2"))
        Assert.Equal(10, xcl.LeggiNumero("D2"))
        Assert.Equal(120, xcl.LeggiNumero("O2"))
        xWorkBook.Dispose()
    End Sub

    ''' <summary>Economic forecasts made for two years, then one row edited.</summary>
    <Fact>
    Public Sub Previsionali_DueAnniEUnaRigaModificata()
        ' Set from the grid's row count once the new forecast exists. It is expected to hold one
        ' row per year requested.
        Dim anni As Integer = 0
        GestioneDati(Function(g) g.BarButtonPrevisionali,
            Sub(f)
                If TypeOf f Is frmSelezionaPrevisionale Then
                    Dim s = DirectCast(f, frmSelezionaPrevisionale)
                    Clic(s.SimpleButton7)
                    ' Read after Clic on SimpleButton7 returns, by which time the
                    ' frmNuoviPrevisionali opened by that click has been answered and closed.
                    anni = s.GridView1.RowCount
                    Clic(s.SimpleButton9)
                    Clic(s.SimpleButton10)
                ElseIf TypeOf f Is frmNuoviPrevisionali Then
                    DirectCast(f, frmNuoviPrevisionali).intANNO.Value = 2025
                    ' Two years starting from 2025, so the grid shows two rows.
                    DirectCast(f, frmNuoviPrevisionali).NumeroAnni.Value = 2
                    Clic(DirectCast(f, frmNuoviPrevisionali).SimpleButton10)
                ElseIf TypeOf f Is frmEditPrevisionale Then
                    Clic(DirectCast(f, frmEditPrevisionale).SimpleButton9)
                    Clic(DirectCast(f, frmEditPrevisionale).SimpleButton10)
                ElseIf TypeOf f Is frmEditRigaPrevisionale Then
                    ' vM03 is March. The stored DATA joins year and month, so 2025 and 03 give
                    ' 202503.
                    DirectCast(f, frmEditRigaPrevisionale).vM03 = 300
                    Clic(DirectCast(f, frmEditRigaPrevisionale).SimpleButton3)
                End If
            End Sub)

        Assert.Equal(2, anni)
        ' Four rows: two years times the two forecast accounts, 0701 and 0702.
        Assert.Equal(4, Conta("SELECT ID FROM PREVISIONALI_ECONOMICI WHERE ID_AZIENDA=" & idAzienda))
        Assert.Equal(1, Conta("SELECT ID FROM PREVISIONALI_ECONOMICI_DATI WHERE ID_AZIENDA=" & idAzienda & " AND DATA=202503 AND IMPORTO=300"))
        ' The March value alone makes the 2025 total of that one account equal 300.
        Assert.Equal(1, Conta("SELECT ID FROM PREVISIONALI_ECONOMICI WHERE ID_AZIENDA=" & idAzienda & " AND ANNO=2025 AND PREVISIONALE_TOTALE=300"))
    End Sub

    ''' <summary>A bank loan with two yearly rows, the first year's instalments entered.</summary>
    <Fact>
    Public Sub FinanziamentoBancario_ConRigheAnnuali()
        Dim anni As Integer = 0
        GestioneDati(Function(g) g.BarButtonItem13,
            Sub(f)
                If TypeOf f Is frmSelezionaFINANZIAMENTO_BANCA Then
                    Dim s = DirectCast(f, frmSelezionaFINANZIAMENTO_BANCA)
                    Clic(s.SimpleButton7)
                    Clic(s.SimpleButton9)
                    Clic(s.SimpleButton10)
                ElseIf TypeOf f Is frmEditPrevFinanziamentoBancario Then
                    DirectCast(f, frmEditPrevFinanziamentoBancario).DESCRIZIONE = "Mutuo 11"
                    Clic(DirectCast(f, frmEditPrevFinanziamentoBancario).SimpleButton3)
                ElseIf TypeOf f Is frmNuoviPrevisionali Then
                    DirectCast(f, frmNuoviPrevisionali).intANNO.Value = 2025
                    DirectCast(f, frmNuoviPrevisionali).NumeroAnni.Value = 2
                    Clic(DirectCast(f, frmNuoviPrevisionali).SimpleButton10)
                ElseIf TypeOf f Is frmEditRigaFinanziamento Then
                    ' Counts the openings of the yearly row editor. Only the first opening gets a
                    ' January capital of 1000; the second is confirmed unchanged.
                    anni += 1
                    If anni = 1 Then DirectCast(f, frmEditRigaFinanziamento).vM01 = 1000
                    Clic(DirectCast(f, frmEditRigaFinanziamento).SimpleButton3)
                End If
            End Sub)

        Assert.Equal(2, anni)
        ' One yearly row for each of the two years requested.
        Assert.Equal(2, Conta("SELECT ID FROM PREVISIONALI_FIN_BANCA_ANNI WHERE ID_AZIENDA=" & idAzienda))
        ' January 2025 is stored as DATA 202501. Only the first year's instalment was entered.
        Assert.Equal(1, Conta("SELECT ID FROM PREVISIONALI_FIN_BANCA_DATI WHERE ID_AZIENDA=" & idAzienda & " AND DATA=202501 AND QUOTA_CAPITALE=1000"))
    End Sub

    ''' <summary>A tax instalment plan with two yearly rows, the first year's instalments entered.</summary>
    <Fact>
    Public Sub RateizzazioneTributaria_ConRigheAnnuali()
        Dim anni As Integer = 0
        GestioneDati(Function(g) g.BarButtonItem25,
            Sub(f)
                If TypeOf f Is frmSelezionaTRIBUTARIO Then
                    Dim s = DirectCast(f, frmSelezionaTRIBUTARIO)
                    Clic(s.SimpleButton7)
                    Clic(s.SimpleButton9)
                    Clic(s.SimpleButton10)
                ElseIf TypeOf f Is frmEditPrevTrib Then
                    DirectCast(f, frmEditPrevTrib).DESCRIZIONE = "Rateizzazione 11"
                    Clic(DirectCast(f, frmEditPrevTrib).SimpleButton3)
                ElseIf TypeOf f Is frmNuoviPrevisionali Then
                    DirectCast(f, frmNuoviPrevisionali).intANNO.Value = 2025
                    DirectCast(f, frmNuoviPrevisionali).NumeroAnni.Value = 2
                    Clic(DirectCast(f, frmNuoviPrevisionali).SimpleButton10)
                ElseIf TypeOf f Is frmEditRigaTributario Then
                    ' Counts the openings of the yearly editor, so that only the first opening is
                    ' filled in.
                    anni += 1
                    ' valGEN is set on the first opening only. The assert below looks for its
                    ' 202501 row.
                    If anni = 1 Then DirectCast(f, frmEditRigaTributario).valGEN.Value = 500
                    Clic(DirectCast(f, frmEditRigaTributario).SimpleButton3)
                End If
            End Sub)

        Assert.Equal(2, anni)
        ' One yearly row for each of the two years requested.
        Assert.Equal(2, Conta("SELECT ID FROM PREVISIONALI_TRIB_ANNI WHERE ID_AZIENDA=" & idAzienda))
        Assert.Equal(1, Conta("SELECT ID FROM PREVISIONALI_TRIB_DATI WHERE ID_AZIENDA=" & idAzienda & " AND DATA=202501"))
    End Sub

    ''' <summary>A loan with no description gets the program's message and is not stored.</summary>
    <Fact>
    Public Sub FinanziamentoSenzaDescrizione_Rifiutato()
        GestioneDati(Function(g) g.BarButtonItem13,
            Sub(f)
                If TypeOf f Is frmSelezionaFINANZIAMENTO_BANCA Then
                    Clic(DirectCast(f, frmSelezionaFINANZIAMENTO_BANCA).SimpleButton7)
                    Clic(DirectCast(f, frmSelezionaFINANZIAMENTO_BANCA).SimpleButton8)
                ElseIf TypeOf f Is frmEditPrevFinanziamentoBancario Then
                    ' SimpleButton3 with no DESCRIZIONE brings up the program's warning.
                    ' SimpleButton4 then leaves the editor without storing anything.
                    Clic(DirectCast(f, frmEditPrevFinanziamentoBancario).SimpleButton3)
                    Clic(DirectCast(f, frmEditPrevFinanziamentoBancario).SimpleButton4)
                Else
                    ' Any other dialog, the warning message box included, is closed, so nothing
                    ' stays open waiting for an answer.
                    f.Close()
                End If
            End Sub)

        ' Messaggi holds the message texts shown during the run. The check finds the description
        ' warning among them.
        Assert.Contains(Messaggi, Function(m) m.Contains("Inserire la descrizione del finanziamento bancario"))
        Assert.Equal(0, Conta("SELECT ID FROM PREVISIONALI_FIN_BANCA WHERE ID_AZIENDA=" & idAzienda))
    End Sub

End Class
