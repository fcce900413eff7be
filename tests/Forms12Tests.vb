' Licence, identity, archive, maintenance, update, package and preference jobs, run behind
' the refused licence through the program's classes and forms as the ribbon buttons join them.
Imports System.IO
Imports System.Net

''' <summary>
''' Each test gets a new instance and so its own temporary folder. The tests share globals such as
''' xAppIDCODE and xAppLicenzaDeveloper, which the constructor and each test set before opening any
''' form.
''' </summary>
Public Class Forms12Tests

    ''' <summary>
    ''' A new GUID per instance keeps the files of different tests and runs apart.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "forms12_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Connetti()
        xAppIDCODE = "FORMS12TST"
        ' The licence code equals the app code. The hardware id is fixed so the package test can
        ' find its done row by HWID='HW-FORMS12'.
        xAppIDCODELicenza = "FORMS12TST"
        xHardwareId = "HW-FORMS12"
        ' Every test starts as a non-developer. Tests that open the licence tools set it to True
        ' themselves, before building the form.
        xAppLicenzaDeveloper = False
        Directory.CreateDirectory(cartella)
        ' the file dialogs open on the desktop, as on a workstation
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
    End Sub

    ' --- helpers -------------------------------------------------------------------------------

    ''' <summary>
    ''' ConDialoghi where each dialog is answered from its own message loop, so the dialogs a click
    ''' opens are answered too; message boxes risposta leaves alone get Yes (or are closed).
    ''' </summary>
    Private Shared Sub Dialoghi(azione As Action, risposta As Func(Of Form, Boolean))
        ' Each answer is queued on the dialog's own message queue through BeginInvoke, so
        ' ConDialoghi's handler returns at once. The dialogs that a click inside risposta opens
        ' are then delivered while that click is still running.
        ConDialoghi(azione, Sub(f) f.BeginInvoke(New MethodInvoker(
            Sub()
                ' risposta returns True when it has dealt with f. Only when it returns False is a
                ' message box answered; any other unhandled form is left as it is.
                If Not risposta(f) AndAlso f.GetType().Name = "MessageBoxForm" Then Clic(f, "Yes")
            End Sub)))
    End Sub

    ''' <summary>Clicks the button captioned testo, or closes the form when it has none.</summary>
    Private Shared Sub Clic(f As Form, testo As String)
        ' Mnemonic ampersands are removed first, so a caption "&Yes" matches "Yes".
        Dim b = Trova(f, Function(x) TypeOf x Is ButtonBase AndAlso x.Text.Replace("&", "") = testo)
        ' With no matching button, closing f ends its modal loop, so the caller is not left
        ' waiting.
        If b Is Nothing Then f.Close() Else Premi(b)
    End Sub

    ''' <summary>Answers a file dialog with the full path of a file.</summary>
    Private Shared Function ScegliFile(f As Form, percorso As String) As Boolean
        ' Only the common file dialog is answered here. Any other form returns False, so the
        ' caller's default applies.
        If f.GetType().Name <> "DialogForm" Then Return False
        ' The editable combo is the file-name box. Typing the full path there avoids browsing
        ' folders.
        Trova(f, Function(x) TypeOf x Is ComboBox AndAlso CType(x, ComboBox).DropDownStyle = ComboBoxStyle.DropDown).Text = percorso
        ' The same code answers both save and open dialogs: if a Save button exists it is pressed,
        ' otherwise Open is.
        Clic(f, If(Trova(f, Function(x) x.Text = "Save") Is Nothing, "Open", "Save"))
        ' True tells Dialoghi the dialog was handled, so no Yes is sent to it.
        Return True
    End Function

    Private Shared Function Conta(sql As String) As Integer
        Return FunzionidiBase.RowCountSqlGenerico(sql)
    End Function

    ''' <summary>The main window, with its start-up timer stopped (the licence check stays out).</summary>
    Private Shared Function Avvio() As frmAvvio
        Dim a As New frmAvvio
        ' Disabled before the form is shown, so the licence check the timer would start never
        ' runs. The tests call frmAvvio's methods directly instead.
        a.Timer1.Enabled = False
        Return a
    End Function

    ' --- jobs ----------------------------------------------------------------------------------

    ''' <summary>Jobs 1-3: behind the refused licence the info form shows no owner, and removing the
    ''' licence leaves it refused.</summary>
    <Fact>
    Public Sub Licenza_InfoERimozioneMostranoIlRifiuto()
        ' A fresh manager, initialised before the info form reads it.
        xgl = New clsGestoreLicenza
        xgl.Inizializza()
        Dim info As New frmInfoLicenzaNuova
        Dim hwid As String = Nothing, owner As String = Nothing
        Dialoghi(Sub() info.ShowDialog(), Function(f)
                                             ' The info form fills its fields from a timer.
                                             ' Pumping messages until the timer stops lets those
                                             ' fields be read complete.
                                             Do While info.Timer1.Enabled
                                                 Application.DoEvents()
                                             Loop
                                             hwid = info.txtHWID.Text
                                             owner = info.txtOwner.Text
                                             ' Closes the info form from inside its own loop,
                                             ' after the fields were copied out.
                                             Premi(info.SimpleButton4)
                                             Return True
                                         End Function)
        ' Removing the licence in this state still leaves LicenzaValida False, as the asserts
        ' below check.
        xgl.RimuoviLicenza()

        Assert.False(String.IsNullOrEmpty(hwid))
        Assert.Equal("", owner)
        Assert.False(xgl.LicenzaValida())
        ' Registering a key is refused in this state as well.
        Assert.False(xgl.RegistraLicenza("BPT-0000-0000-0000-0012"))
    End Sub

    ''' <summary>Jobs 4-5: the identifier carries the IDCODE; linking picks an authorised customer.</summary>
    <Fact>
    Public Sub Identificativo_EsportatoECollegatoAlCliente()
        Dim id As New frmGeneraIdentificativo
        ' The identifier round-trips: GetIdCodeFromGuid recovers the IDCODE that the form built
        ' its text from.
        Assert.Equal(xAppIDCODE, GetIdCodeFromGuid(id.txtGuid.Text))
        ' One licence for this studio, authorised for one customer, so the selection list should
        ' hold exactly one row.
        Dim l As New clsLICENZE With {.IDCODE = xAppIDCODELicenza, .UTENZA = "Studio 12", .AUTH_IDCODE = "CLIENTE012", .AUTH_UTENZA = "Cliente 12", .SCADENZA = Today.AddYears(1)}
        l.Inserisci()
        Dim righe As Integer = -1
        Dialoghi(Sub() Avvio().CollegaIDCODECliente(), Function(f)
                                                          If TypeOf f Is frmSelezionaAuthId Then
                                                              righe = DirectCast(f, frmSelezionaAuthId).GridView1.RowCount
                                                              ' SimpleButton10 confirms the selected row. Linking
                                                              ' then switches the global xAppIDCODE to the
                                                              ' customer's code, CLIENTE012.
                                                              Premi(DirectCast(f, frmSelezionaAuthId).SimpleButton10)
                                                              Return True
                                                          End If
                                                          Return False
                                                      End Function)

        Assert.Equal(1, righe)
        Assert.Equal("CLIENTE012", xAppIDCODE)
        ' The program's message names the studio taken from UTENZA.
        Assert.Contains(Messaggi, Function(m) m.Contains("database dell'azienda Studio 12"))
    End Sub

    ''' <summary>Access for support operators allowed, then denied.</summary>
    <Fact>
    Public Sub AccessoOperatori_AutorizzatoENegato()
        Dim l As New clsLICENZE With {.IDCODE = xAppIDCODE, .UTENZA = "Utente 12", .SCADENZA = Today.AddYears(1)}
        Dim idL As Long = l.Inserisci()
        Dim a = Avvio()
        ' BarButtonItem20 grants access and BarButtonItem21 withdraws it. Every message box is
        ' answered Yes, which accepts any confirmation they ask for.
        Dialoghi(Sub() a.BarButtonItem20.PerformClick(), Function(f) False)
        ' Locate reloads the record, so ACC_Q reflects what the button wrote to the database
        ' rather than the value held in memory. AndAlso reads ACC_Q only when the record was
        ' found.
        Assert.True(l.Locate(idL) AndAlso l.ACC_Q)
        Dialoghi(Sub() a.BarButtonItem21.PerformClick(), Function(f) False)
        Assert.True(l.Locate(idL) AndAlso Not l.ACC_Q)
    End Sub

    ''' <summary>Past the licence, Timer1_Tick shows frmLogin over the shown main window, which takes clicks after the login.</summary>
    <Fact>
    Public Sub DopoIlLoginLaFinestraPrincipaleRiceveIClic()
        Dim a = Avvio()
        ' Shown first, so the login dialog opens over a visible main window, as it does at
        ' start-up.
        a.Show()
        Dim frmL As New frmLogin
        ' The connection values are copied into locals before the dialog opens and then typed back
        ' in, so the login reconnects to the database the tests use.
        Dim server As String = xDatabaseName, catalogo As String = xCatalog, utente As String = xUsername, password As String = xUserPassword
        ' Only frmL is filled in. For any other form the expression is False, so message boxes get
        ' Yes.
        Dialoghi(Sub() frmL.ShowDialog(), Function(f) f Is frmL AndAlso Fatto(Sub()
                                                                                  frmL.txtDatabaseName.Text = server
                                                                                  frmL.txtCatalog.Text = catalogo
                                                                                  frmL.txtUserName.Text = utente
                                                                                  frmL.txtPassword.Text = password
                                                                                  frmL.SimpleButton30.PerformClick()
                                                                              End Sub))
        ' Tag "C" marks the login as completed. a.Enabled then shows the main window accepts input
        ' again.
        Assert.Equal("C", frmL.Tag)
        frmL.Dispose()
        Assert.True(a.Enabled)
        a.Close()
    End Sub

    ''' <summary>frmLicenze → Aggiungi → frmEditLicenza → Conferma (a dialog ended by Hide), then Aggiungi again.</summary>
    <Fact>
    Public Sub DopoUnDialogoNascostoLaFinestraSottoRiceveIClic()
        xAppLicenzaDeveloper = True
        Dim lic As New frmLicenze
        Dim abilitata As Boolean = False
        Dim aperti As Integer = 0
        Dialoghi(Sub() lic.ShowDialog(), Function(f)
                                            If f Is lic Then
                                                ' The first SimpleButton5 opens the editor, which is
                                                ' confirmed with SimpleButton3; Enabled is read
                                                ' after that editor ended by Hide. The second
                                                ' opening is cancelled with SimpleButton4.
                                                lic.SimpleButton5.PerformClick()
                                                abilitata = lic.Enabled
                                                lic.SimpleButton5.PerformClick()
                                                ' Hiding lic ends its ShowDialog, which lets
                                                ' Dialoghi return.
                                                lic.Hide()
                                            ElseIf TypeOf f Is frmEditLicenza Then
                                                Dim e = DirectCast(f, frmEditLicenza)
                                                aperti += 1
                                                e.IDCODE = "DIALOGHI01"
                                                e.UTENZA = "Cliente dialoghi"
                                                If aperti = 1 Then e.SimpleButton3.PerformClick() Else e.SimpleButton4.PerformClick()
                                            Else
                                                Return False
                                            End If
                                            Return True
                                        End Function)
        Assert.True(abilitata)
        Assert.Equal(2, aperti)
        ' One row: the confirmed licence. The cancelled second editor stored nothing.
        Assert.Equal(1, Conta("SELECT ID FROM LICENZE WHERE IDCODE='DIALOGHI01'"))
    End Sub

    ''' <summary>A licence imported from a .dlc, edited, expired and cleaned away with its HWIDs.</summary>
    <Fact>
    Public Sub Licenze_ImportaModificaScadePulisci()
        Dim dlc = Path.Combine(cartella, "cliente.dlc")
        ' The file is read by the import. The lookups below show that its first line becomes
        ' UTENZA and its third line the IDCODE.
        File.WriteAllLines(dlc, {"Cliente DLC", "2020-01-31", "DLCCODE012"})
        xAppLicenzaDeveloper = True
        Dim lic As New frmLicenze
        Dim utenza As String = Nothing, scaduto As Integer = 0
        Dialoghi(Sub() lic.ShowDialog(), Function(f)
                                            If f Is lic Then
                                                ' SimpleButton5 opens a new editor with an empty
                                                ' IDCODE, and the handler imports into it.
                                                ' SimpleButton9 then opens the imported licence,
                                                ' whose UTENZA gets " modificato".
                                                Premi(lic.SimpleButton5)
                                                Premi(lic.SimpleButton9)
                                                Dim l As New clsLICENZE
                                                l.LocateIdCode("DLCCODE012")
                                                utenza = l.UTENZA
                                                ' A workstation row for the imported code, so the
                                                ' clean-up can be seen to remove HWIDs too.
                                                ' GetNextTicket supplies its ID.
                                                EseguiSql("INSERT INTO LICENZE_HWID (ID, IDCODE, HWID) VALUES (" & xSys.GetNextTicket(0) & ", 'DLCCODE012', 'HW-DLC')")
                                                ' btnScadenze works from this date. The count taken
                                                ' right after catches the licence flagged SCADUTO
                                                ' before the clean-up removes it.
                                                lic.dtData.DateTime = Today
                                                Premi(lic.btnScadenze)
                                                scaduto = Conta("SELECT ID FROM LICENZE WHERE IDCODE='DLCCODE012' AND SCADUTO=1")
                                                ' SimpleButton11 removes the expired licence
                                                ' together with its workstation rows. SimpleButton3
                                                ' closes the list.
                                                Premi(lic.SimpleButton11)
                                                Premi(lic.SimpleButton3)
                                            ElseIf TypeOf f Is frmEditLicenza Then
                                                Dim e = DirectCast(f, frmEditLicenza)
                                                If e.IDCODE = "" Then Premi(e.cmdImporta) Else e.UTENZA = e.UTENZA & " modificato"
                                                Premi(e.SimpleButton3)
                                            Else
                                                ' Whatever form is left is handed to ScegliFile,
                                                ' which answers the file dialog with the .dlc path.
                                                Return ScegliFile(f, dlc)
                                            End If
                                            Return True
                                        End Function)

        ' UTENZA as read back from the database after the edit: the file's first line plus the
        ' suffix.
        Assert.Equal("Cliente DLC modificato", utenza)
        Assert.Equal(1, scaduto)
        Assert.Equal(0, Conta("SELECT ID FROM LICENZE WHERE IDCODE='DLCCODE012'"))
        Assert.Equal(0, Conta("SELECT ID FROM LICENZE_HWID WHERE IDCODE='DLCCODE012'"))
    End Sub

    ''' <summary>Workstations imported from a .dhw, added, edited, deleted and emptied.</summary>
    <Fact>
    Public Sub Postazioni_ImportaAggiungiModificaEliminaSvuota()
        Dim dhw = Path.Combine(cartella, "postazioni.dhw")
        File.WriteAllLines(dhw, {"HW-A", "HW-B"})
        Dim p As New frmPostazioni With {.IDCODE = "POSTAZ0012"}
        Dim conteggi As New List(Of Integer)
        Dim sql = "SELECT ID FROM LICENZE_HWID WHERE IDCODE='POSTAZ0012'"
        Dialoghi(Sub() p.ShowDialog(), Function(f)
                                          If f Is p Then
                                              ' The order matters for the counts. Import gives 2
                                              ' rows, add makes HW-C (3 rows), edit renames it
                                              ' HW-C2, delete removes one (2 rows), and empty
                                              ' removes all (0).
                                              Premi(p.SimpleButton39)
                                              Premi(p.SimpleButton5)
                                              Premi(p.SimpleButton9)
                                              conteggi.Add(Conta(sql & " AND HWID='HW-C2'"))
                                              Premi(p.SimpleButton6)
                                              conteggi.Add(Conta(sql))
                                              Premi(p.SimpleButton11)
                                              conteggi.Add(Conta(sql))
                                              Premi(p.SimpleButton3)
                                          ElseIf TypeOf f Is frmEditPostazione Then
                                              Dim e = DirectCast(f, frmEditPostazione)
                                              ' A blank editor means an add and a filled one means
                                              ' an edit, so one handler serves both.
                                              e.txtPostazione.Text = If(e.txtPostazione.Text = "", "HW-C", "HW-C2")
                                              Premi(e.SimpleButton3)
                                          Else
                                              Return ScegliFile(f, dhw)
                                          End If
                                          Return True
                                      End Function)

        ' 1 after the edit, 2 after deleting one of three rows, 0 after emptying.
        Assert.Equal({1, 2, 0}, conteggi)
    End Sub

    ''' <summary>An archive saved, loaded into another IDCODE (a broken copy leaves nothing behind), and that customer removed.</summary>
    <Fact>
    Public Sub Archivio_SalvatoCaricatoERimosso()
        xAppLicenzaDeveloper = True
        ' The archive is built under its own IDCODE, so the export holds only the rows made here.
        xAppIDCODE = "ARCHIV0012"
        Dim t As New clsTEMPLATE With {.DESCRIZIONE = "Template archivio", .IDCODE = xAppIDCODE}
        Dim r As New clsTEMPLATE_RIGHE With {.ID_TEMPLATE = t.Inserisci(0), .CONTO = "0101", .DESCRIZIONE = "Cassa"}
        r.Inserisci(0)
        Dim az As New clsAZIENDE With {.AZIENDA = "Azienda archivio", .IDCODE = xAppIDCODE, .ID_BPE_VER = 1, .ID_TEMPLATE = r.ID_TEMPLATE}
        ' Nested initialisers: the company insert supplies the budget's ID_AZIENDA, and the budget
        ' insert returns idBudget.
        Dim idBudget = New clsBUDGET With {.ID_AZIENDA = az.Inserisci(), .ANNO = 2024, .IDCODE = xAppIDCODE}.Inserisci()
        ' 1206 is written to both M01 and IMPORTO, so the reloaded values can be matched to this
        ' row.
        Call New clsBUDGET_RIGHE With {.ID_BUDGET = idBudget, .ID_BPE_PC = 5, .M01 = 1206, .IMPORTO = 1206}.Inserisci()
        Dim bpc = Path.Combine(cartella, "archivio.bpc")
        ' EsportaDati's save dialog is answered with the .bpc path.
        Dialoghi(Sub() Avvio().EsportaDati(), Function(f) ScegliFile(f, bpc))
        Assert.True(File.Exists(bpc))
        ' A copy whose budget lacks FLG01 stops the load after the company and template went in.
        Dim rotto = Path.Combine(cartella, "rotto.bpc")
        ' Removing every FLG01 element makes the load fail part way, after the company and
        ' template are already in. rimaste then checks that the failure left none of them under
        ' CLOUDROTTO.
        File.WriteAllText(rotto, Text.RegularExpressions.Regex.Replace(File.ReadAllText(bpc), "<FLG01>[^<]*</FLG01>", ""))
        ' The handler reads scelto and codice each time a dialog asks for them. Changing them
        ' between the two loads switches both the file and the target IDCODE.
        Dim scelto = rotto, codice = "CLOUDROTTO"
        Dim rimaste As Integer = -1

        Dim caricate As Integer = -1
        Dim importo As New DataTable
        Dim m As New frmManutenzione
        Dialoghi(Sub() m.ShowDialog(), Function(f)
                                          If f Is m Then
                                              ' First load: the broken copy under CLOUDROTTO. It
                                              ' is expected to end with an error message and leave
                                              ' no companies or templates.
                                              Premi(m.SimpleButton1)
                                              rimaste = Conta("SELECT ID FROM AZIENDE WHERE IDCODE='CLOUDROTTO'") + Conta("SELECT ID FROM TEMPLATE WHERE IDCODE='CLOUDROTTO'")
                                              scelto = bpc
                                              codice = "CLOUD00012"
                                              ' Second load: the intact archive under CLOUD00012.
                                              Premi(m.SimpleButton1)
                                              caricate = Conta("SELECT ID FROM AZIENDE WHERE IDCODE='CLOUD00012'")
                                              FunzionidiBase.RiempiDataTable(importo, "SELECT R.IMPORTO, R.M01 FROM BUDGET_RIGHE R INNER JOIN BUDGET B ON R.ID_BUDGET=B.ID WHERE B.IDCODE='CLOUD00012'")
                                              ' SimpleButton2 opens frmRimuoviDaCloud, which
                                              ' removes CLOUD00012 again. SimpleButton3 closes the
                                              ' maintenance form.
                                              Premi(m.SimpleButton2)
                                              Premi(m.SimpleButton3)
                                          ElseIf TypeOf f Is frmEsportaSuCloud Then
                                              Dim c = DirectCast(f, frmEsportaSuCloud)
                                              ' The first plain Button inside btnFile brings up
                                              ' the file dialog, which the Else branch answers
                                              ' with scelto.
                                              Premi(c.btnFile.Controls.OfType(Of Button)().First())
                                              c.txtIDCODE.Text = codice
                                              Premi(c.SimpleButton35)
                                              Premi(c.SimpleButton3)
                                          ElseIf TypeOf f Is frmRimuoviDaCloud Then
                                              DirectCast(f, frmRimuoviDaCloud).txtIDCODE.Text = "CLOUD00012"
                                              Premi(DirectCast(f, frmRimuoviDaCloud).SimpleButton35)
                                              Premi(DirectCast(f, frmRimuoviDaCloud).SimpleButton3)
                                          Else
                                              Return ScegliFile(f, scelto)
                                          End If
                                          Return True
                                      End Function)

        Assert.Equal(0, rimaste)
        Assert.Contains(Messaggi, Function(m1) m1.EndsWith(": Errore"))
        Assert.Equal(1, caricate)
        ' The reloaded row keeps its values: 1206 in both IMPORTO and M01.
        Assert.Equal({1206D, 1206D}, {CDec(importo.Rows(0)("IMPORTO")), CDec(importo.Rows(0)("M01"))})
        Assert.Contains(Messaggi, Function(m1) m1.Contains("Esportazione completata"))
        Assert.Equal(0, Conta("SELECT ID FROM AZIENDE WHERE IDCODE='CLOUD00012'"))
        Assert.Contains(Messaggi, Function(m1) m1.Contains("Procedura completata"))
    End Sub

    ''' <summary>Each repair button of frmManutenzione on data made for it.</summary>
    <Fact>
    Public Sub Manutenzione_ScriptDiRiparazione()
        ' Each record from here to idRt is shaped for one repair and checked by an assert below.
        ' They are a row numbered 21, a forecast pointing at account 1, a template row whose
        ' template -12 does not exist, and an unspaced account code.
        Dim b As New clsBILANCI_SEMP With {.ID_AZIENDA = 1, .ANNO = "2024", .IDCODE = xAppIDCODE}
        Dim idB = b.Inserisci()
        Dim r As New clsBILANCI_SEMP_RIGHE With {.ID_BILANCIO = idB, .RIGA = 21, .DESCRIZIONE = "Riga"}
        r.Inserisci(0)
        Dim pc As New clsBPE_PC With {.CONTO = "9999", .DESCRIZIONE = "Conto previsionale", .ID_BPE_VER = 1}
        ' The explicit ID is the one the repaired forecast row must point to afterwards.
        Dim idPc = pc.Inserisci(900000 + xSys.GetNextTicket(0))
        Dim prev As New clsPREVISIONALI With {.ID_AZIENDA = 7012, .ANNO = 2025, .ID_BPE_PC = 1}
        prev.Inserisci(0)
        Dim orfana As New clsTEMPLATE_RIGHE With {.ID_TEMPLATE = -12, .CONTO = "0101"}
        Dim idOrfana = orfana.Inserisci(0)
        Dim t As New clsTEMPLATE With {.DESCRIZIONE = "Template 12", .IDCODE = xAppIDCODE}
        Dim idT = t.Inserisci(0)
        Dim rt As New clsTEMPLATE_RIGHE With {.ID_TEMPLATE = idT, .CONTO = "010203"}
        Dim idRt = rt.Inserisci(0)

        Dim m As New frmManutenzione
        Dialoghi(Sub() m.ShowDialog(), Function(f)
                                          If f Is m Then
                                              ' The repair buttons run in turn, then SimpleButton3
                                              ' closes the form. What each one changes is checked
                                              ' by the asserts below.
                                              For Each bottone In {m.SimpleButton5, m.SimpleButton6, m.SimpleButton7, m.SimpleButton9, m.SimpleButton3}
                                                  Premi(bottone)
                                              Next
                                          ElseIf f.GetType().Name <> "MessageBoxForm" AndAlso Trova(f, Function(x) TypeOf x Is TextBox) IsNot Nothing Then
                                              Trova(f, Function(x) TypeOf x Is TextBox).Text = idT.ToString
                                              Clic(f, "OK")
                                          Else
                                              Return False
                                          End If
                                          Return True
                                      End Function)

        ' After the repair the balance sheet has a row 22, and row 21 carries the XBRL tag.
        Assert.Equal(1, Conta("SELECT ID FROM BILANCI_SEMP_RIGHE WHERE ID_BILANCIO=" & idB & " AND RIGA=22"))
        Assert.Equal(1, Conta("SELECT ID FROM BILANCI_SEMP_RIGHE WHERE ID_BILANCIO=" & idB & " AND RIGA=21 AND TAG_XBRL='itcc-ci:TotaleCreditiVersoSociVersamentiAncoraDovuti'"))
        ' The forecast made for account 1 now points at the new account idPc.
        Assert.Equal(1, Conta("SELECT ID FROM PREVISIONALI_ECONOMICI WHERE ID_AZIENDA=7012 AND ANNO=2025 AND ID_BPE_PC=" & idPc))
        ' The orphan row, whose template does not exist, is deleted.
        Assert.Equal(0, Conta("SELECT ID FROM TEMPLATE_RIGHE WHERE ID=" & idOrfana))
        ' The six-digit code is split into pairs: 010203 becomes 01 02 03.
        Assert.Equal(1, Conta("SELECT ID FROM TEMPLATE_RIGHE WHERE ID=" & idRt & " AND CONTO='01 02 03'"))
    End Sub

    ''' <summary>Jobs 56-57: the AI dictionary built from matched rows, then a similarity search.</summary>
    <Fact>
    Public Sub Manutenzione_DizionarioAIERicercaAffinita()
        Dim az As New clsAZIENDE With {.AZIENDA = "Riferimento", .IDCODE = "G6O8R8U5N8", .ID_BPE_VER = 1}
        Dim imp As New clsIMPORTAZIONI With {.ID_AZIENDA = az.Inserisci(), .DESCRIZIONE = "Bilancio", .IDCODE = "G6O8R8U5N8", .DATA = Today}
        ' A matched income-statement row of the reference company, the row the dictionary is built
        ' from.
        Dim riga As New clsIMPORTAZIONI_RIGHE With {.ID_IMPORTAZIONE = imp.Inserisci(0), .CONTO = "0501", .DESCRIZIONE = "Canoni di locazione uffici", .ABBINATO = True, .ID_BPE_PC = 1, .CE = True}
        riga.Inserisci(0)
        Dim m As New frmManutenzione
        Dialoghi(Sub() m.ShowDialog(), Function(f)
                                          ' Other forms return False, so message boxes, the search
                                          ' result among them, get Yes.
                                          If f IsNot m Then Return False
                                          ' SimpleButton11 builds the dictionary, then
                                          ' SimpleButton10 searches it for the text set just
                                          ' before.
                                          Premi(m.SimpleButton11)
                                          m.txtRicerca.Text = "canoni locazione"
                                          Premi(m.SimpleButton10)
                                          Premi(m.SimpleButton3)
                                          Return True
                                      End Function)

        Assert.Equal(1, Conta("SELECT ID FROM AI_RICLASSIFICAZIONI WHERE DESCRIZIONE=N'Canoni di locazione uffici'"))
        ' The search message names the matched description.
        Assert.Contains(Messaggi, Function(x) x.Contains("Canoni di locazione uffici"))
    End Sub

    ''' <summary>Jobs 58, 61: an update published with frmUpdater is found and written by the check.</summary>
    <Fact>
    Public Sub Aggiornamento_PubblicatoETrovato()
        ' The same registry value that frmImpostazioni writes, set to 0 before
        ' VerificaAggiornamenti runs.
        My.Computer.Registry.CurrentUser.SetValue(parRegPreferencesDenyUpdateStartup, "0")
        Dim exe = GetType(frmAvvio).Assembly.Location
        Dim v = If(Reflection.Assembly.GetEntryAssembly(), GetType(frmAvvio).Assembly).GetName().Version ' what My.Application.Info reads
        Dim u As New frmUpdater
        Dialoghi(Sub() u.ShowDialog(), Function(f)
                                          ' The file dialog that SimpleButton7 opens gets the
                                          ' test's own assembly as the file to publish.
                                          If f IsNot u Then Return ScegliFile(f, exe)
                                          u.txtID.Text = "EXE"
                                          Premi(u.SimpleButton7)
                                          ' One revision above the running version, so the
                                          ' published update is newer than what is installed.
                                          u.verA.Value = v.Major : u.verB.Value = v.Minor : u.verC.Value = v.Build : u.verD.Value = v.Revision + 1
                                          Premi(u.SimpleButton3)
                                          Return True
                                      End Function)
        Dim info = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "info.txt")
        Dim destinazione = Path.Combine(cartella, "BPC.exe")
        ' The first line is left empty. The second line gives the path where the download is
        ' written, which the byte comparison then checks.
        File.WriteAllLines(info, {"", destinazione})
        Try
            Dialoghi(Sub() Avvio().VerificaAggiornamenti(), Function(f) False)
        Finally
            ' Deleted even if the check throws, so a later run does not read it.
            File.Delete(info)
        End Try

        Assert.Contains(Messaggi, Function(m) m.Contains("E' stato scaricato un aggiornamento"))
        ' A byte-for-byte match: the downloaded file is the published assembly.
        Assert.Equal(File.ReadAllBytes(exe), File.ReadAllBytes(destinazione))
    End Sub

    ''' <summary>The preference is saved in the registry and read back.</summary>
    <Fact>
    Public Sub Preferenze_SalvataERiletta()
        Dim i As New frmImpostazioni
        i.chkIgnoraAggiornamenti.Checked = True
        ' SimpleButton3 saves the setting, and a new form then reads the value back.
        Dialoghi(Sub() i.ShowDialog(), Function(f) Fatto(Sub() Premi(i.SimpleButton3)))
        Dim letta = New frmImpostazioni().chkIgnoraAggiornamenti.Checked
        ' Reset before the assert, so a failing assert cannot leave the preference set for other
        ' tests.
        My.Computer.Registry.CurrentUser.SetValue(parRegPreferencesDenyUpdateStartup, "0")

        Assert.True(letta)
    End Sub

    ''' <summary>Jobs 62-63: a package stored and edited in frmGestionePackages, listed for this
    ''' workstation, installed from its zip, then deleted.</summary>
    <Fact>
    Public Sub Package_MemorizzatoElencatoInstallatoEliminato()
        Moduli.CreaDirectoryApplicazione()
        ' A unique file name, so a file extracted by an earlier run cannot make the install check
        ' pass.
        Dim nome = "pk_" & Guid.NewGuid().ToString("N") & ".txt"
        Dim zip = Path.Combine(cartella, "PK012.zip")
        Dim sorgente = Directory.CreateDirectory(Path.Combine(cartella, "package")).FullName
        File.WriteAllText(Path.Combine(sorgente, nome), "aggiornamento")
        ' ZipFile is looked up by its assembly-qualified name and called through reflection.
        ' CreateFromDirectory zips the folder that holds the one file.
        Type.GetType("System.IO.Compression.ZipFile, System.IO.Compression.FileSystem, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089") _
            .GetMethod("CreateFromDirectory", {GetType(String), GetType(String)}).Invoke(Nothing, {sorgente, zip})
        Dim scaricato = Path.Combine(Application.StartupPath, "PACKAGES", "PK012.zip")
        ' Removing any earlier download means the install below has to fetch it again.
        File.Delete(scaricato)
        Dim g As New frmGestionePackages
        Dialoghi(Sub() g.ShowDialog(), Function(f)
                                          If f Is g Then
                                              ' SimpleButton7 creates the package: the blank
                                              ' editor becomes "Package 12", with the zip chosen
                                              ' through SimpleButton10. SimpleButton9 then edits
                                              ' it to "Package 12 bis", and SimpleButton10 closes
                                              ' the list.
                                              Premi(g.SimpleButton7)
                                              Premi(g.SimpleButton9)
                                              Premi(g.SimpleButton10)
                                          ElseIf TypeOf f Is frmEditPackage Then
                                              Dim e = DirectCast(f, frmEditPackage)
                                              e.txtCodice.Text = "PK012"
                                              e.txtDescrizione.Text = If(e.txtDescrizione.Text = "", "Package 12", "Package 12 bis")
                                              If e.txtDescrizione.Text = "Package 12" Then Premi(e.SimpleButton10)
                                              Premi(e.SimpleButton3)
                                          Else
                                              Return ScegliFile(f, zip)
                                          End If
                                          Return True
                                      End Function)
        Dim p As New clsSYS_PACKAGES
        ' True: a package exists that this workstation has not yet installed.
        Assert.True(p.CreaListaAggiornamentiPostazione())
        Dim s As New frmSelezionaAggiornamenti With {.HWID = xHardwareId}
        Dialoghi(Sub() s.ShowDialog(), Function(f) f Is s AndAlso Fatto(Sub()
                                                                           Premi(s.SimpleButton10)
                                                                           ' SimpleButton8 is pressed only if the form is still
                                                                           ' open after SimpleButton10.
                                                                           If s.Visible Then Premi(s.SimpleButton8)
                                                                       End Sub))
        Dim estratto = Path.Combine(Application.StartupPath, "UPDATE", nome)
        ' installato is captured first, so both files can be removed before any assert runs.
        Dim installato = File.Exists(estratto)
        File.Delete(estratto)
        File.Delete(scaricato)

        Assert.Equal("C", s.Tag)
        Assert.True(installato)
        Assert.Equal(1, Conta("SELECT ID FROM SYS_PACKAGES WHERE CODICE='PK012' AND DESCRIZIONE='Package 12 bis'"))
        ' One done row links the package to HW-FORMS12, the hardware id set in the constructor.
        Assert.Equal(1, Conta("SELECT SYS_PACKAGES_DONE.ID FROM SYS_PACKAGES_DONE INNER JOIN SYS_PACKAGES ON SYS_PACKAGES.ID = SYS_PACKAGES_DONE.ID_PACKAGE WHERE CODICE='PK012' AND HWID='HW-FORMS12'"))
        ' False now: the install was recorded, so nothing is pending for this workstation.
        Assert.False(p.CreaListaAggiornamentiPostazione())

        Dim g2 As New frmGestionePackages
        Dialoghi(Sub() g2.ShowDialog(), Function(f) f Is g2 AndAlso Fatto(Sub()
                                                                             ' SimpleButton6 deletes the selected package. The
                                                                             ' asserts show that its FILESTORAGE row, keyed by
                                                                             ' the code, goes with it.
                                                                             Premi(g2.SimpleButton6)
                                                                             Premi(g2.SimpleButton10)
                                                                         End Sub))
        Assert.Equal(0, Conta("SELECT ID FROM SYS_PACKAGES WHERE CODICE='PK012'"))
        Assert.Equal(0, Conta("SELECT ID FROM FILESTORAGE WHERE ID=N'PK012'"))
    End Sub

    ''' <summary>A package with no code gets the program's message.</summary>
    <Fact>
    Public Sub PackageSenzaCodice_Rifiutato()
        ' A new package with no code set. SimpleButton3 brings up the warning and SimpleButton4
        ' leaves the form.
        Dim e As New frmEditPackage With {.NUOVO = True, .ID = 1}
        Dialoghi(Sub() e.ShowDialog(), Function(f) f Is e AndAlso Fatto(Sub()
                                                                           Premi(e.SimpleButton3)
                                                                           Premi(e.SimpleButton4)
                                                                       End Sub))
        Assert.Contains(Messaggi, Function(m) m.Contains("Inserire il codice del package"))
        ' Tag "A" is what the form holds after SimpleButton4, unlike the "C" of the completed
        ' forms elsewhere.
        Assert.Equal("A", e.Tag)
    End Sub

    ''' <summary>frmWebUpdate downloads a file served on this machine, with its progress.</summary>
    <Fact>
    Public Sub WebUpdate_ScaricaIlFile()
        Dim porta As Integer
        Dim t As New Sockets.TcpListener(IPAddress.Loopback, 0)
        ' Port 0 lets the system pick a free port. The listener is stopped at once so HttpListener
        ' can take that port.
        t.Start() : porta = CType(t.LocalEndpoint, IPEndPoint).Port : t.Stop()
        ' 200000 bytes cycling through 0 to 250, so a byte dropped or duplicated in transit breaks
        ' the comparison.
        Dim contenuto = Enumerable.Range(0, 200000).Select(Function(x) CByte(x Mod 251)).ToArray()
        Using server As New HttpListener
            server.Prefixes.Add("http://localhost:" & porta & "/")
            server.Start()
            ' A single BeginGetContext serves exactly one request, then closes the response.
            server.BeginGetContext(Sub(ar)
                                       Dim c = server.EndGetContext(ar)
                                       ' The length is declared before the body is written, so the
                                       ' client knows the total size in advance.
                                       c.Response.ContentLength64 = contenuto.Length
                                       c.Response.OutputStream.Write(contenuto, 0, contenuto.Length)
                                       c.Response.Close()
                                   End Sub, Nothing)
            Dim destinazione = Path.Combine(cartella, "BPCtemp.exe")
            Dim w As New frmWebUpdate With {.FileRequest = "http://localhost:" & porta & "/software/BPC.exe", .FileDestinazione = destinazione, .Info = "Aggiornamento Programma"}
            ' Attiva is called before ShowDialog. The handler returns True for every form, so no
            ' dialog is clicked.
            w.Attiva()
            Dialoghi(Sub() w.ShowDialog(), Function(f) True)

            Assert.Equal("C", w.Tag)
            ' The progress bar reaches 100 once the whole body has arrived.
            Assert.Equal(100, CInt(w.pb1.EditValue))
            Assert.Equal(contenuto, File.ReadAllBytes(destinazione))
        End Using
    End Sub

End Class
