Imports System.IO

' Companies, trial-balance imports, elaborations and XBRL imports,
' run through the program's own classes and forms; dialogs are answered as a user would.
Public Class Forms9Tests
    Implements IDisposable

    ''' <summary>
    ''' Account and chart IDs are shared across instances, so the chart is inserted only once per
    ''' run, by whichever instance first finds cPdC still at 0. Every later test reuses these IDs.
    ''' </summary>
    Private Shared cPdC, cRicavi, cCosti, cCassa As Long
    ''' <summary>
    ''' Each instance gets its own folder, made unique by a GUID. That way the fixed file names used
    ''' below (bilancio.xlsx, xbrl.csv, ce.xlsx, rettifiche.xlsx) never collide between tests.
    ''' Dispose removes the folder.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "forms9_" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this runs before each one. It reconnects the
    ''' database and resets the global program code and current company to 0. This undoes whatever a
    ''' previous test left, including another catalog or a selected company.
    ''' </summary>
    Public Sub New()
        TestDb.Connetti()
        xAppIDCODE = "FORMS9"
        xIdAzienda = 0
        Directory.CreateDirectory(cartella)
        ' The chart has a revenue and an expense account under an "Economico" category and a cash
        ' account under a "Patrimoniale" category. Later tests rely on this split.
        If cPdC = 0 Then
            Dim v As New clsBPE_VER With {.DESCRIZIONE = "PdC test", .IDCODE = xAppIDCODE, .STANDARD = True}
            cPdC = v.Inserisci()
            Dim ce As New clsBPE_CAT With {.CATEGORIA = "Economico", .CE = True, .ID_BPE_VER = cPdC}
            Dim sp As New clsBPE_CAT With {.CATEGORIA = "Patrimoniale", .SP = True, .ID_BPE_VER = cPdC}
            ' The income-statement category is inserted inline here. The next line reads ce.ID, so
            ' Ricavi must be created first or Costi would get no category.
            cRicavi = Conto("R01", "Ricavi", ce.Inserisci(), True)
            cCosti = Conto("C01", "Costi", ce.ID, True)
            cCassa = Conto("A01", "Cassa", sp.Inserisci(), False)
        End If
    End Sub

    ''' <summary>
    ''' Deletes recursively, taking every workbook and CSV the test wrote along with the folder.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(cartella, True)
    End Sub

    ''' <summary>
    ''' Inserts one account into the test chart and returns its ID. The SP flag is always the
    ''' negation of ce, so each account belongs to exactly one of CE or SP.
    ''' </summary>
    Private Shared Function Conto(codice As String, descrizione As String, categoria As Long, ce As Boolean) As Long
        Dim c As New clsBPE_PC With {.CONTO = codice, .DESCRIZIONE = descrizione, .ID_CAT = categoria, .CE = ce, .SP = Not ce, .ID_BPE_VER = cPdC}
        Return c.Inserisci()
    End Function

    ' --- answering dialogs ---------------------------------------------------------------------

    ''' <summary>Clicks the button captioned testo: a message box answer or a form's button.</summary>
    Private Shared Sub Clic(f As Form, testo As String)
        ' Ampersands are stripped from captions so that mnemonic captions such as "&Yes" match the
        ' plain "Yes" the tests pass.
        Premi(Trova(f, Function(x) TypeOf x Is ButtonBase AndAlso x.Text.Replace("&", "") = testo))
    End Sub

    ''' <summary>Answers a file dialog with the full path of a file.</summary>
    Private Shared Sub ScegliFile(f As Form, percorso As String)
        ' The path box of the file dialog is the one editable combo (DropDown style). If the
        ' dialog has a control captioned "Save" it is a save dialog and "Save" is clicked;
        ' otherwise "Open" is clicked.
        Trova(f, Function(x) TypeOf x Is ComboBox AndAlso CType(x, ComboBox).DropDownStyle = ComboBoxStyle.DropDown).Text = percorso
        Clic(f, If(Trova(f, Function(x) x.Text = "Save") Is Nothing, "Open", "Save"))
    End Sub

    ''' <summary>
    ''' ConDialoghi where each new modal form goes to risposta once it shows; forms it leaves alone
    ''' (progress forms) go on by themselves, message boxes it leaves alone are closed.
    ''' </summary>
    Private Shared Sub Dialoghi(azione As Action, risposta As Func(Of Form, Boolean))
        ' BeginInvoke posts risposta to the form's own UI thread instead of running it inside the
        ' ConDialoghi callback. When risposta declines a message box (returns False), the box is
        ' closed so the code waiting on it can continue.
        ConDialoghi(azione, Sub(f) f.BeginInvoke(Sub()
                                                    If Not risposta(f) AndAlso f.GetType().Name = "MessageBoxForm" Then f.Close()
                                                End Sub))
    End Sub

    ''' <summary>Focuses the row with this ID in a picker's grid.</summary>
    Private Shared Sub Punta(g As DevExpress.XtraGrid.Views.Grid.GridView, id As Long)
        ' The picker's grid is expected to be bound to a DataSet whose first table has an ID
        ' column. The row's position in that table is used as the row handle, so this needs the
        ' grid to be unsorted and unfiltered. An ID that is not there makes Select return an empty
        ' array, and (0) throws.
        Dim t As DataTable = CType(g.GridControl.DataSource, DataSet).Tables(0)
        g.FocusedRowHandle = t.Rows.IndexOf(t.Select("ID=" & id)(0))
    End Sub

    ' --- the program's jobs, used by several tests -----------------------------------------

    ''' <summary>Nuova Azienda on the test chart of accounts.</summary>
    Private Function NuovaAzienda(nome As String) As Long
        ' Creates a company through the program's own "Nuova Azienda" form and returns the ID that
        ' cAZ.Nuovo gives back. The ID is captured by the lambda once the modal call ends.
        Dim cAZ As New clsAZIENDE
        Dim id As Long
        Dialoghi(Sub() id = cAZ.Nuovo(), Function(f)
                                             Dim n = TryCast(f, frmNuovaAzienda)
                                             ' Any form other than frmNuovaAzienda is declined, so
                                             ' stray message boxes are closed by Dialoghi.
                                             If n Is Nothing Then Return False
                                             n.AZIENDA = nome
                                             n.CARTELLA_PREDEFINITA = cartella
                                             ' Pointing the standard chart at cPdC makes the new
                                             ' company use the test accounts.
                                             ' CreaAziendaConIlSuoTemplateENomeObbligatorio checks
                                             ' this through ID_BPE_VER.
                                             n.ID_BPE_VER_STANDARD = cPdC
                                             Clic(f, "Conferma")
                                             Return True
                                         End Function)
        Return id
    End Function

    ''' <summary>Opens the company picker on a company, lets azione work there, then cancels.</summary>
    Private Shared Sub NelSelettoreAziende(idAzienda As Long, azione As Action(Of Form), risposta As Func(Of Form, Boolean))
        ' Dialoghi sees every modal form opened while the picker is up, including forms opened by
        ' azione, such as the edit or delete dialogs. Those are passed to risposta.
        Dim cA As New clsAZIENDE
        Dialoghi(Sub() cA.Seleziona(), Function(f)
                                          Dim s = TryCast(f, frmSelectAziende)
                                          ' Forms other than the picker are left to the caller's
                                          ' risposta, so one callback can drive a whole chain of
                                          ' nested dialogs.
                                          If s Is Nothing Then Return risposta(f)
                                          Punta(s.GridView1, idAzienda)
                                          azione(s)
                                          ' The picker is cancelled after azione, so the company
                                          ' is worked on but never selected.
                                          Clic(f, "Annulla")
                                          Return True
                                      End Function)
    End Sub

    ''' <summary>The import model shipped with the program, filled with three accounts.</summary>
    Private Function ModelloCompilato() As String
        ' File.Copy does not overwrite, so this can run only once per instance. A second call
        ' would throw because bilancio.xlsx already exists in the folder.
        Dim nome As String = Path.Combine(cartella, "bilancio.xlsx")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, xNomeFileModelloImportazione), nome)
        Assert.True(ApriWorkbook(nome))
        ' Each row is code, description, Dare, Avere and CE/SP. The Dare total is 400 + 600 =
        ' 1000, which matches the Avere of 1000 on 4010. Tests later expect IMPORTO as Dare minus
        ' Avere: 0 − 1000 = −1000 for 4010 and 400 − 0 = 400 for 6010.
        Dim righe As Object(,) = {{"4010", "Vendite prodotti", 0, 1000, "CE"}, {"6010", "Spese varie", 400, 0, "CE"}, {"1010", "Cassa contanti", 600, 0, "SP"}}
        For r As Integer = 0 To 2
            ' Data starts on row 2 because row 1 holds the headers checked in
            ' ModelloImportazioneLettoConTemplateEConAI. Since & binds looser than +, r = 0 gives
            ' "A" & 2 = "A2".
            xcl.ScriviTesto("A" & r + 2, righe(r, 0))
            xcl.ScriviTesto("B" & r + 2, righe(r, 1))
            xcl.ScriviNumero("C" & r + 2, righe(r, 2))
            xcl.ScriviNumero("D" & r + 2, righe(r, 3))
            xcl.ScriviTesto("E" & r + 2, righe(r, 4))
        Next
        SalvaWorkbook(nome)
        Return nome
    End Function

    ''' <summary>
    ''' Importa Dati for the company, CE with SP, from the filled model; the company's
    ''' template already knows 4010 and 1010.
    ''' </summary>
    Private Function NuovaImportazione(idAzienda As Long) As Long
        Dim az As New clsAZIENDE
        az.Locate(idAzienda)
        Dim tr As New clsTEMPLATE_RIGHE
        ' Only 4010 and 1010 are mapped in the company template, so after import 6010 stays
        ' unmatched with ID_BPE_PC 0. ImportaCEeSPInsieme and the elaboration tests depend on that
        ' gap.
        tr.Aggiorna("4010", "Vendite prodotti", az.ID_TEMPLATE, cRicavi, 0)
        tr.Aggiorna("1010", "Cassa contanti", az.ID_TEMPLATE, cCassa, 0)
        Dim file As String = ModelloCompilato()
        ' The imported rows are tied to the global current company as well as the argument.
        ' Elabora later calls Seleziona(0), which works on the elaborations of the current
        ' company.
        xIdAzienda = idAzienda
        Dim cImp As New clsIMPORTAZIONI
        Dim id As Long
        ' Dialogs are handled by type or text, not by order. The edit form gets a description,
        ' SimpleButton39 starts the file import, and Conferma saves it. The "Stato Patrimoniale ?"
        ' question is answered Yes so the balance-sheet row 1010 is imported too. The file dialog
        ' gets the filled model, and anything else is declined.
        Dialoghi(Sub() id = cImp.Nuovo(idAzienda), Function(f)
                                                         Dim e = TryCast(f, frmEditImportazione)
                                                         If e IsNot Nothing Then
                                                             e.DESCRIZIONE = "Bilancio 2024"
                                                             Premi(e.SimpleButton39)
                                                             Clic(f, "Conferma")
                                                         ElseIf TestoDialogo(f).Contains("Stato Patrimoniale ?") Then
                                                             Clic(f, "Yes")
                                                         ElseIf f.GetType().Name = "DialogForm" Then
                                                             ScegliFile(f, file)
                                                         Else
                                                             Return False
                                                         End If
                                                         Return True
                                                     End Function)
        Return id
    End Function

    ''' <summary>
    ''' filtro is appended to the SQL as written, so it must be empty or start with " AND". Rows
    ''' come back ordered by CONTO as a string, so the three model rows always read 1010, 4010,
    ''' 6010.
    ''' </summary>
    Private Shared Function Righe(idImportazione As Long, filtro As String) As DataTable
        Dim dt As New DataTable
        RiempiDataTable(dt, "SELECT * FROM IMPORTAZIONI_RIGHE WHERE ID_IMPORTAZIONE=" & idImportazione & filtro & " ORDER BY CONTO")
        Return dt
    End Function

    ''' <summary>A fresh frmEditImportazione on an import, as clsIMPORTAZIONI.Edit fills it.</summary>
    Private Shared Function ApriImportazione(idAzienda As Long, id As Long) As frmEditImportazione
        ' The form is only constructed, never shown. Tests press its buttons directly, with both
        ' CE and SP switched on as for a full import.
        Return New frmEditImportazione With {.ID_AZIENDA = idAzienda, .ID_IMPORTAZIONE = id, .CE = True, .SP = True}
    End Function

    ''' <summary>Elabora, from the elaborations of the current company.</summary>
    Private Shared Sub Elabora()
        ' AndAlso makes the two clicks run only on the elaboration picker. Every other form yields
        ' False, so message boxes such as the "non è elaborabile" notice are closed.
        Dim cE As New clsELABORAZIONI
        Dialoghi(Sub() cE.Seleziona(0), Function(f) TypeOf f Is frmSelezionaEsportazioni AndAlso Fatto(Sub()
                                                                                                         Clic(f, "Elabora")
                                                                                                         Clic(f, "Annulla")
                                                                                                     End Sub))
    End Sub

    ''' <summary>An import whose rows are all matched (6010 reclassified, then the import confirmed).</summary>
    Private Shared Sub RendiElaborabile(id As Long)
        ' 6010 is the one row the template leaves unmatched. Setting it to Costi and ABBINATO by
        ' hand makes every row matched. The import is then confirmed through its edit form before
        ' Elabora is run.
        Dim riga As New clsIMPORTAZIONI_RIGHE
        riga.Locate(CLng(Righe(id, " AND CONTO='6010'").Rows(0)("ID")))
        riga.ID_BPE_PC = cCosti
        riga.ABBINATO = True
        riga.Registra()
        Dialoghi(Sub() Call New clsIMPORTAZIONI().Edit(id), Function(f) TypeOf f Is frmEditImportazione AndAlso Fatto(Sub() Clic(f, "Conferma")))
    End Sub

    ''' <summary>Importa XBRL of a converted CSV (year 2024, two data lines from line 21).</summary>
    Private Function NuovoXBRL(idAzienda As Long) As Long
        Dim csv As String = Path.Combine(cartella, "xbrl.csv")
        File.WriteAllLines(csv, {"BILANCIO ABBREVIATO;;;;", "Esercizio;31/12/2024;;;"}.Concat(Enumerable.Repeat(";;;;", 18)).Concat({"Crediti verso soci;1000;900;;itcc-ci:CreditiVersoSoci", "Totale attivo;5000;4000;;itcc-ci:TotaleAttivo"}))
        Dim b As New clsBILANCI_SEMP
        Dim id As Long
        ' The current culture is switched to it-IT for the import, so culture-dependent parsing
        ' reads "31/12/2024" as day/month/year. Finally restores the caller's culture even if the
        ' import or an assertion inside the dialogs throws.
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
        Try
            ' The XBRL edit form loads the CSV through SimpleButton39 and then confirms. The file
            ' dialog gets the CSV path, and the "Salvare" question is answered Yes. Anything else
            ' is declined and, if a message box, closed.
            Dialoghi(Sub() id = b.Nuovo(idAzienda), Function(f)
                                                        Dim x = TryCast(f, frmEditImportazioneXBRL)
                                                        If x IsNot Nothing Then
                                                            Premi(x.SimpleButton39)
                                                            Clic(f, "Conferma")
                                                        ElseIf f.GetType().Name = "DialogForm" Then
                                                            ScegliFile(f, csv)
                                                        ElseIf TestoDialogo(f).Contains("Salvare") Then
                                                            Clic(f, "Yes")
                                                        Else
                                                            Return False
                                                        End If
                                                        Return True
                                                    End Function)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
        Return id
    End Function

    ' --- B. Companies ----------------------------------------------------------------------

    <Fact>
    Public Sub CreaAziendaConIlSuoTemplateENomeObbligatorio()
        Dim cAZ As New clsAZIENDE
        ' Conferma with no name must be refused with a message. Annulla then closes the form so
        ' that Nuovo returns without creating anything.
        Dialoghi(Sub() cAZ.Nuovo(), Function(f) TypeOf f Is frmNuovaAzienda AndAlso Fatto(Sub()
                                                                                             Clic(f, "Conferma")
                                                                                             Clic(f, "Annulla")
                                                                                         End Sub))
        Assert.Contains(Messaggi, Function(m) m.Contains("Inserire il nome dell'azienda"))

        ' A real company is then created. It must carry the current program code and the test
        ' chart, and its template must point back to it.
        Dim id As Long = NuovaAzienda("Alfa")
        Assert.True(cAZ.Locate(id))
        Assert.Equal("FORMS9", cAZ.IDCODE)
        Assert.Equal(cPdC, cAZ.ID_BPE_VER)
        Dim t As New clsTEMPLATE
        Assert.True(t.Locate(cAZ.ID_TEMPLATE))
        Assert.Equal(id, t.ID_AZIENDA)
    End Sub

    ''' <summary>On a new catalog, a company on "Piano base" (chart version 1) can be selected and its accounts picked.</summary>
    <Fact>
    Public Sub NuovoCatalogoAziendaSulPianoBase()
        ' Switches to a fresh catalog named "B" plus the usual one, where no test chart exists.
        ' ID_BPE_VER_STANDARD is not set here, so the company gets the catalog's own standard
        ' chart. That chart is version 1, captioned "PIANO DEI CONTI BPEXCEL", with four accounts.
        TestDb.Connetti("B" & TestDb.Catalogo)
        Dim cAZ As New clsAZIENDE
        Dim piano As String = Nothing
        Dim id As Long
        Dialoghi(Sub() id = cAZ.Nuovo(), Function(f) TypeOf f Is frmNuovaAzienda AndAlso Fatto(Sub()
                                                                                                   Dim n = CType(f, frmNuovaAzienda)
                                                                                                   piano = n.ButtonPDCStandard.Text
                                                                                                   n.AZIENDA = "Base srl"
                                                                                                   n.CARTELLA_PREDEFINITA = cartella
                                                                                                   Clic(f, "Conferma")
                                                                                               End Sub))
        Dim cA As New clsAZIENDE
        Dialoghi(Sub() cA.Seleziona(), Function(f) TypeOf f Is frmSelectAziende AndAlso Fatto(Sub()
                                                                                                  Punta(CType(f, frmSelectAziende).GridView1, id)
                                                                                                  Clic(f, "Conferma")
                                                                                              End Sub))
        Dim conti As Integer = 0
        ' The account picker is opened on the selected company's chart only to count its grid
        ' rows. It is then closed without choosing anything.
        Dialoghi(Sub() Call New clsBPE_PC().Seleziona(cA.ID_BPE_VER), Function(f) TypeOf f Is frmSelezionaPC AndAlso Fatto(Sub()
                                                                                                                              conti = CType(f, frmSelezionaPC).GridView1.RowCount
                                                                                                                              f.Close()
                                                                                                                          End Sub))
        Assert.Equal("PIANO DEI CONTI BPEXCEL", piano)
        Assert.True(cA.SELEZIONATO)
        Assert.Equal(1L, cA.ID_BPE_VER)
        Assert.Equal(4, conti)
    End Sub

    <Fact>
    Public Sub SelezionaAziendaOAnnullaIlSelettore()
        Dim id As Long = NuovaAzienda("Beta")
        Dim cA As New clsAZIENDE
        ' Cancelling leaves SELEZIONATO false. A second run that focuses the new company and
        ' confirms must set both SELEZIONATO and ID.
        Dialoghi(Sub() cA.Seleziona(), Function(f) TypeOf f Is frmSelectAziende AndAlso Fatto(Sub() Clic(f, "Annulla")))
        Assert.False(cA.SELEZIONATO)
        Dialoghi(Sub() cA.Seleziona(), Function(f) TypeOf f Is frmSelectAziende AndAlso Fatto(Sub()
                                                                                                  Punta(CType(f, frmSelectAziende).GridView1, id)
                                                                                                  Clic(f, "Conferma")
                                                                                              End Sub))
        Assert.True(cA.SELEZIONATO)
        Assert.Equal(id, cA.ID)
    End Sub

    ''' <summary>Edits the company and, through "Aggiorna template", copies another template's rows into its own.</summary>
    <Fact>
    Public Sub ModificaAziendaDalSelettore()
        Dim id As Long = NuovaAzienda("Gamma")
        ' A second company, "Gamma due", is created so its name is already taken when the first
        ' company is renamed below.
        NuovaAzienda("Gamma due")
        Dim rifiutato As Boolean = False
        ' This template belongs to no company. Its single row maps 4010 to Ricavi and is what
        ' "Aggiorna template" should copy into Gamma's template.
        Dim origine As Long = New clsTEMPLATE With {.DESCRIZIONE = "Template origine", .IDCODE = xAppIDCODE}.Inserisci(0)
        Call New clsTEMPLATE_RIGHE With {.ID_TEMPLATE = origine, .CONTO = "4010", .DESCRIZIONE = "Vendite", .ID_PC_BPEXCEL = cRicavi}.Inserisci(0)
        NelSelettoreAziende(id, Sub(s) Clic(s, "Modifica"), Function(f)
                                                                 ' The edit form stays open after the refused rename,
                                                                 ' so f.Visible is read right after Conferma. Then a
                                                                 ' free name is set, and SimpleButton21 opens the
                                                                 ' template update before the final Conferma.
                                                                 If TypeOf f Is frmEditAzienda Then
                                                                     ' Another company's name is refused and the form stays open.
                                                                     CType(f, frmEditAzienda).AZIENDA = "Gamma due"
                                                                     Clic(f, "Conferma")
                                                                     rifiutato = f.Visible
                                                                     CType(f, frmEditAzienda).AZIENDA = "Gamma srl"
                                                                     Premi(CType(f, frmEditAzienda).SimpleButton21)
                                                                     Clic(f, "Conferma")
                                                                 ElseIf TypeOf f Is frmAggiornaTemplate Then
                                                                     ' The first Button inside btnTemplate opens the
                                                                     ' template picker, where origine is focused and
                                                                     ' confirmed.
                                                                     Premi(CType(f, frmAggiornaTemplate).btnTemplate.Controls.OfType(Of Button)().First())
                                                                     Clic(f, "Conferma")
                                                                 ElseIf TypeOf f Is frmSelezionaTemplate Then
                                                                     Punta(CType(f, frmSelezionaTemplate).GridView1, origine)
                                                                     Clic(f, "Conferma")
                                                                 ElseIf f.GetType().Name = "MessageBoxForm" AndAlso Not TestoDialogo(f).Contains("Esiste già") Then
                                                                     Clic(f, "Yes")
                                                                 Else
                                                                     Return False
                                                                 End If
                                                                 Return True
                                                             End Function)
        Assert.True(rifiutato)
        Dim cA As New clsAZIENDE
        cA.Locate(id)
        Assert.Equal("Gamma srl", cA.AZIENDA)
        ' Exactly one 4010 row is expected in the company's template, so the copy must add the row
        ' once and not duplicate it.
        Assert.Equal(1, FunzionidiBase.RowCountSqlGenerico("SELECT ID FROM TEMPLATE_RIGHE WHERE CONTO=N'4010' AND ID_TEMPLATE=" & cA.ID_TEMPLATE))
    End Sub

    <Fact>
    Public Sub EliminaAziendaSoloConLOpzioneEConIlSuoTemplate()
        Dim id As Long = NuovaAzienda("Delta")
        Dim cA As New clsAZIENDE
        ' The company is located before deletion so that its template ID is still known for the
        ' last assertion.
        cA.Locate(id)
        NelSelettoreAziende(id, Sub(s) Clic(s, "Elimina"), Function(f)
                                                                Dim c = TryCast(f, frmConfermaEliminazioneAzienda)
                                                                If c Is Nothing Then Return False
                                                                ' The first Conferma is made without ticking
                                                                ' chkCancella and must be refused with a message.
                                                                ' The deletion happens only on the second Conferma,
                                                                ' after the option is ticked.
                                                                Clic(f, "Conferma")
                                                                c.chkCancella.Checked = True
                                                                c.chkTemplate.Checked = False
                                                                Clic(f, "Conferma")
                                                                Return True
                                                            End Function)
        Assert.Contains(Messaggi, Function(m) m.Contains("Per eliminare l'azienda selezionare l'opzione relativa"))
        Assert.False(New clsAZIENDE().Locate(id))
        ' The company's template is expected to be gone as well, even though chkTemplate was
        ' cleared.
        Assert.False(New clsTEMPLATE().Locate(cA.ID_TEMPLATE))
    End Sub

    ' --- C. Trial-balance import and reclassification --------------------------------------

    <Fact>
    Public Sub ModelloImportazioneLettoConTemplateEConAI()
        Dim file As String = ModelloCompilato()
        Assert.True(ApriWorkbook(file))
        Assert.Equal({"Conto", "Descrizione", "Dare", "Avere", "CE/SP"}, {"A1", "B1", "C1", "D1", "E1"}.Select(Function(c) xcl.LeggiTesto(c)))
        ' Fresh ticket numbers serve as a template ID and an import ID that no stored data uses
        ' yet.
        Dim tpl As Long = xSys.GetNextTicket(0)
        Dim tr As New clsTEMPLATE_RIGHE
        ' The template maps only 4010. The AI entry maps the description "Spese varie" to Costi
        ' within the test chart, so 6010 can only be matched through the AI lookup.
        tr.Aggiorna("4010", "Vendite prodotti", tpl, cRicavi, 0)
        Dim ai As New clsAI_RICLASSIFICAZIONI With {.DESCRIZIONE = "Spese varie", .ID_PDC = cPdC, .ID_BPE_PC = cCosti, .CE = True}
        ai.Inserisci()
        Dim idImp As Long = xSys.GetNextTicket(0)
        Dim v As New frmVisualizzaImportazione With {.CE = True, .ID_TEMPLATE = tpl, .ID_IMPORTAZIONE = idImp, .ID_PDC = cPdC, .AI_MODEL = True, .AI_SEARCH_FULL = True}
        ' Every form is marked as handled, so Dialoghi closes nothing. The import form is expected
        ' to run and close on its own.
        Dialoghi(Sub() v.ShowDialog(), Function(f) True)
        Dim dt As DataTable = Righe(idImp, "")
        Dim r = dt.Rows.Cast(Of DataRow)
        ' The form imports CE only, so the SP row 1010 is absent. 6010 is matched by the AI
        ' (AI_POWERED true), while 4010 comes from the template. The amounts are Dare minus Avere:
        ' 0 − 1000 = −1000 and 400 − 0 = 400.
        Assert.Equal({"4010", "6010"}, r.Select(Function(x) CStr(x("CONTO"))))
        Assert.Equal({cRicavi, cCosti}, r.Select(Function(x) CLng(x("ID_BPE_PC"))))
        Assert.Equal({False, True}, r.Select(Function(x) CBool(x("AI_POWERED"))))
        Assert.Equal({-1000D, 400D}, r.Select(Function(x) CDec(x("IMPORTO"))))
        Assert.All(r, Sub(x) Assert.True(CBool(x("FLAG")) And CBool(x("ABBINATO")) And CBool(x("CE"))))
    End Sub

    <Fact>
    Public Sub ImportaCEeSPInsieme()
        Dim id As Long = NuovaImportazione(NuovaAzienda("Epsilon"))
        Dim imp As New clsIMPORTAZIONI
        Assert.True(imp.Locate(id))
        ' SP is matched and balanced because 1010 is in the template. CE cannot be elaborated
        ' while 6010 has no account.
        Assert.True(imp.CE And imp.SP And imp.SP_ELABORABILE And imp.SP_QUADRATO)
        Assert.False(imp.CE_ELABORABILE)
        Dim r = Righe(id, " AND FLAG=0").Rows.Cast(Of DataRow)
        Assert.Equal({"1010", "4010", "6010"}, r.Select(Function(x) CStr(x("CONTO"))))
        ' The 0 for 6010 is the unmatched state that RendiElaborabile later resolves.
        Assert.Equal({cCassa, cRicavi, 0L}, r.Select(Function(x) CLng(x("ID_BPE_PC"))))
    End Sub

    <Fact>
    Public Sub ApreEModificaUnImportazioneConDescrizioneObbligatoria()
        Dim idAz As Long = NuovaAzienda("Zeta")
        Dim id As Long = NuovaImportazione(idAz)
        Dim cImp As New clsIMPORTAZIONI
        ' The company has exactly one import. Confirming the picker therefore selects it, while
        ' Annulla leaves SELEZIONATO false.
        Dialoghi(Sub() cImp.Seleziona(idAz), Function(f) TypeOf f Is frmSelezionaImportazione AndAlso Fatto(Sub() Clic(f, "Annulla")))
        Assert.False(cImp.SELEZIONATO)
        Dialoghi(Sub() cImp.Seleziona(idAz), Function(f) TypeOf f Is frmSelezionaImportazione AndAlso Fatto(Sub() Clic(f, "Conferma")))
        Assert.Equal(id, cImp.ID)
        ' Edit(0) works on the import just selected. A description of a single space counts as
        ' missing and is refused before the valid one is saved.
        Dialoghi(Sub() cImp.Edit(0), Function(f) TypeOf f Is frmEditImportazione AndAlso Fatto(Sub()
                                                                                                   CType(f, frmEditImportazione).DESCRIZIONE = " "
                                                                                                   Clic(f, "Conferma")
                                                                                                   CType(f, frmEditImportazione).DESCRIZIONE = "Bilancio rivisto"
                                                                                                   Clic(f, "Conferma")
                                                                                               End Sub))
        Assert.Contains(Messaggi, Function(m) m.Contains("Inserire la descrizione per l'importazione"))
        cImp.Locate(id)
        Assert.Equal("Bilancio rivisto", cImp.DESCRIZIONE)
    End Sub

    <Fact>
    Public Sub RiclassificaUnaRigaEIlTemplateLoImpara()
        Dim idAz As Long = NuovaAzienda("Eta")
        Dim id As Long = NuovaImportazione(idAz)
        Dim riga As New clsIMPORTAZIONI_RIGHE
        riga.Locate(CLng(Righe(id, " AND CONTO='6010'").Rows(0)("ID")))
        Dim az As New clsAZIENDE
        az.Locate(idAz)
        ' Editing the row may open the account picker, which is closed and counted as handled. The
        ' row's own edit form then gets Costi and is confirmed. Any other form is declined.
        Dialoghi(Sub() riga.Edit(az.ID_TEMPLATE, cPdC, False), Function(f)
                                                                  If TypeOf f Is frmSelezionaPC Then f.Close()
                                                                  Dim e = TryCast(f, frmEditRigaImportazione)
                                                                  If e Is Nothing Then Return TypeOf f Is frmSelezionaPC
                                                                  e.ID_BPE_PC = cCosti
                                                                  Clic(f, "Conferma")
                                                                  Return True
                                                              End Function)
        riga.Locate(riga.ID)
        Assert.True(riga.ABBINATO)
        Assert.Equal(cCosti, riga.ID_BPE_PC)
        Dim tr As New clsTEMPLATE_RIGHE
        ' Saving the row must also write 6010 → Costi into the company template, so later imports
        ' match it automatically.
        Assert.True(tr.LocateConto("6010", az.ID_TEMPLATE))
        Assert.Equal(cCosti, tr.ID_PC_BPEXCEL)
    End Sub

    <Fact>
    Public Sub VerificaRiapplicaIlTemplate()
        Dim idAz As Long = NuovaAzienda("Theta")
        Dim id As Long = NuovaImportazione(idAz)
        ' Clearing every match in SQL leaves only the template to restore them.
        EseguiSql("UPDATE IMPORTAZIONI_RIGHE SET ID_BPE_PC=0, ABBINATO=0 WHERE ID_IMPORTAZIONE=" & id)
        Dim e As frmEditImportazione = ApriImportazione(idAz, id)
        ' The two buttons are pressed in this order with every dialog counted as handled.
        ' Afterwards 1010 and 4010 must be matched again from the template, and 6010 must stay at
        ' 0 because the template does not know it.
        Dialoghi(Sub() Premi(e.SimpleButton21), Function(f) True)
        Dialoghi(Sub() Premi(e.SimpleButton5), Function(f) True)
        Dim r = Righe(id, "").Rows.Cast(Of DataRow)
        Assert.Equal({cCassa, cRicavi, 0L}, r.Select(Function(x) CLng(x("ID_BPE_PC"))))
        Assert.Equal({True, True, False}, r.Select(Function(x) CBool(x("ABBINATO"))))
    End Sub

    <Fact>
    Public Sub SyncRiscriveIlTemplateDalleRigheAbbinate()
        Dim idAz As Long = NuovaAzienda("Iota")
        Dim id As Long = NuovaImportazione(idAz)
        Dim az As New clsAZIENDE
        az.Locate(idAz)
        ' The template is emptied, so whatever the sync writes back comes only from the import
        ' rows.
        EseguiSql("DELETE FROM TEMPLATE_RIGHE WHERE ID_TEMPLATE=" & az.ID_TEMPLATE)
        Dim e As frmEditImportazione = ApriImportazione(idAz, id)
        ' Declining every form closes the completion message box, but its text is still expected
        ' in Messaggi.
        Dialoghi(Sub() Premi(e.SimpleButton27), Function(f) False)
        Assert.Contains(Messaggi, Function(m) m.Contains("Allineamento template completato"))
        Dim tr As New clsTEMPLATE_RIGHE
        Assert.True(tr.LocateConto("4010", az.ID_TEMPLATE))
        Assert.Equal(cRicavi, tr.ID_PC_BPEXCEL)
        ' Only 4010 is expected back. 6010 is unmatched, and 1010, though matched, is a
        ' balance-sheet row.
        Assert.False(tr.LocateConto("6010", az.ID_TEMPLATE))
        Assert.False(tr.LocateConto("1010", az.ID_TEMPLATE))
    End Sub

    <Fact>
    Public Sub EliminaIDatiImportatiDelContoEconomico()
        Dim idAz As Long = NuovaAzienda("Kappa")
        Dim id As Long = NuovaImportazione(idAz)
        Dim e As frmEditImportazione = ApriImportazione(idAz, id)
        ' Every question is answered Yes. Only the balance-sheet row 1010 must survive, so the
        ' delete removes the income-statement rows alone.
        Dialoghi(Sub() Premi(e.SimpleButton2), Function(f) Fatto(Sub() Clic(f, "Yes")))
        Assert.Equal({"1010"}, Righe(id, "").Rows.Cast(Of DataRow).Select(Function(x) CStr(x("CONTO"))))
    End Sub

    <Fact>
    Public Sub ReimportazioneAnnullataTieneIDati()
        Dim idAz As Long = NuovaAzienda("Pi")
        Dim id As Long = NuovaImportazione(idAz)
        Dim e As frmEditImportazione = ApriImportazione(idAz, id)
        ' No to the balance sheet, Yes to replacing the income statement, then the file dialog cancelled.
        Dialoghi(Sub() Premi(e.SimpleButton39), Function(f) Fatto(Sub() Clic(f, If(f.GetType().Name = "DialogForm", "Cancel", If(TestoDialogo(f).Contains("Stato Patrimoniale ?"), "No", "Yes")))))
        Assert.Equal({"1010", "4010", "6010"}, Righe(id, "").Rows.Cast(Of DataRow).Select(Function(x) CStr(x("CONTO"))))
    End Sub

    <Fact>
    Public Sub ElaboraSoloImportazioniConTutteLeRigheAbbinate()
        Dim idAz As Long = NuovaAzienda("Lambda")
        Dim id As Long = NuovaImportazione(idAz)
        Elabora()
        ' With 6010 unmatched the import is refused, and no elaboration is created under the
        ' import's ID. The elaboration shares its ID with the import, which is why Locate(id) is
        ' used for both.
        Assert.Contains(Messaggi, Function(m) m.Contains("non è elaborabile"))
        Assert.False(New clsELABORAZIONI().Locate(id))

        RendiElaborabile(id)
        Elabora()
        Assert.DoesNotContain(Messaggi, Function(m) m.Contains("Importo non zero"))
        Dim el As New clsELABORAZIONI
        Assert.True(el.Locate(id))
        Assert.Equal("Bilancio 2024", el.DESCRIZIONE)
        Dim dt As New DataTable
        RiempiDataTable(dt, "SELECT ID_BPE_PC, VALORE FROM ELABORAZIONI_RIGHE WHERE VALORE<>0 AND ID_ELABORAZIONE=" & id & " ORDER BY ID_BPE_PC")
        ' The order assumes the account IDs grow in creation order: Ricavi, then Costi, then
        ' Cassa. The values carry over from the import: −1000 revenue, 400 costs and 600 cash.
        ' Both CE and SP must then be flagged as elaborated.
        Assert.Equal({cRicavi, cCosti, cCassa}, dt.Rows.Cast(Of DataRow).Select(Function(x) CLng(x("ID_BPE_PC"))))
        Assert.Equal({-1000D, 400D, 600D}, dt.Rows.Cast(Of DataRow).Select(Function(x) CDec(x("VALORE"))))
        Dim imp As New clsIMPORTAZIONI
        imp.Locate(id)
        Assert.True(imp.CE_ELABORATO And imp.SP_ELABORATO)
    End Sub

    <Fact>
    Public Sub EsportaLElaborazioneSuExcel()
        Dim idAz As Long = NuovaAzienda("Mu")
        Dim id As Long = NuovaImportazione(idAz)
        RendiElaborabile(id)
        Elabora()
        Dim mostrata As String = ""
        ' The picker's "Esporta XLS" opens frmEsportaXLS. Its elaboration caption is read and the
        ' form closed, and then the picker is cancelled.
        Dialoghi(Sub() Call New clsELABORAZIONI().Seleziona(0), Function(f)
                                                                    If TypeOf f Is frmEsportaXLS Then
                                                                        mostrata = CType(f, frmEsportaXLS).btnElaborazione.Text
                                                                        Clic(f, "Chiudi")
                                                                    ElseIf TypeOf f Is frmSelezionaEsportazioni Then
                                                                        Clic(f, "Esporta XLS")
                                                                        Clic(f, "Annulla")
                                                                    End If
                                                                    Return True
                                                                End Function)
        Assert.EndsWith("| Bilancio 2024", mostrata)
        ' What frmEsportaXLS "Esporta CE" does once it has copied the export model to the chosen file.
        Dim nome As String = Path.Combine(cartella, "ce.xlsx")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, xNomeFileModelloEsportazione), nome)
        ' Runs the export form directly on a copy of the export model with CE only. Row 2 must
        ' hold Ricavi with its category and −1000, and row 3 must hold Costi with 400.
        Dim x As New frmEsportaElaborazione With {.NOME_FILE = nome, .CE = True, .ID_IMPORTAZIONE = id}
        Dialoghi(Sub() x.ShowDialog(), Function(f) True)
        Assert.True(ApriWorkbook(nome))
        Assert.Equal({"R01", "Ricavi", "Economico", "-1000"}, {"A2", "B2", "C2", "D2"}.Select(Function(c) xcl.LeggiTesto(c)))
        Assert.Equal({"C01", "400"}, {"A3", "D3"}.Select(Function(c) xcl.LeggiTesto(c)))
    End Sub

    <Fact>
    Public Sub RettificaDiUnContoEsportata()
        Dim idAz As Long = NuovaAzienda("Omicron")
        Dim id As Long = NuovaImportazione(idAz)
        ' One handler drives the whole adjustment flow: "Rettifiche" from the elaboration picker,
        ' Ricavi in the account picker, then Dare 100 and Avere 30 in the adjustment form. Unknown
        ' forms are declined.
        Dim rettifica = Function(f As Form)
                            If TypeOf f Is frmSelezionaEsportazioni Then
                                Clic(f, "Rettifiche")
                                Clic(f, "Annulla")
                            ElseIf TypeOf f Is frmSelezionaPC Then
                                Punta(CType(f, frmSelezionaPC).GridView1, cRicavi)
                                Clic(f, "Conferma")
                            ElseIf TypeOf f Is frmEditRettifica Then
                                CType(f, frmEditRettifica).valDare.Value = 100
                                CType(f, frmEditRettifica).valAvere.Value = 30
                                Clic(f, "Conferma")
                            Else
                                Return False
                            End If
                            Return True
                        End Function
        ' Before any elaboration the adjustment must be refused with "Elaborare prima", so this
        ' run changes nothing.
        Dialoghi(Sub() Call New clsELABORAZIONI().Seleziona(0), rettifica)
        Assert.Contains(Messaggi, Function(m) m.Contains("Elaborare prima"))

        RendiElaborabile(id)
        Elabora()
        Dialoghi(Sub() Call New clsELABORAZIONI().Seleziona(0), rettifica)
        Dim dt As New DataTable
        RiempiDataTable(dt, "SELECT VALORE, DARE, AVERE, IMPORTO FROM ELABORAZIONI_RIGHE WHERE ID_ELABORAZIONE=" & id & " AND ID_BPE_PC=" & cRicavi)
        ' After elaboration the Ricavi row keeps VALORE −1000 and records Dare 100 and Avere 30.
        ' IMPORTO becomes −1000 + 100 − 30 = −930.
        Assert.Equal({-1000D, 100D, 30D, -930D}, dt.Rows(0).ItemArray.Select(Function(v) CDec(v)))

        Dim nome As String = Path.Combine(cartella, "rettifiche.xlsx")
        ' "Esp. Rettifiche" asks for a file through a save dialog, which gets the path inside the
        ' test folder.
        Dialoghi(Sub() Call New frmEsportaXLS With {.ID_AZIENDA = idAz, .ID_ELABORAZIONE = id}.ShowDialog(), Function(f)
                                                                                                            If TypeOf f Is frmEsportaXLS Then
                                                                                                                Clic(f, "Esp. Rettifiche")
                                                                                                                Clic(f, "Chiudi")
                                                                                                            ElseIf f.GetType().Name = "DialogForm" Then
                                                                                                                ScegliFile(f, nome)
                                                                                                            Else
                                                                                                                Return False
                                                                                                            End If
                                                                                                            Return True
                                                                                                        End Function)
        Assert.True(ApriWorkbook(nome))
        ' Row 2 holds the adjusted account with value, Dare, Avere and the resulting amount. C3
        ' being empty means only the one adjusted account is exported.
        Assert.Equal({"R01", "-1000", "100", "30", "-930", Nothing}, {"C2", "F2", "G2", "H2", "I2", "C3"}.Select(Function(c) xcl.LeggiTesto(c)))
    End Sub

    ' --- D. XBRL ---------------------------------------------------------------------------

    <Fact>
    Public Sub ImportaXBRLDaCsv()
        Dim idAz As Long = NuovaAzienda("Nu")
        Dim b As New clsBILANCI_SEMP
        ' The year comes from the "Esercizio" line and the date 31/12/2024 is read day-first. The
        ' two data lines become rows in RIGA order. The second value column feeds CORRENTE, giving
        ' 5000 for "Totale attivo".
        Assert.True(b.Locate(NuovoXBRL(idAz)))
        Assert.Equal("2024", b.ANNO)
        Assert.Equal(#12/31/2024#, b.DATA)
        Dim dt As New DataTable
        RiempiDataTable(dt, "SELECT * FROM BILANCI_SEMP_RIGHE WHERE ID_BILANCIO=" & b.ID & " ORDER BY RIGA")
        Assert.Equal({"Crediti verso soci", "Totale attivo"}, dt.Rows.Cast(Of DataRow).Select(Function(x) CStr(x("DESCRIZIONE"))))
        Assert.Equal(5000D, CDec(dt.Rows(1)("CORRENTE")))
    End Sub

    <Fact>
    Public Sub ElencoImportazioniXBRLOAnnulla()
        Dim idAz As Long = NuovaAzienda("Xi")
        Dim id As Long = NuovoXBRL(idAz)
        Dim b As New clsBILANCI_SEMP
        ' Cancelling leaves SELEZIONATO false. Confirming picks the only XBRL import of the
        ' company, so its ID must equal the one just created.
        Dialoghi(Sub() b.Seleziona(idAz), Function(f) TypeOf f Is frmSelezionaImportazioneXBRL AndAlso Fatto(Sub() Clic(f, "Annulla")))
        Assert.False(b.SELEZIONATO)
        Dialoghi(Sub() b.Seleziona(idAz), Function(f) TypeOf f Is frmSelezionaImportazioneXBRL AndAlso Fatto(Sub() Clic(f, "Conferma")))
        Assert.True(b.SELEZIONATO)
        Assert.Equal(id, b.ID)
    End Sub

End Class
