' Jobs of the chart of accounts, templates, report models and workbook viewer, run
' through the program's classes and forms as the ribbon buttons join them.
Imports System.IO

Public Class Forms10Tests
    Implements IDisposable

    ''' <summary>
    ''' Every row made by the helpers below takes this IDCODE, and the chart-of-accounts jobs are
    ''' switched on for the whole class.
    ''' </summary>
    Public Sub New()
        Connetti()
        xAppIDCODE = "FORMS10TST"
        xAppIDCODELicenza = "FORMS10TST"
        xAppPianoConti = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Both flags are shared globals, and opzPianoOro is set inside a test, so they are reset
        ' here to keep them from reaching other tests.
        xAppPianoConti = False
        opzPianoOro = False
    End Sub

    ' --- helpers -------------------------------------------------------------------------------

    ''' <summary>
    ''' Handles each dialog from the message loop rather than inside the ConDialoghi timer tick, so
    ''' the dialogs a click opens are answered too.
    ''' </summary>
    Private Shared Function Differito(g As Action(Of Form)) As Action(Of Form)
        ' BeginInvoke queues g on the form's message loop, so g runs once the form's own loop is
        ' pumping, after the call that queues it has returned.
        Return Sub(f) f.BeginInvoke(New MethodInvoker(Sub() g(f)))
    End Function

    ''' <summary>Runs the button's Click handler directly, as a click on it does.</summary>
    Private Shared Sub Clic(b As Control)
        ' OnClick is protected on Control, hence the reflection call; it raises Click
        ' synchronously, so a modal form opened by the handler must be answered before the next
        ' Clic runs.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>Presses the button of a ButtonEdit, as the user does to open its picker.</summary>
    Private Shared Sub ClicPulsante(e As DevExpress.XtraEditors.ButtonEdit)
        ' The first child Button of the editor is taken; First throws if the editor holds none.
        Clic(e.Controls.OfType(Of Button)().First())
    End Sub

    ''' <summary>Answers a message box with the button whose text starts with testo.</summary>
    Private Shared Sub Rispondi(f As Form, testo As String)
        ' "&" marks a mnemonic in button text, so "&Yes" is matched as "Yes"; if no button
        ' matches, the form is closed instead.
        Dim b = f.Controls.OfType(Of Button)().FirstOrDefault(Function(x) x.Text.Replace("&", "").StartsWith(testo))
        If b Is Nothing Then f.Close() Else Clic(b)
    End Sub

    Private Shared Sub Punta(v As DevExpress.XtraGrid.Views.Grid.GridView, campo As String, valore As Object)
        For i As Integer = 0 To v.RowCount - 1
            ' Cell and wanted value are both compared as strings, so a Long id matches whatever
            ' numeric type the grid holds; the first match gets the focus, and with no match the
            ' focus stays where it was.
            If CStr(v.GetRowCellValue(i, campo)) = CStr(valore) Then v.FocusedRowHandle = i : Exit Sub
        Next
    End Sub

    Private Shared Function Conta(sql As String) As Integer
        Return FunzionidiBase.RowCountSqlGenerico(sql)
    End Function

    Private Shared Function NuovaVersione(nome As String, standard As Boolean) As Long
        Dim v As New clsBPE_VER With {.DESCRIZIONE = nome, .IDCODE = xAppIDCODE, .STANDARD = standard}
        ' Inserisci(0) returns the id of the new row, which the tests use as a foreign key.
        Return v.Inserisci(0)
    End Function

    Private Shared Function NuovaCategoria(idVer As Long) As Long
        Dim c As New clsBPE_CAT With {.CATEGORIA = "Liquidità", .SP = True, .ID_BPE_VER = idVer, .ORDINE = 10}
        Return c.Inserisci(0)
    End Function

    Private Shared Function NuovoConto(idVer As Long, idCat As Long, conto As String) As Long
        Dim p As New clsBPE_PC With {.CONTO = conto, .DESCRIZIONE = "Conto " & conto, .TIPO = "ATTIVO", .SP = True, .ID_CAT = idCat, .ID_BPE_VER = idVer}
        Return p.Inserisci(0)
    End Function

    Private Shared Function NuovoTemplate(nome As String, righe As Integer) As Long
        Dim t As New clsTEMPLATE With {.DESCRIZIONE = nome, .IDCODE = xAppIDCODE}
        Dim id As Long = t.Inserisci(0)
        For i As Integer = 1 To righe
            ' Account codes run "01 01", "01 02" and so on; with righe = 0 the template has no
            ' rows.
            Dim r As New clsTEMPLATE_RIGHE With {.ID_TEMPLATE = id, .CONTO = "01 0" & i, .DESCRIZIONE = "Riga " & i}
            r.Inserisci(0)
        Next
        Return id
    End Function

    ' --- jobs ----------------------------------------------------------------------------------

    ''' <summary>Browse the accounts of a version (SP only) and edit one through frmEditPC.</summary>
    <Fact>
    Public Sub PianoDeiConti_SfogliaEModificaConto()
        Dim idVer = NuovaVersione("PdC 49", False)
        Dim idCat = NuovaCategoria(idVer)
        NuovoConto(idVer, idCat, "0101")
        Dim idPc = NuovoConto(idVer, idCat, "0102")
        Dim pc As New clsBPE_PC
        Dim righe As Integer = 0

        ' SimpleButton9's handler returns only after the frmEditPC it leads to has been answered
        ' by the branch below, so SimpleButton10 then confirms the row already edited.
        ConDialoghi(Sub() pc.Seleziona(idVer, False, True),
            Differito(Sub(f)
                If TypeOf f Is frmSelezionaPC Then
                    Dim s = DirectCast(f, frmSelezionaPC)
                    righe = s.GridView1.RowCount
                    Punta(s.GridView1, "ID", idPc)
                    Clic(s.SimpleButton9)
                    Clic(s.SimpleButton10)
                ElseIf TypeOf f Is frmEditPC Then
                    DirectCast(f, frmEditPC).DESCRIZIONE = "Cassa contanti"
                    Clic(DirectCast(f, frmEditPC).SimpleButton3)
                Else
                    f.Close()
                End If
            End Sub))

        ' Two rows means the picker showed only the accounts of this version.
        Assert.Equal(2, righe)
        Assert.True(pc.SELEZIONATO)
        Assert.Equal(idPc, pc.ID)
        Assert.Equal("Cassa contanti", pc.DESCRIZIONE)
    End Sub

    ''' <summary>A new version with a category and two accounts, then picked; one refused for its name leaves no row.</summary>
    <Fact>
    Public Sub GestionePianiDeiConti_NuovaVersioneConCategoriaEDueConti()
        NuovaVersione("PdC doppio", False)
        ' The count taken before the dialogs lets the test show that exactly one version, the
        ' accepted one, was added.
        Dim versioni As Integer = Conta("SELECT ID FROM BPE_VER")
        Dim ver As New clsBPE_VER
        Dim nConti As Integer = 0
        Dim nNuove As Integer = 0

        ' The first new version takes a name already used, is refused and cancelled; the second is stored.
        ConDialoghi(Sub() ver.Seleziona(False),
            Differito(Sub(f)
                If TypeOf f Is frmBPEVersioni Then
                    ' SimpleButton7 is clicked twice, so frmEditBPE_VER opens twice; nNuove tells
                    ' the first opening from the second.
                    Clic(DirectCast(f, frmBPEVersioni).SimpleButton7)
                    Clic(DirectCast(f, frmBPEVersioni).SimpleButton7)
                    Clic(DirectCast(f, frmBPEVersioni).SimpleButton10)
                ElseIf TypeOf f Is frmEditBPE_VER AndAlso nNuove = 0 Then
                    nNuove += 1
                    Dim e = DirectCast(f, frmEditBPE_VER)
                    ' "PdC doppio" was stored at the top of the test, so saving refuses it with
                    ' the message checked below, and SimpleButton4 then closes the form without a
                    ' row.
                    e.DESCRIZIONE = "PdC doppio"
                    Clic(e.SimpleButton3)
                    Clic(e.SimpleButton4)
                ElseIf TypeOf f Is frmEditBPE_VER Then
                    Dim e = DirectCast(f, frmEditBPE_VER)
                    e.DESCRIZIONE = "PdC prova"
                    ' The one category and two accounts asserted below are created through the
                    ' frmEditCat and frmEditPC forms these clicks lead to.
                    Clic(e.SimpleButton7)
                    Clic(e.SimpleButton5)
                    Clic(e.SimpleButton5)
                    Clic(e.SimpleButton3)
                ElseIf TypeOf f Is frmEditCat Then
                    Dim c = DirectCast(f, frmEditCat)
                    c.CATEGORIA = "Ricavi F10"
                    c.CE = True
                    Clic(c.SimpleButton3)
                ElseIf TypeOf f Is frmEditPC Then
                    Dim p = DirectCast(f, frmEditPC)
                    Dim dt As New DataTable
                    ' The new category's id is known only to the dialogs, so it is read back by
                    ' its name; nConti makes the codes 0701 and 0702.
                    FunzionidiBase.RiempiDataTable(dt, "SELECT ID FROM BPE_CAT WHERE CATEGORIA=N'Ricavi F10'")
                    nConti += 1
                    p.CONTO = "070" & nConti
                    p.DESCRIZIONE = "Ricavo " & nConti
                    p.ID_CAT = CLng(dt.Rows(0)("ID"))
                    Clic(p.SimpleButton3)
                Else
                    f.Close()
                End If
            End Sub))

        ' EndsWith is used because only the end of the stored message is fixed here.
        Assert.Contains(Messaggi, Function(m) m.EndsWith("Esiste già un Piano dei Conti con la stessa denominazione. Si prega di modificarne il nome"))
        Assert.Equal(versioni + 1, Conta("SELECT ID FROM BPE_VER"))
        Assert.True(ver.SELEZIONATO)
        Assert.Equal("PdC prova", ver.DESCRIZIONE)
        Assert.Equal(1, Conta("SELECT ID FROM BPE_CAT WHERE ID_BPE_VER=" & ver.ID))
        Assert.Equal(2, Conta("SELECT ID FROM BPE_PC WHERE ID_BPE_VER=" & ver.ID))
    End Sub

    ''' <summary>A standard version copied to another IDCODE (frmEsportaPC, picker in company mode).</summary>
    <Fact>
    Public Sub EsportaPianoDeiConti_CopiaSuAltroIdCode()
        Dim idVer = NuovaVersione("PdC standard", True)
        Dim idCat = NuovaCategoria(idVer)
        NuovoConto(idVer, idCat, "0101")
        NuovoConto(idVer, idCat, "0102")
        Dim fE As New frmEsportaPC
        ' The target IDCODE is set before ShowDialog, so the copy lands under ALTROCODE1.
        fE.txtIDCODE.Text = "ALTROCODE1"
        ' It starts True, so the assertion below fails if the version picker never opens.
        Dim gestione As Boolean = True

        ConDialoghi(Sub() fE.ShowDialog(),
            Differito(Sub(f)
                If TypeOf f Is frmEsportaPC Then
                    ClicPulsante(fE.ButtonEdit1)
                    Clic(fE.SimpleButton1)
                    Clic(fE.SimpleButton3)
                ElseIf TypeOf f Is frmBPEVersioni Then
                    Dim v = DirectCast(f, frmBPEVersioni)
                    ' In the picker opened from frmEsportaPC, SimpleButton7 is hidden, and the
                    ' test records that state.
                    gestione = v.SimpleButton7.Visible
                    Punta(v.GridView1, "ID", idVer)
                    Clic(v.SimpleButton10)
                Else
                    f.Close()
                End If
            End Sub))

        Assert.False(gestione)
        Dim dt As New DataTable
        FunzionidiBase.RiempiDataTable(dt, "SELECT ID FROM BPE_VER WHERE IDCODE='ALTROCODE1'")
        Assert.Equal(1, dt.Rows.Count)
        ' The copy carries both accounts of the standard version.
        Assert.Equal(2, Conta("SELECT ID FROM BPE_PC WHERE ID_BPE_VER=" & dt.Rows(0)("ID").ToString))
    End Sub

    ''' <summary>Import a template's rows into a new one, edit it and add the rows once more.</summary>
    <Fact>
    Public Sub ElencoTemplate_ImportaEModifica()
        Dim idOrigine = NuovoTemplate("Origine", 2)
        Dim tpl As New clsTEMPLATE
        Dim nElenchi As Integer = 0
        Dim righeImportate As Integer = 0

        ' The picker opens twice: first to import, edit and pick "Importato", then from
        ' frmAggiornaTemplate's btnTemplate to choose the origin whose rows are added.
        ConDialoghi(Sub() tpl.Seleziona(False, False, 0),
            Differito(Sub(f)
                If TypeOf f Is frmSelezionaTemplate Then
                    Dim s = DirectCast(f, frmSelezionaTemplate)
                    nElenchi += 1
                    If nElenchi = 1 Then
                        Clic(s.SimpleButton1)
                        Punta(s.GridView1, "DESCRIZIONE", "Importato")
                        Clic(s.SimpleButton9)
                        Clic(s.SimpleButton10)
                    Else
                        Punta(s.GridView1, "ID", idOrigine)
                        Clic(s.SimpleButton10)
                    End If
                ElseIf TypeOf f Is frmImportTemplate Then
                    DirectCast(f, frmImportTemplate).txtTemplate.Text = "Importato"
                    Clic(DirectCast(f, frmImportTemplate).SimpleButton3)
                ElseIf TypeOf f Is frmEditTemplate Then
                    Dim e = DirectCast(f, frmEditTemplate)
                    ' The template made by the import already holds the two rows of the origin.
                    righeImportate = e.GridView1.RowCount
                    Clic(e.SimpleButton1)
                    e.DESCRIZIONE = "Importato e modificato"
                    Clic(e.SimpleButton3)
                ElseIf TypeOf f Is frmAggiornaTemplate Then
                    ClicPulsante(DirectCast(f, frmAggiornaTemplate).btnTemplate)
                    Clic(DirectCast(f, frmAggiornaTemplate).SimpleButton3)
                ElseIf TypeOf f Is frmElaboraImportazioneTemplate OrElse TypeOf f Is frmElaboraAggiornaTemplate Then
                    ' works and hides itself
                Else
                    ' Any other form is a message box, answered with its Yes button.
                    Rispondi(f, "Yes")
                End If
            End Sub))

        Assert.Equal(2, righeImportate)
        Assert.True(tpl.SELEZIONATO)
        Assert.Equal("Importato e modificato", tpl.DESCRIZIONE)
        ' 4 rows: the 2 imported plus the 2 added again from the origin.
        Assert.Equal(4, Conta("SELECT ID FROM TEMPLATE_RIGHE WHERE ID_TEMPLATE=" & tpl.ID))
    End Sub

    ''' <summary>A model uploaded with its type (frmEdit_Modelli through frmSelezionaModelli).</summary>
    <Fact>
    Public Sub GestioneModelli_NuovoModelloConTipologiaEFile()
        Dim tipo As New clsTIPOLOGIA_MODELLI With {.DESCRIZIONE = "Modello Excel", .TIPOLOGIA = "EXCEL", .EXCEL = True, .ALIMENTABILI = True}
        Dim idTipo = tipo.Inserisci(0)
        Dim file = Path.Combine(Path.GetTempPath(), "forms10_modello.xlsx")
        IO.File.WriteAllBytes(file, {1, 2, 3, 4})
        Dim m As New clsMODELLI

        ConDialoghi(Sub() m.Seleziona(),
            Differito(Sub(f)
                If TypeOf f Is frmSelezionaModelli Then
                    Clic(DirectCast(f, frmSelezionaModelli).SimpleButton7)
                    Clic(DirectCast(f, frmSelezionaModelli).SimpleButton10)
                ElseIf TypeOf f Is frmEdit_Modelli Then
                    Dim e = DirectCast(f, frmEdit_Modelli)
                    e.ID = "TST48"
                    e.DESCRIZIONE = "Modello prova"
                    e.VERSIONE = "1"
                    ' ButtonProprietario leads to frmSelezionaTIPOLOGIA_MODELLI, where the branch
                    ' below picks idTipo, which is why TIPOLOGIA and TIPOLOGIA_MODELLO are
                    ' checked.
                    ClicPulsante(e.ButtonProprietario)
                    ' The file is stored under the model's id TST48 with kind "E", giving the one
                    ' FILESTORAGE row counted at the end.
                    e.InserisciFile(file, e.DESCRIZIONE, e.ID, "E", ".XLSX")
                    e.NOME_FILE = Path.GetFileName(file)
                    Clic(e.SimpleButton3)
                ElseIf TypeOf f Is frmSelezionaTIPOLOGIA_MODELLI Then
                    Punta(DirectCast(f, frmSelezionaTIPOLOGIA_MODELLI).GridView1, "ID", idTipo)
                    Clic(DirectCast(f, frmSelezionaTIPOLOGIA_MODELLI).SimpleButton10)
                Else
                    f.Close()
                End If
            End Sub))

        Assert.True(m.SELEZIONATO)
        Assert.Equal("TST48", m.ID)
        Assert.Equal("EXCEL", m.TIPOLOGIA)
        Assert.Equal(idTipo, m.TIPOLOGIA_MODELLO)
        Assert.Equal(1, Conta("SELECT ID FROM FILESTORAGE WHERE ID=N'TST48'"))
    End Sub

    ''' <summary>A licensed model saved from FILESTORAGE into the company's folder.</summary>
    <Fact>
    Public Sub DownloadModelli_SalvaNellaCartellaAzienda()
        ' The folder name takes Catalogo, so each catalog gets its own target folder.
        Dim cartella = Path.Combine(Path.GetTempPath(), "forms10_" & Catalogo)
        Directory.CreateDirectory(cartella)
        Dim az As New clsAZIENDE With {.AZIENDA = "Azienda 47", .CARTELLA_PREDEFINITA = cartella, .IDCODE = xAppIDCODE, .ID_BPE_VER = 1}
        Dim idAz = az.Inserisci()
        Dim m As New clsMODELLI With {.ID = "TST47", .DATA = Today, .DESCRIZIONE = "Check Up", .VERSIONE = "1", .NOME_FILE = "checkup.xlsx", .TIPOLOGIA = "EXCEL", .ALIMENTABILE = True, .EXCEL = True}
        m.Inserisci("TST47")
        Dim sorgente = Path.Combine(Path.GetTempPath(), "forms10_47.xlsx")
        IO.File.WriteAllBytes(sorgente, {9, 8, 7})
        Assert.True(New clsFILESTORAGE().UploadFile(sorgente, "TST47", "E"))
        ' The download list needs opzPianoOro; Dispose turns it off again.
        opzPianoOro = True

        Dim d As New frmDownloadModelliAV
        d.ID_AZIENDA = idAz
        d.SOLO_ALIMENTABILI = True
        d.Timer1.Enabled = True
        ConDialoghi(Sub() d.ShowDialog(),
            Differito(Sub(f)
                If TypeOf f Is frmDownloadModelliAV Then
                    ' The handler pumps messages until Timer1 turns itself off, so the grid is
                    ' filled before Punta looks for TST47.
                    Do While d.Timer1.Enabled
                        Application.DoEvents()
                    Loop
                    Punta(d.GridView1, "CODICE", "TST47")
                    Clic(d.SimpleButton10)
                Else
                    f.Close()
                End If
            End Sub))

        Assert.Equal("C", CStr(d.Tag))
        Assert.Equal(Path.Combine(cartella, "checkup.xlsx"), d.NomeCompleto)
        ' The saved file holds the very bytes uploaded from sorgente, and it sits in the company's
        ' CARTELLA_PREDEFINITA.
        Assert.Equal(New Byte() {9, 8, 7}, IO.File.ReadAllBytes(d.NomeCompleto))
    End Sub

    ''' <summary>A report sheet of the workbook shown from frmVisualizzaReport.</summary>
    <Fact>
    Public Sub VisualizzaReport_MostraFoglio()
        ' frmVisualizzaReport and frmExcel read the shared xWorkBook, so the report sheet is put
        ' there first.
        xWorkBook = New DevExpress.Spreadsheet.Workbook()
        Dim ws = xWorkBook.Worksheets.Add("Report1")
        ws.Cells("A1").Value = "Ricavi"
        ws.Cells("B1").Value = 1500.5
        ws.Cells("B3").Value = 2
        ' Each row of elenco gives a title in column 1 and a sheet name in column 2; column 0 is
        ' left empty.
        Dim elenco(0, 2) As String
        elenco(0, 1) = "Conto economico"
        elenco(0, 2) = "Report1"
        Dim vis As New frmVisualizzaReport
        vis.Inizializza(elenco, 1, "Prova")
        Dim celle As New List(Of String)

        ConDialoghi(Sub() vis.ShowDialog(),
            Differito(Sub(f)
                If TypeOf f Is frmVisualizzaReport Then
                    Clic(vis.SimpleButton9)
                    Clic(vis.SimpleButton1)
                ElseIf TypeOf f Is frmExcel Then
                    Dim g = DirectCast(f, frmExcel).DataGridView1
                    celle.Add(g.RowCount & "x" & g.ColumnCount)
                    celle.Add(CStr(g.Rows(0).Cells(0).Value))
                    celle.Add(CStr(g.Rows(2).Cells(1).Value))
                    Clic(DirectCast(f, frmExcel).SimpleButton1)
                Else
                    f.Close()
                End If
            End Sub))

        ' The used range A1:B3 gives 3 rows by 2 columns; row 0 column 0 is "Ricavi" and row 2
        ' column 1 is B3's 2.
        Assert.Equal({"3x2", "Ricavi", "2"}, celle.ToArray())
    End Sub

    ''' <summary>A cancelled template picker leaves the caller's template as it was.</summary>
    <Fact>
    Public Sub SelettoreAnnullato_LasciaIDatiDelChiamante()
        Dim id = NuovoTemplate("Tenuto", 0)
        Dim tpl As New clsTEMPLATE
        ' Locate loads the template, so the test can show that a cancel leaves ID and DESCRIZIONE
        ' as they were.
        tpl.Locate(id)

        ConDialoghi(Sub() tpl.Seleziona(),
            Differito(Sub(f)
                ' SimpleButton8 closes the picker without a choice, so SELEZIONATO ends False.
                If TypeOf f Is frmSelezionaTemplate Then Clic(DirectCast(f, frmSelezionaTemplate).SimpleButton8) Else f.Close()
            End Sub))

        Assert.False(tpl.SELEZIONATO)
        Assert.Equal(id, tpl.ID)
        Assert.Equal("Tenuto", tpl.DESCRIZIONE)
    End Sub

End Class
