Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports DevExpress.XtraGrid.Views.Grid

' Report models, "Inserisci su xls": each model's form, set up as frmSelezionaFileOutput
' sets it, fills a workbook made here with its BCTool map from one company's data, recalculates and
' saves it; the pickers are answered as a user would. The models' catalog is their own, with the
' company's chart as version 1, mirrored in [BPC-FC09001] as the forecast blocks read it.
Public Class ModelliTests
    Implements IDisposable

    Private Shared cAzienda, cElab1, cElab2, cXbrl, cBudget As Long
    Private Shared ReadOnly scelte As New Queue(Of Long)
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "modelli_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        TestDb.Connetti("M" & TestDb.Catalogo)
        xAppIDCODE = "MODELLI"
        Directory.CreateDirectory(cartella)
        If cAzienda = 0 Then Azienda()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        xWorkBook.Dispose()
        Directory.Delete(cartella, True)
    End Sub

    ''' <summary>
    ''' The company: chart version 1 (Ricavi, Costi for CE, budget; Cassa, Capitale for SP; Ricavi
    ''' also forecast), the 2023 and 2022 balances imported and elaborated, an XBRL balance, the 2024
    ''' budget, and forecasts from January 2024 (economic, a bank loan, a tax instalment plan).
    ''' </summary>
    Private Shared Sub Azienda()
        ' A new catalog has the standard chart as version 1; its categories and accounts give way to these.
        EseguiSql("DELETE FROM BPE_PC WHERE ID_BPE_VER=1")
        EseguiSql("DELETE FROM BPE_CAT WHERE ID_BPE_VER=1")
        Dim ce As New clsBPE_CAT With {.CATEGORIA = "Economico", .CE = True, .ID_BPE_VER = 1}
        Dim sp As New clsBPE_CAT With {.CATEGORIA = "Patrimoniale", .SP = True, .ID_BPE_VER = 1}
        ce.Inserisci()
        sp.Inserisci()
        Dim conti As Long() = {Conto("R01", "Ricavi", ce.ID, 1), Conto("C01", "Costi", ce.ID, 2), Conto("A01", "Cassa", sp.ID, 3), Conto("P01", "Capitale", sp.ID, 4)}
        EseguiSql("DELETE FROM [BPC-FC09001].[dbo].[BPE_PC] WHERE ID_BPE_VER=1")
        EseguiSql("INSERT INTO [BPC-FC09001].[dbo].[BPE_PC] SELECT * FROM BPE_PC WHERE ID_BPE_VER=1")
        cAzienda = New clsAZIENDE With {.AZIENDA = "Modelli Srl", .CARTELLA_PREDEFINITA = Path.GetTempPath(), .IDCODE = xAppIDCODE, .ID_BPE_VER = 1}.Inserisci()
        cElab1 = Elaborazione(#12/31/2023#, conti, {1000, -400, 600, -600})
        cElab2 = Elaborazione(#12/31/2022#, conti, {800, -300, 500, -500})

        cXbrl = New clsBILANCI_SEMP With {.ID_AZIENDA = cAzienda, .DATA = #12/31/2023#, .ANNO = "2023", .IDCODE = xAppIDCODE}.Inserisci()
        Call New clsBILANCI_SEMP_RIGHE With {.ID_BILANCIO = cXbrl, .RIGA = 5, .DESCRIZIONE = "Crediti", .CORRENTE = 111, .PRECEDENTE = 99}.Inserisci()
        Call New clsBILANCI_SEMP_RIGHE With {.ID_BILANCIO = cXbrl, .RIGA = 6, .DESCRIZIONE = "Debiti", .CORRENTE = 222, .PRECEDENTE = 200}.Inserisci()

        cBudget = New clsBUDGET With {.ID_AZIENDA = cAzienda, .ANNO = 2024, .IDCODE = xAppIDCODE}.Inserisci()
        For c As Integer = 0 To 1
            Dim r As New clsBUDGET_RIGHE With {.ID_BUDGET = cBudget, .ID_BPE_PC = conti(c)}
            For m As Integer = 1 To 12
                CallByName(r, "M" & m.ToString("00"), CallType.Let, If(c = 0, 100 * m, -50))
            Next
            r.Inserisci()
        Next

        Dim p As Long = New clsPREVISIONALI With {.ID_AZIENDA = cAzienda, .ID_BPE_PC = conti(0), .ANNO = 2024, .IDCODE = xAppIDCODE}.Inserisci()
        For m As Integer = 1 To 2
            Call New clsPREVISIONALI_DATI With {.ID_PREVISIONALE = p, .ID_AZIENDA = cAzienda, .ID_BPE_PC = conti(0), .ANNO = 2024, .MESE = xMesiAnno(m), .DATA = 202400 + m, .IMPORTO = 400 + 100 * m}.Inserisci()
        Next
        Dim f As Long = New clsPREVISIONALI_FIN_BANCA With {.DESCRIZIONE = "Mutuo", .ID_AZIENDA = cAzienda, .IDCODE = xAppIDCODE, .ATTIVO = True}.Inserisci()
        Call New clsPREVISIONALI_FIN_BANCA_DATI With {.ID_PREVISIONALE_FIN_BANCA = f, .ID_AZIENDA = cAzienda, .ANNO = 2024, .MESE = xMesiAnno(1), .DATA = 202401, .QUOTA_CAPITALE = 100, .ONERI_FINANZIARI = 10}.Inserisci()
        Dim t As Long = New clsPREVISIONALI_TRIB With {.DESCRIZIONE = "Rateizzazione IVA", .ID_AZIENDA = cAzienda, .IDCODE = xAppIDCODE}.Inserisci()
        Call New clsPREVISIONALI_TRIB_DATI With {.ID_PREVISIONALE_TRIB = t, .ID_AZIENDA = cAzienda, .ANNO = 2024, .MESE = xMesiAnno(1), .DATA = 202401, .QUOTA_CAPITALE = 50, .SAN_INT = 5}.Inserisci()
    End Sub

    Private Shared Function Conto(codice As String, descrizione As String, categoria As Long, ordine As Integer) As Long
        Dim ce As Boolean = ordine <= 2
        Return New clsBPE_PC With {.CONTO = codice, .DESCRIZIONE = descrizione, .ID_CAT = categoria, .CE = ce, .SP = Not ce, .BUDGET = ce, .PREVISIONALE = ordine = 1, .ID_BPE_VER = 1, .ORDINE = ordine}.Inserisci()
    End Function

    ''' <summary>
    ''' A balance imported and elaborated (the elaboration has the import's ID); Ricavi is 50 less
    ''' without adjustments (VALORE), and Ricavi and Cassa were imported as accounts 4010 and 1010.
    ''' </summary>
    Private Shared Function Elaborazione(data As Date, conti As Long(), importi As Integer()) As Long
        Dim id As Long = New clsIMPORTAZIONI With {.ID_AZIENDA = cAzienda, .DATA = data, .DESCRIZIONE = "Bilancio " & data.Year, .CE = True, .SP = True, .CE_ELABORABILE = True, .SP_ELABORABILE = True, .CE_ELABORATO = True, .SP_ELABORATO = True, .IDCODE = xAppIDCODE}.Inserisci()
        Dim el As New clsELABORAZIONI With {.DATA = data, .DESCRIZIONE = "Bilancio " & data.Year, .CE = True, .SP = True, .IDCODE = xAppIDCODE}
        el.Inserisci(id)
        For i As Integer = 0 To 3
            Call New clsELABORAZIONI_RIGHE With {.ID_ELABORAZIONE = id, .ID_BPE_PC = conti(i), .IMPORTO = importi(i), .VALORE = importi(i) - If(i = 0, 50, 0)}.Inserisci()
        Next
        For Each i As Integer In {0, 2}
            Call New clsIMPORTAZIONI_RIGHE With {.ID_IMPORTAZIONE = id, .CONTO = If(i = 0, "4010", "1010"), .DESCRIZIONE = If(i = 0, "Vendite", "Cassa contanti"), .ABBINATO = True, .ID_BPE_PC = conti(i), .CE = i = 0, .SP = i = 2, .IMPORTO = importi(i), .VALORE = importi(i)}.Inserisci()
        Next
        Return id
    End Function

    ' --- the model workbook and the dialogs -------------------------------------------------------

    ''' <summary>
    ''' The workbook of a try: sheet BCTool with the model code in B1; each "riga=Foglio!CR" of the
    ''' map sets the block's flag (A), sheet (F), column (G) and first row (H) and adds the sheet (also
    ''' with suffisso); each "Cella=valore" is written as it is. It is left open, as ValutaFileExcel
    ''' leaves it for the model's form.
    ''' </summary>
    Private Function Modello(codice As String, mappa As String, Optional suffisso As String = Nothing) As String
        Dim nome As String = Path.Combine(cartella, codice & ".xlsx")
        xWorkBook = New DevExpress.Spreadsheet.Workbook
        xcl.Aggiungi("BCTool")
        For Each voce As String In mappa.Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim m As Match = Regex.Match(voce, "^(\d+)=(.+)!([A-Z]+)(\d+)$")
            Dim p As String() = voce.Split("="c)
            xcl.VaiAFoglio("BCTool")
            If m.Success Then
                xcl.ScriviNumero("A" & p(0), 1)
                xcl.ScriviTesto("F" & p(0), m.Groups(2).Value)
                xcl.ScriviTesto("G" & p(0), m.Groups(3).Value)
                xcl.ScriviNumero("H" & p(0), CDbl(m.Groups(4).Value))
                For Each foglio As String In {m.Groups(2).Value, m.Groups(2).Value & suffisso}
                    If Not xcl.VaiAFoglio(foglio) Then xcl.Aggiungi(foglio)
                Next
            ElseIf IsNumeric(p(1)) Then
                xcl.ScriviNumero(p(0), CDbl(p(1)))
            Else
                xcl.ScriviTesto(p(0), p(1))
            End If
        Next
        xcl.VaiAFoglio("BCTool")
        xcl.ScriviTesto("B1", codice)
        SalvaWorkbook(nome)
        Assert.True(ApriWorkbook(nome))
        Return nome
    End Function

    ''' <summary>Opens the saved workbook again and reads each "Foglio!Cella=valore" (dates as dd/MM/yyyy).</summary>
    Private Shared Sub Verifica(nome As String, attese As String)
        Assert.True(ApriWorkbook(nome))
        For Each attesa As String In attese.Split("|"c)
            Dim cella As String() = attesa.Split("="c)(0).Split("!"c)
            Assert.True(xcl.VaiAFoglio(cella(0)), cella(0))
            Dim letto As String = If(xcl.CellType(cella(1)) = 4, xcl.LeggiData(cella(1)).ToString("dd/MM/yyyy"), xcl.LeggiTesto(cella(1)))
            Assert.Equal(attesa, cella(0) & "!" & cella(1) & "=" & letto)
        Next
    End Sub

    Private Shared Function Campo(f As Form, nome As String) As Object
        Dim p As PropertyInfo = f.GetType().GetProperty(nome, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        Return If(p Is Nothing, Nothing, p.GetValue(f))
    End Function

    ''' <summary>
    ''' Runs azione answering its dialogs: a picker focuses the next ID of scelte and confirms, any
    ''' other form goes to lavoro, message boxes (and forms without lavoro) are closed.
    ''' </summary>
    Private Shared Sub Dialoghi(azione As Action, Optional lavoro As Action(Of Form) = Nothing)
        ConDialoghi(azione, Sub(f) f.BeginInvoke(
            Sub()
                Dim g = TryCast(Campo(f, "GridView1"), GridView)
                If g IsNot Nothing AndAlso scelte.Count > 0 Then
                    Dim t As DataTable = CType(g.GridControl.DataSource, DataSet).Tables(0)
                    g.FocusedRowHandle = t.Rows.IndexOf(t.Select("ID=" & scelte.Dequeue())(0))
                    Premi(CType(Campo(f, "SimpleButton10"), Control))
                ElseIf lavoro IsNot Nothing AndAlso f.GetType().Name <> "MessageBoxForm" Then
                    lavoro(f)
                Else
                    f.Close()
                End If
            End Sub))
    End Sub

    ''' <summary>Runs azione, whose picker is answered with the row of this ID.</summary>
    Private Shared Sub Scegli(id As Long, azione As Action)
        scelte.Enqueue(id)
        Dialoghi(azione)
    End Sub

    ''' <summary>Presses Elabora: the form fills, recalculates and saves the workbook.</summary>
    Private Shared Sub Elabora(elabora As Control)
        Dialoghi(Sub() Premi(elabora))
        Assert.Contains(Messaggi, Function(m) m.EndsWith("Inserimento su file completato"))
    End Sub

    ''' <summary>Answers the file dialog with a path typed in its name box.</summary>
    Private Shared Sub ScegliFile(f As Form, percorso As String)
        Trova(f, Function(c) TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown).Text = percorso
        Premi(Trova(f, Function(c) TypeOf c Is ButtonBase AndAlso c.Text.Replace("&", "") = "Open"))
    End Sub

    ' --- the model jobs ---------------------------------------------------------------------------

    ''' <summary>Contabilità Semplificata (AFGUUIY): year, last CE, CE N-1, budget; a formula on them is recalculated.</summary>
    <Fact>
    Public Sub Semplificata_AFGUUIY()
        Dim nome As String = Modello("AFGUUIY", "3=Dati!B2|4=CE!B2|9=CE!C2|19=Budget!B2")
        xcl.VaiAFoglio("CE")
        xcl.ScriviFormula("E2", "=B2+C2")
        Dim f As New frmVisSemplificata With {.NOMEFILE = nome, .NOMEMODELLO = "", .ID_AZIENDA = cAzienda}
        f.Show()
        Scegli(cElab1, Sub() f.chkUltimoCESP.Checked = True)
        Scegli(cElab2, Sub() f.chkBilancioN1.Checked = True)
        Scegli(cBudget, Sub() f.chkBudget.Checked = True)
        f.intAnno.Value = 2023
        Elabora(f.SimpleButton27)
        Verifica(nome, "Dati!B2=2023|CE!B2=1000|CE!B3=-400|CE!C2=800|CE!C3=-300|CE!E2=1800|Budget!B2=100|Budget!M2=1200|Budget!B3=-50|Budget!M3=-50")
    End Sub

    ''' <summary>
    ''' Jobs 33 and 34, Check Up Aziendale (AFHTYRR) and Check Up Commessa (AFHDYRR), both on
    ''' frmVisNuovoCheckupAziendale: date, last CE/SP, N-1 from an elaboration, N-2 from the XBRL
    ''' balance, the import report, the budget and the 60 forecast months.
    ''' </summary>
    <Theory, InlineData("AFHTYRR"), InlineData("AFHDYRR")>
    Public Sub CheckUp(codice As String)
        Dim nome As String = Modello(codice, "3=Dati!B2|4=CE!B2|5=SP!B2|6=RepCE!A2|7=RepSP!A2|9=CE!C2|14=SP!C2|10=CE!D2|19=Budget!B2|20=Abbr!A1|22=Prev!B2|23=FinQC!B2|24=FinOF!B2|25=TribQC!B2|26=TribSI!B2")
        Dim f As New frmVisNuovoCheckupAziendale With {.NOMEFILE = nome, .NOMEMODELLO = "", .ID_AZIENDA = cAzienda}
        f.Show()
        Scegli(cElab1, Sub() f.chkUltimoCESP.Checked = True)
        f.chkBilancioN1.Checked = True
        Scegli(cElab2, Sub() f.SelezionaN1())
        f.chkBilancioN2.Checked = True
        f.RadioAnno2.SelectedIndex = 1
        Scegli(cXbrl, Sub() f.SelezionaN2())
        f.CheckEdit1.Checked = True
        Scegli(cBudget, Sub() f.SelezionaBudget())
        For Each c As CheckBox In {f.chkReportCESP, f.chkPrevisionaliEconomici, f.chkNuoviFinanziamentiBancari, f.chkDebitiTributari}
            c.Checked = True
        Next
        Elabora(f.SimpleButton27)
        Verifica(nome, "Dati!B2=2023|Dati!B4=DIC|CE!B2=1000|CE!B3=-400|SP!B2=600|SP!B3=-600|CE!C2=800|SP!C3=-500|Abbr!D5=111|Abbr!D6=222|" &
                 "RepCE!A2=R01|RepCE!B2=4010|RepCE!C2=Vendite|RepCE!G2=800|RepCE!H2=1000|RepCE!I2=Ricavi|RepSP!B2=1010|RepSP!H2=600|Budget!B2=100|Budget!M2=1200|Budget!B3=-50|" &
                 "Prev!B2=500|Prev!C2=600|FinQC!A2=Mutuo|FinQC!B2=100|FinOF!B2=10|TribQC!A2=Rateizzazione IVA|TribQC!B2=50|TribSI!B2=5")
    End Sub

    ''' <summary>
    ''' Check Up Aziendale Consuntivo (AFHZZGG): year, last CE/SP without adjustments, N-1,
    ''' budget; then frmSelezionaFileOutput lists the reports of BCTool E23:F52 for frmVisualizzaReport.
    ''' </summary>
    <Fact>
    Public Sub CheckUpConsuntivo_AFHZZGG()
        Dim nome As String = Modello("AFHZZGG", "3=Dati!B2|4=CE!B2|5=SP!B2|9=CE!C2|14=SP!C2|19=Budget!B2|E23=Conto economico|F23=CE")
        Dim f As New frmVisCheckupAziendaleConsuntivo With {.NOMEFILE = nome, .NOMEMODELLO = "", .ID_AZIENDA = cAzienda}
        f.Show()
        Scegli(cElab1, Sub() f.chkUltimoCESP.Checked = True)
        Scegli(cElab2, Sub() f.chkBilancioN1.Checked = True)
        Scegli(cBudget, Sub() f.chkBudget.Checked = True)
        f.intAnno.Value = 2024
        f.chkRettifiche.Checked = True
        Elabora(f.SimpleButton27)
        LeggiConfigurazioneReport(xReportAnnuali, xNumRepAnnuali, "BCTool")
        Assert.Equal({"1", "Conto economico", "CE"}, {xNumRepAnnuali.ToString, xReportAnnuali(0, 1), xReportAnnuali(0, 2)})
        Verifica(nome, "Dati!B2=2024|CE!B2=950|CE!B3=-400|SP!B2=600|CE!C2=750|SP!C3=-500|Budget!B2=100|Budget!M2=1200|Budget!B3=-50")
    End Sub

    ''' <summary>Budget di Tesoreria (AB3RRTY): date, last SP, bank loan and tax instalments by month.</summary>
    <Fact>
    Public Sub BudgetTesoreria_AB3RRTY()
        Dim nome As String = Modello("AB3RRTY", "3=Dati!B2|14=SP!B2|23=FinQC!B2|24=FinOF!B2|25=TribQC!B2|26=TribSI!B2")
        Dim f As New frmVisBudgetTesoreria With {.NOMEFILE = nome, .NOMEMODELLO = "", .ID_AZIENDA = cAzienda}
        f.Show()
        Scegli(cElab1, Sub() f.chkUltimoCESP.Checked = True)
        f.chkNuoviFinanziamentiBancari.Checked = True
        f.chkDebitiTributari.Checked = True
        Elabora(f.SimpleButton27)
        Verifica(nome, "Dati!B2=31/12/2023|SP!B2=600|SP!B3=-600|FinQC!A2=Mutuo|FinQC!B2=100|FinQC!C2=|FinOF!B2=10|TribQC!A2=Rateizzazione IVA|TribQC!B2=50|TribSI!B2=5")
    End Sub

    ''' <summary>Piano Industriale (ALMGHI): date, last CE/SP, N-1 and the 120 forecast months.</summary>
    <Fact>
    Public Sub PianoIndustriale_ALMGHI()
        Dim nome As String = Modello("ALMGHI", "3=Dati!B2|4=CE!B2|5=SP!B2|9=CE!C2|14=SP!C2|17=Prev!B2|23=FinQC!B2|24=FinOF!B2|25=TribQC!B2|26=TribSI!B2")
        Dim f As New frmVisNuovoPianoIndustriale With {.NOMEFILE = nome, .NOMEMODELLO = "", .ID_AZIENDA = cAzienda}
        f.Show()
        Scegli(cElab1, Sub() f.chkUltimoCESP.Checked = True)
        Scegli(cElab2, Sub() f.chkBilancioN1.Checked = True)
        For Each c As CheckBox In {f.chkPrevisionaliEconomici, f.chkNuoviFinanziamentiBancari, f.chkDebitiTributari}
            c.Checked = True
        Next
        Elabora(f.SimpleButton27)
        Verifica(nome, "Dati!B2=31/12/2023|CE!B2=1000|SP!B2=600|CE!C2=800|SP!C2=500|Prev!B2=500|Prev!C2=600|FinQC!A2=Mutuo|FinQC!B2=100|FinOF!B2=10|TribQC!B2=50|TribSI!B2=5")
    End Sub

    ''' <summary>Valutazione d'Azienda (ADRTWWD): date, last CE/SP and N-1.</summary>
    <Fact>
    Public Sub ValutazioneAzienda_ADRTWWD()
        Dim nome As String = Modello("ADRTWWD", "3=Dati!B2|4=CE!B2|5=SP!B2|9=CE!C2|14=SP!C2")
        Dim f As New frmVisValutazioneAzienda With {.NOMEFILE = nome, .NOMEMODELLO = "", .ID_AZIENDA = cAzienda}
        f.Show()
        Scegli(cElab1, Sub() f.chkUltimoCESP.Checked = True)
        Scegli(cElab2, Sub() f.chkBilancioN1.Checked = True)
        Elabora(f.SimpleButton27)
        Verifica(nome, "Dati!B2=31/12/2023|CE!B2=1000|CE!B3=-400|SP!B2=600|CE!C2=800|SP!C2=500")
    End Sub

    ''' <summary>Bilancio Abbreviato (AGGURIK): the XBRL balance, this year and the one before, on an Italian PC.</summary>
    <Fact>
    Public Sub BilancioAbbreviato_AGGURIK()
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
        Try
            Dim nome As String = Modello("AGGURIK", "4=Abbr!A1")
            Dim f As New frmVisBilancioAbbreviato With {.NOMEFILE = nome, .NOMEMODELLO = "", .ID_AZIENDA = cAzienda}
            f.Show()
            Scegli(cXbrl, Sub() f.chkUltimoCESP.Checked = True)
            Elabora(f.SimpleButton27)
            Verifica(nome, "Abbr!B2=31/12/2023|Abbr!C2=31/12/2022|Abbr!B5=111|Abbr!C5=99|Abbr!B6=222|Abbr!C6=200")
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

    ''' <summary>Check Up Economico Mensile (AQHWYR): year, January and July, budget.</summary>
    <Fact>
    Public Sub ConsuntivoMensile_AQHWYR()
        Dim nome As String = Modello("AQHWYR", "3=Dati!B2|9=CE!B2|10=CE!C2|15=CE!H2|22=Budget!B2")
        Dim f As New frmVisConsuntivoMensile With {.NOMEFILE = nome, .NOMEMODELLO = "", .ID_AZIENDA = cAzienda}
        f.Show()
        Scegli(cElab1, Sub() f.chkM01.Checked = True)
        Scegli(cElab2, Sub() f.chkM07.Checked = True)
        Scegli(cBudget, Sub() f.chkBudget.Checked = True)
        f.intAnno.Value = 2024
        Elabora(f.SimpleButton27)
        Verifica(nome, "Dati!B2=2024|CE!B2=1000|CE!B3=-400|CE!C2=|CE!H2=800|CE!H3=-300|Budget!B2=100|Budget!M3=-50")

        ' A month after May, alone, is enough to run.
        nome = Modello("AQHWYR", "15=CE!H2")
        f = New frmVisConsuntivoMensile With {.NOMEFILE = nome, .NOMEMODELLO = "", .ID_AZIENDA = cAzienda}
        f.Show()
        Scegli(cElab2, Sub() f.chkM07.Checked = True)
        f.intAnno.Value = 2024
        Elabora(f.SimpleButton27)
        Verifica(nome, "CE!H2=800")
    End Sub

    ''' <summary>Monitoraggio Aziendale (AFHTMWS): date, last CE/SP, N-1 and N-2 from the XBRL balance.</summary>
    <Fact>
    Public Sub MonitoraggioAziendale_AFHTMWS()
        Dim nome As String = Modello("AFHTMWS", "3=Dati!B2|4=CE!B2|5=SP!B2|9=CE!C2|14=SP!C2|10=CE!D2|20=Abbr!A1")
        Dim f As New frmVisMonitoraggioAziendale With {.NOMEFILE = nome, .NOMEMODELLO = "", .ID_AZIENDA = cAzienda}
        f.Show()
        Scegli(cElab1, Sub() f.chkUltimoCESP.Checked = True)
        f.chkBilancioN1.Checked = True
        Scegli(cElab2, Sub() f.SelezionaN1())
        f.chkBilancioN2.Checked = True
        f.RadioAnno2.SelectedIndex = 1
        Scegli(cXbrl, Sub() f.SelezionaN2())
        Elabora(f.SimpleButton27)
        Verifica(nome, "Dati!B2=2023|Dati!B4=DIC|CE!B2=1000|SP!B2=600|CE!C2=800|SP!C2=500|Abbr!D5=111|Abbr!D6=222")
    End Sub

    Private Const Sviluppatore As String = "3=Dati!B2|4=CE!C2|5=SP!C2|6=RepCE!A2|7=RepSP!A2|9=CE!D2|14=SP!D2|19=Budget!C2|22=Prev!C2|23=FinQC!C2|" &
        "24=FinOF!C2|25=TribQC!C2|26=TribSI!C2|28=PdCSP!B3|29=PdCCE!B3|L18=1|J16=1|L16=2"

    ''' <summary>
    ''' Modello Sviluppatore (DEVAJH1), the one model frmSelezionaFileOutput accepts without
    ''' a licence check: the workbook is opened and checked there, and Conferma opens
    ''' frmVisInserimentoSviluppatore, which writes the chart of accounts, the last CE/SP with an
    ''' interim situation (November) and the import report.
    ''' </summary>
    <Fact>
    Public Sub Sviluppatore_DEVAJH1()
        Dim nome As String = Modello("DEVAJH1", Sviluppatore & "|L17=Prova", "-01")
        xIdAzienda = cAzienda
        Dim s As New frmSelezionaFileOutput
        s.Show()
        Dialoghi(Sub() Premi(s.SimpleButton1), Sub(f) ScegliFile(f, nome))
        Assert.Equal("[S] - Prova", s.lblTipologiaFile.Text)
        s.chkApriFile.Checked = False
        scelte.Enqueue(cElab1)
        scelte.Enqueue(cElab2)
        Dialoghi(Sub() Premi(s.cmdConferma),
                 Sub(f)
                     Dim v = TryCast(f, frmVisInserimentoSviluppatore)
                     Dim i = TryCast(f, frmVisSviluppoSituazioniInfraannuali)
                     If v IsNot Nothing Then
                         v.chkUltimoCESP.Checked = True
                         Premi(v.SimpleButton1)
                         v.chkReportCESP.Checked = True
                         Premi(v.SimpleButton27)
                     Else
                         i.chkBilancioN1.Checked = True
                         i.SelezionaSituazione(1)
                         Premi(i.SimpleButton3)
                     End If
                 End Sub)
        Assert.Equal("C", s.Tag)
        Verifica(nome, "Dati!B2=31/12/2023|CE-01!C2=1000|SP-01!C3=-600|CE-01!B1=NOV|CE-01!B2=800|SP-01!B2=500|RepCE-01!A2=R01|RepCE-01!R2=800|RepCE-01!S2=1000|" &
                 "RepCE-01!T2=Ricavi|RepSP-01!S2=600|PdCSP!B3=A01|PdCSP!C3=Cassa|PdCSP!D3=Patrimoniale|PdCCE!B4=C01")
    End Sub

    ''' <summary>
    ''' Jobs 43 and 44, Budget Annuale (GMHTURK) and Monitoraggio Azienda Produzione (Q378TYY), on
    ''' frmVisInserimentoSviluppatore too: last CE/SP, N-1, budget and forecasts on the sheets of the
    ''' company in position 1 ("-01"), and the chart of accounts.
    ''' </summary>
    <Theory, InlineData("GMHTURK"), InlineData("Q378TYY")>
    Public Sub SviluppatoreBudgetEPrevisionali(codice As String)
        Dim nome As String = Modello(codice, Sviluppatore, "-01")
        xIdPdC = 99 ' the chart of the company chosen earlier in the main window, not this one's
        Dim f As New frmVisInserimentoSviluppatore With {.NOMEFILE = nome, .NOMEMODELLO = "", .ID_AZIENDA = cAzienda}
        f.Show()
        Scegli(cElab1, Sub() f.chkUltimoCESP.Checked = True)
        f.chkBilancioN1.Checked = True
        Scegli(cElab2, Sub() f.SelezionaN1())
        f.CheckEdit1.Checked = True
        Scegli(cBudget, Sub() f.SelezionaBudget())
        For Each c As CheckBox In {f.chkPrevisionaliEconomici, f.chkNuoviFinanziamentiBancari, f.chkDebitiTributari}
            c.Checked = True
        Next
        Elabora(f.SimpleButton27)
        Verifica(nome, "CE-01!C2=1000|SP-01!C2=600|CE-01!D2=800|SP-01!D3=-500|Budget-01!A2=R01|Budget-01!B2=Ricavi|Budget-01!C2=100|Budget-01!N2=1200|Budget-01!C3=-50|" &
                 "Prev-01!A2=Ricavi|Prev-01!B2=Economico|Prev-01!C2=500|Prev-01!D2=600|FinQC-01!A2=Mutuo|FinQC-01!C2=100|FinOF-01!C2=10|TribQC-01!C2=50|TribSI-01!C2=5|PdCCE!B3=R01|PdCCE!C3=Ricavi")
    End Sub

    ''' <summary>Modello Personalizzato (XDHTTR1): last CE/SP, N-1 and the budget.</summary>
    <Fact>
    Public Sub ModelloPersonalizzato_XDHTTR1()
        Dim nome As String = Modello("XDHTTR1", "4=CE!B2|5=SP!B2|9=CE!C2|14=SP!C2|19=Budget!B2")
        Dim f As New XDHTTR1 With {.NOMEFILE = nome, .NOMEMODELLO = "", .ID_AZIENDA = cAzienda}
        f.Show()
        Scegli(cElab1, Sub() f.chkUltimoCESP.Checked = True)
        Scegli(cElab2, Sub() f.chkBilancioN1.Checked = True)
        f.chkBudget.Checked = True
        Scegli(cBudget, Sub() Premi(f.ButtonEdit6.Controls.OfType(Of Button)().First()))
        Elabora(f.SimpleButton27)
        Verifica(nome, "CE!B2=1000|SP!B2=600|CE!C2=800|SP!C2=500|Budget!B2=100|Budget!M2=1200|Budget!B3=-50")
    End Sub

    ''' <summary>
    ''' frmSelezionaFileOutput turns down a workbook with an unknown model code (red square, Conferma
    ''' off, no message), a file that is not a workbook with the opening error, and, with its
    ''' message, one without the BCTool sheet; a model whose BCTool
    ''' names a sheet the workbook lacks gets the form's own message.
    ''' </summary>
    <Fact>
    Public Sub ModelloSconosciutoOFoglioMancante()
        xIdAzienda = cAzienda
        Dim s As New frmSelezionaFileOutput
        s.Show()
        Dim nome As String = Modello("ZZZ0001", "3=Dati!B2")
        Dialoghi(Sub() Premi(s.SimpleButton1), Sub(f) ScegliFile(f, nome))
        Assert.DoesNotContain(Messaggi, Function(m) m.StartsWith(cApplicationName))
        Assert.False(s.cmdConferma.Enabled)
        Assert.Equal(Color.Red, s.quadrato.BackColor)

        ' A file that is not a workbook, picked while a valid model is open: the opening error
        ' reaches the form, and the model open before does not stand in for it.
        Modello("DEVAJH1", "3=Dati!B2")
        nome = Path.Combine(cartella, "corrotto.xlsx")
        File.WriteAllText(nome, "non è una cartella di lavoro")
        Dialoghi(Sub() Premi(s.SimpleButton1), Sub(f) ScegliFile(f, nome))
        Assert.Contains(Messaggi, Function(m) m.EndsWith(": Errore nell'apertura del file"))
        Assert.False(s.cmdConferma.Enabled)

        nome = Path.Combine(cartella, "senza.xlsx")
        xWorkBook = New DevExpress.Spreadsheet.Workbook
        SalvaWorkbook(nome)
        Dialoghi(Sub() Premi(s.SimpleButton1), Sub(f) ScegliFile(f, nome))
        Assert.Contains(cApplicationName & ": Il file selezionato non è tra quelli gestibili dall'applicazione", Messaggi)

        nome = Modello("AB3RRTY", "3=Dati!B2|14=SP!B2|23=FinQC!B2|24=FinOF!B2")
        xcl.Elimina("FinQC")
        Dim t As New frmVisBudgetTesoreria With {.NOMEFILE = nome, .NOMEMODELLO = "", .ID_AZIENDA = cAzienda}
        t.Show()
        Scegli(cElab1, Sub() t.chkUltimoCESP.Checked = True)
        t.chkNuoviFinanziamentiBancari.Checked = True
        Elabora(t.SimpleButton27)
        Assert.Contains(cApplicationName & ": Il foglio per i Finanziamenti Bancari (Quota Capitale) non è stato trovato", Messaggi)
    End Sub

End Class
