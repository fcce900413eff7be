' Lets the user pick an Excel model file for a chosen company, check it, and open the viewer form
' that matches it. The file can come from disk or from the download form. The company id is kept
' in cIdAzienda and its record in cAziende, both set through ID_AZIENDA; both file buttons refuse
' to act until a company is set. Either way, the file goes through ValutaFileExcel, which reads
' the model code in cell B1 of the BCTool sheet, checks the company's chart version and the
' licence, and stores the code in cModelloFile. cmdConferma_Click then switches on that code,
' disposes xWorkBook and hides the form with Tag "C"; cancelling hides it with Tag "A".
Imports DevExpress.XtraEditors.Controls

Public Class frmSelezionaFileOutput


    ''' <summary>
    ''' Full path of the file currently being evaluated, from either the open dialog or the download
    ''' form; passed to the viewer as NOMEFILE.
    ''' </summary>
    Private cNomeCompleto As String = ""
    ''' <summary>
    ''' Model code accepted by the last ValutaFileExcel call, which cmdConferma_Click switches on.
    ''' It is set to empty when the licence check fails or the code is unknown.
    ''' </summary>
    Private cModelloFile As String = ""
    ''' <summary>
    ''' Captured from lblTipologiaFile only at confirm time, so it holds the description
    ''' ValutaFileExcel wrote for the accepted code.
    ''' </summary>
    Private cNomeModello As String = ""

    ''' <summary>
    ''' Selected company id; 0 means no company, and both file buttons stop with a message in that
    ''' case.
    ''' </summary>
    Private cIdAzienda As Long = 0
    ''' <summary>
    ''' Shared company record. Locate, Seleziona and the ID_AZIENDA setter position it, and
    ''' ValutaFileExcel reads ID_BPE_VER from whatever record it was last positioned on.
    ''' </summary>
    Private cAziende As New clsAZIENDE

    ''' <summary>
    ''' Write-only entry point for the company. It stores the id, then positions cAziende on it and
    ''' shows the name. If the id is not positive, or Locate does not select a record, cIdAzienda
    ''' falls back to 0 and the button text is cleared. Example: setting 0 or -5 gives cIdAzienda =
    ''' 0 without calling Locate.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA() As Long
        Set(ByVal pID_AZIENDA As Long)
            cIdAzienda = pID_AZIENDA

            If pID_AZIENDA > 0 Then
                ' Locate runs after cIdAzienda is assigned, so an unknown id is first stored and
                ' then reset to 0 below.
                cAziende.Locate(cIdAzienda)
                If cAziende.SELEZIONATO Then
                    btnAzienda.Text = cAziende.AZIENDA
                Else
                    btnAzienda.Text = ""
                    cIdAzienda = 0
                End If
            Else
                cIdAzienda = 0
                btnAzienda.Text = ""
            End If


        End Set
    End Property

    ''' <summary>
    ''' Preselects the company held in Variabili.xIdAzienda, if positive, through the property so
    ''' the name and cAziende are filled. It then turns off the download button when no licence code
    ''' is set or downloads are disabled by option.
    ''' </summary>
    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le inizializzazioni dopo la chiamata InitializeComponent().
        If Variabili.xIdAzienda > 0 Then ID_AZIENDA = Variabili.xIdAzienda


        ' Len(Trim(...)) makes a code made only of spaces count as missing too.
        If Len(Trim(Variabili.xAppIDCODELicenza)) = 0 Then
            SimpleButton2.Enabled = False
        End If

        If Variabili.opzNoDownload = True Then
            SimpleButton2.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Opens a model file from disk and evaluates it. A company is required first, because the
    ''' evaluation checks that company's chart version.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If cIdAzienda = 0 Then
            MsgBox("Selezionare un'azienda", MsgBoxStyle.Critical, Variabili.cApplicationName)
            Exit Sub
        End If

        Dim cDesktop As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        OpenFileDialog1.Filter = "File Excel|*.xlsx"
        OpenFileDialog1.Title = "Apri un modello BPExcel"

        ' Repositions cAziende on the current company before evaluating. This gives both the
        ' default folder and the ID_BPE_VER read inside ValutaFileExcel for this company.
        cAziende.Locate(cIdAzienda)
        ' Uses the company's default folder when one is set, otherwise the user's desktop.
        If cAziende.CARTELLA_PREDEFINITA <> "" Then
            OpenFileDialog1.InitialDirectory = cAziende.CARTELLA_PREDEFINITA
        Else
            OpenFileDialog1.InitialDirectory = cDesktop
        End If

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try

                ' The path is shown in txtNomeFile even if the evaluation fails; cmdConferma_Click
                ' later passes that text to ShellExecute.
                cNomeCompleto = OpenFileDialog1.FileName
                txtNomeFile.Text = cNomeCompleto

                ' Any exception from ApriWorkbook is not inside ValutaFileExcel's own Try, so it
                ' reaches this Catch and shows the opening error instead.
                If ValutaFileExcel(cNomeCompleto) Then
                    'attivo il bottone di conferma e stampo il modello 

                    cmdConferma.Enabled = True
                    ' The square is a status marker: dark green when the file is accepted and
                    ' confirm is enabled.
                    quadrato.Visible = True
                    quadrato.BackColor = Color.DarkGreen


                Else
                    cmdConferma.Enabled = False
                    ' Clears the description ValutaFileExcel may have written on a failed licence
                    ' check, leaving the red square as the only sign.
                    lblTipologiaFile.Text = ""
                    quadrato.Visible = True
                    quadrato.BackColor = Color.Red
                End If

            Catch ex As Exception
                MsgBox("Errore nell'apertura del file", MsgBoxStyle.Critical, Variabili.xApplicationName)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Decides whether the workbook is a usable model for the current company. It reads the code
    ''' from B1 on the BCTool sheet and goes through one Case per known code. Most codes need
    ''' cAziende.ID_BPE_VER = 1 and a licence from VerificaLicenzaModello. On success, cModelloFile
    ''' and lblTipologiaFile are set and the function returns True. An unknown code returns False
    ''' without a message.
    ''' </summary>
    Function ValutaFileExcel(vNomeFile As String) As Boolean

        Dim licenze As New clsMODELLI_AV

        Dim modelli As New clsMODELLI

        ' ApriWorkbook is called outside the Try, so a failure here propagates to the caller
        ' rather than returning False.
        ApriWorkbook(vNomeFile)

        Try


            ' A workbook with no BCTool sheet is rejected with a message, and xWorkBook is
            ' disposed on that branch only.
            If xcl.VaiAFoglio("BCTool") Then

                Dim cLeggiModello As String = ""

                'carico le ipotesi per la plancia di comando
                cLeggiModello = xcl.LeggiTesto("B1")

                Select Case cLeggiModello
                    ' The developer code has no chart-version or licence check. Its label comes
                    ' from trimmed L17: "  Vendite " gives "[S] - Vendite", while an empty cell
                    ' gives "Modello Sviluppatore".
                    Case "DEVAJH1"

                        cModelloFile = "DEVAJH1"
                        Dim cTip As String = Trim(xcl.LeggiTesto("L17"))
                        If Len(cTip) > 0 Then
                            lblTipologiaFile.Text = "[S] - " & cTip
                        Else
                            lblTipologiaFile.Text = "Modello Sviluppatore"
                        End If

                        Return True

                    Case "AFHTMWS"

                        ' Chart-version check against a fixed 1. This return leaves cModelloFile
                        ' at its previous value; callers disable cmdConferma on False, so that
                        ' value is not used.
                        If cAziende.ID_BPE_VER <> 1 Then
                            MsgBox("Il piano dei conti dell'azienda non è utilizzabile per il modello selezionato", MsgBoxStyle.Critical, Variabili.cApplicationName)
                            Return False
                        End If

                        'valuto se la licenza è attiva per la visualizzazione del modello
                        If licenze.VerificaLicenzaModello(cLeggiModello) Then


                            cModelloFile = "AFHTMWS"
                            lblTipologiaFile.Text = "Monitoraggio Aziendale"

                            Return True
                        Else

                            ' cModelloFile is cleared on a refused licence while the description
                            ' is still written; the caller then clears the label on False.
                            cModelloFile = ""
                            lblTipologiaFile.Text = "Monitoraggio Aziendale"

                            MsgBox("Attenzione, non si dispone della licenza per gestire questo tipo di modello", MsgBoxStyle.Critical, Variabili.cApplicationName)


                            Return False
                        End If

                    ' Same version-then-licence pattern as above. The Cases differ only in the
                    ' code stored and the description shown.
                    Case "GMHTURK"

                        If cAziende.ID_BPE_VER <> 1 Then
                            MsgBox("Il piano dei conti dell'azienda non è utilizzabile per il modello selezionato", MsgBoxStyle.Critical, Variabili.cApplicationName)
                            Return False
                        End If

                        'valuto se la licenza è attiva per la visualizzazione del modello
                        If licenze.VerificaLicenzaModello(cLeggiModello) Then


                            cModelloFile = "GMHTURK"
                            lblTipologiaFile.Text = "Budget Annuale"

                            Return True
                        Else

                            cModelloFile = ""
                            lblTipologiaFile.Text = "Budget Annuale"

                            MsgBox("Attenzione, non si dispone della licenza per gestire questo tipo di modello", MsgBoxStyle.Critical, Variabili.cApplicationName)


                            Return False
                        End If

                    Case "AFHTYRR"

                        If cAziende.ID_BPE_VER <> 1 Then
                            MsgBox("Il piano dei conti dell'azienda non è utilizzabile per il modello selezionato", MsgBoxStyle.Critical, Variabili.cApplicationName)
                            Return False
                        End If

                        'valuto se la licenza è attiva per la visualizzazione del modello
                        If licenze.VerificaLicenzaModello(cLeggiModello) Then


                            cModelloFile = "AFHTYRR"
                            lblTipologiaFile.Text = "Check Up Aziendale"

                            Return True
                        Else

                            cModelloFile = ""
                            lblTipologiaFile.Text = "Check Up Aziendale"

                            MsgBox("Attenzione, non si dispone della licenza per gestire questo tipo di modello", MsgBoxStyle.Critical, Variabili.cApplicationName)


                            Return False
                        End If


                    Case "AFHDYRR"

                        If cAziende.ID_BPE_VER <> 1 Then
                            MsgBox("Il piano dei conti dell'azienda non è utilizzabile per il modello selezionato", MsgBoxStyle.Critical, Variabili.cApplicationName)
                            Return False
                        End If

                        'valuto se la licenza è attiva per la visualizzazione del modello
                        If licenze.VerificaLicenzaModello(cLeggiModello) Then


                            cModelloFile = "AFHDYRR"
                            lblTipologiaFile.Text = "Check Up Commessa"

                            Return True
                        Else

                            cModelloFile = ""
                            lblTipologiaFile.Text = "Check Up Commessa"

                            MsgBox("Attenzione, non si dispone della licenza per gestire questo tipo di modello", MsgBoxStyle.Critical, Variabili.cApplicationName)


                            Return False
                        End If


                    Case "AQHWYR"

                        If cAziende.ID_BPE_VER <> 1 Then
                            MsgBox("Il piano dei conti dell'azienda non è utilizzabile per il modello selezionato", MsgBoxStyle.Critical, Variabili.cApplicationName)
                            Return False
                        End If

                        'valuto se la licenza è attiva per la visualizzazione del modello
                        If licenze.VerificaLicenzaModello(cLeggiModello) Then


                            cModelloFile = "AQHWYR"
                            lblTipologiaFile.Text = "Check Up Economico Mensile"

                            Return True
                        Else

                            cModelloFile = ""
                            lblTipologiaFile.Text = "Check Up Economico Mensile"

                            MsgBox("Attenzione, non si dispone della licenza per gestire questo tipo di modello", MsgBoxStyle.Critical, Variabili.cApplicationName)


                            Return False
                        End If

                    Case "AFGUUIY"

                        If cAziende.ID_BPE_VER <> 1 Then
                            MsgBox("Il piano dei conti dell'azienda non è utilizzabile per il modello selezionato", MsgBoxStyle.Critical, Variabili.cApplicationName)
                            Return False
                        End If

                        'valuto se la licenza è attiva per la visualizzazione del modello
                        If licenze.VerificaLicenzaModello(cLeggiModello) Then


                            cModelloFile = "AFGUUIY"
                            lblTipologiaFile.Text = "Contabilità Semplificata"

                            Return True
                        Else

                            cModelloFile = ""
                            lblTipologiaFile.Text = "Contabilità Semplificata"

                            MsgBox("Attenzione, non si dispone della licenza per gestire questo tipo di modello", MsgBoxStyle.Critical, Variabili.cApplicationName)


                            Return False
                        End If

                    Case "AB3RRTY"

                        If cAziende.ID_BPE_VER <> 1 Then
                            MsgBox("Il piano dei conti dell'azienda non è utilizzabile per il modello selezionato", MsgBoxStyle.Critical, Variabili.cApplicationName)
                            Return False
                        End If

                        'valuto se la licenza è attiva per la visualizzazione del modello
                        If licenze.VerificaLicenzaModello(cLeggiModello) Then


                            cModelloFile = "AB3RRTY"
                            lblTipologiaFile.Text = "Budget di Tesoreria"

                            Return True
                        Else

                            cModelloFile = ""
                            lblTipologiaFile.Text = "Budget di Tesoreria"

                            MsgBox("Attenzione, non si dispone della licenza per gestire questo tipo di modello", MsgBoxStyle.Critical, Variabili.cApplicationName)


                            Return False
                        End If

                    Case "ALMGHI"

                        If cAziende.ID_BPE_VER <> 1 Then
                            MsgBox("Il piano dei conti dell'azienda non è utilizzabile per il modello selezionato", MsgBoxStyle.Critical, Variabili.cApplicationName)
                            Return False
                        End If

                        'valuto se la licenza è attiva per la visualizzazione del modello
                        If licenze.VerificaLicenzaModello(cLeggiModello) Then


                            cModelloFile = "ALMGHI"
                            lblTipologiaFile.Text = "Piano Industriale"

                            Return True
                        Else

                            cModelloFile = ""
                            lblTipologiaFile.Text = "Piano Industriale"

                            MsgBox("Attenzione, non si dispone della licenza per gestire questo tipo di modello", MsgBoxStyle.Critical, Variabili.cApplicationName)


                            Return False
                        End If

                    Case "ADRTWWD"

                        If cAziende.ID_BPE_VER <> 1 Then
                            MsgBox("Il piano dei conti dell'azienda non è utilizzabile per il modello selezionato", MsgBoxStyle.Critical, Variabili.cApplicationName)
                            Return False
                        End If

                        'valuto se la licenza è attiva per la visualizzazione del modello
                        If licenze.VerificaLicenzaModello(cLeggiModello) Then


                            cModelloFile = "ADRTWWD"
                            lblTipologiaFile.Text = "Valutazione D'Azienda"

                            Return True
                        Else

                            cModelloFile = ""
                            lblTipologiaFile.Text = "Valutazione D'Azienda"

                            MsgBox("Attenzione, non si dispone della licenza per gestire questo tipo di modello", MsgBoxStyle.Critical, Variabili.cApplicationName)


                            Return False
                        End If

                    Case "AFHZZGG"

                        If cAziende.ID_BPE_VER <> 1 Then
                            MsgBox("Il piano dei conti dell'azienda non è utilizzabile per il modello selezionato", MsgBoxStyle.Critical, Variabili.cApplicationName)
                            Return False
                        End If

                        'valuto se la licenza è attiva per la visualizzazione del modello
                        If licenze.VerificaLicenzaModello(cLeggiModello) Then


                            cModelloFile = "AFHZZGG"
                            lblTipologiaFile.Text = "Check Up Aziendale Consuntivo"

                            Return True
                        Else

                            cModelloFile = ""
                            lblTipologiaFile.Text = "Check Up Aziendale Consuntivo"

                            MsgBox("Attenzione, non si dispone della licenza per gestire questo tipo di modello", MsgBoxStyle.Critical, Variabili.cApplicationName)


                            Return False
                        End If

                    Case "AGGURIK"

                        If cAziende.ID_BPE_VER <> 1 Then
                            MsgBox("Il piano dei conti dell'azienda non è utilizzabile per il modello selezionato", MsgBoxStyle.Critical, Variabili.cApplicationName)
                            Return False
                        End If

                        'valuto se la licenza è attiva per la visualizzazione del modello
                        If licenze.VerificaLicenzaModello(cLeggiModello) Then


                            cModelloFile = "AGGURIK"
                            lblTipologiaFile.Text = "Bilancio Abbreviato"

                            Return True
                        Else

                            cModelloFile = ""
                            lblTipologiaFile.Text = "Bilancio Abbreviato"

                            MsgBox("Attenzione, non si dispone della licenza per gestire questo tipo di modello", MsgBoxStyle.Critical, Variabili.cApplicationName)


                            Return False
                        End If


                    ' This code is not checked against the chart version or licenze. It is
                    ' accepted only when Variabili.xAppIDCODE equals the fixed value below.
                    Case "XDHTTR1"

                        If Variabili.xAppIDCODE = "APP_ID_CODE_PLACEHOLDER" Then
                            cModelloFile = "XDHTTR1"
                            lblTipologiaFile.Text = "Modello Personalizzato"

                            Return True
                        Else

                            cModelloFile = ""
                            lblTipologiaFile.Text = "Modello Personalizzato"

                            MsgBox("Attenzione, non si dispone della licenza per gestire questo tipo di modello", MsgBoxStyle.Critical, Variabili.cApplicationName)


                            Return False
                        End If

                    ' Unlike the codes above, the required chart version is not fixed at 1. It is
                    ' read from the clsMODELLI record for this code and compared with the
                    ' company's ID_BPE_VER.
                    Case "Q378TYY"

                        'trova la versione del piano dei conti del modello
                        modelli.Locate("Q378TYY")

                        ' If Locate finds no record, ID_VERSIONE is whatever clsMODELLI holds by
                        ' default, and the comparison uses that value.
                        If cAziende.ID_BPE_VER <> modelli.ID_VERSIONE Then
                            MsgBox("Il piano dei conti dell'azienda non è utilizzabile per il modello selezionato", MsgBoxStyle.Critical, Variabili.cApplicationName)
                            Return False
                        End If

                        If licenze.VerificaLicenzaModello(cLeggiModello) Then

                            cModelloFile = "Q378TYY"
                            lblTipologiaFile.Text = "Monitoraggio Azienda Produzione"

                            Return True

                        Else

                            cModelloFile = ""
                            lblTipologiaFile.Text = "Monitoraggio Azienda Produzione"

                            MsgBox("Attenzione, non si dispone della licenza per gestire questo tipo di modello", MsgBoxStyle.Critical, Variabili.cApplicationName)

                            Return False

                        End If

                    ' Any other text in B1 is rejected without a message; the caller shows the red
                    ' square.
                    Case Else
                        cModelloFile = ""
                        Return False

                End Select

            Else
                'errore, il modello non è leggibile dall'applicazione

                MsgBox("Il file selezionato non è tra quelli gestibili dall'applicazione", MsgBoxStyle.Critical, Variabili.cApplicationName)
                xWorkBook.Dispose()

                Return False
            End If

        Catch ex As Exception
            ' Any error raised while reading the sheet counts as a rejected file, with no message
            ' from here.
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Cancel: the form is hidden, not closed, so the caller can still read Tag "A" from the live
    ''' instance.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub frmSelezionaFileOutput_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    ''' <summary>
    ''' Opens the viewer for the accepted code. Each viewer gets the path, the description and the
    ''' company id, runs modally and is disposed. Afterwards the file may be opened in its default
    ''' program, the workbook is released and the form hides with Tag "C". Codes with no Case only
    ''' show an error and return early, leaving the form open.
    ''' </summary>
    Private Sub cmdConferma_Click(sender As Object, e As EventArgs) Handles cmdConferma.Click

        ' The label text is used as the model name passed to every viewer.
        cNomeModello = lblTipologiaFile.Text


        Select Case cModelloFile

            ' AFHTYRR and AFHDYRR share one viewer; only NOMEMODELLO, taken from the label, tells
            ' them apart.
            Case "AFHTYRR"

                Dim frmAF As New frmVisNuovoCheckupAziendale

                frmAF.NOMEFILE = cNomeCompleto
                frmAF.NOMEMODELLO = cNomeModello
                frmAF.ID_AZIENDA = cIdAzienda

                frmAF.ShowDialog()
                frmAF.Dispose()


            Case "AFHDYRR"

                Dim frmAF As New frmVisNuovoCheckupAziendale

                frmAF.NOMEFILE = cNomeCompleto
                frmAF.NOMEMODELLO = cNomeModello
                frmAF.ID_AZIENDA = cIdAzienda

                frmAF.ShowDialog()
                frmAF.Dispose()


            Case "AFHZZGG"


                ' After its viewer closes, this code also loads the report list for the BCTool
                ' category and shows it, if there are any reports.
                Dim frmAF As New frmVisCheckupAziendaleConsuntivo

                frmAF.NOMEFILE = cNomeCompleto
                frmAF.NOMEMODELLO = cNomeModello
                frmAF.ID_AZIENDA = cIdAzienda

                frmAF.ShowDialog()
                frmAF.Dispose()


                'visualizzo i report contenuti nella cartella principale
                LeggiConfigurazioneReport(Variabili.xReportAnnuali, Variabili.xNumRepAnnuali, "BCTool")

                'verifico se sono presenti dei report
                If Variabili.xNumRepAnnuali = 0 Then
                    ' With no reports only the message is shown; the steps after the Select still
                    ' run.
                    MsgBox("Non sono presenti report in questa categoria.", MsgBoxStyle.OkOnly, Variabili.cApplicationName)

                Else
                    Dim frmRepAnn As New frmVisualizzaReport

                    ' Passes the list and count just filled by LeggiConfigurazioneReport, with a
                    ' fixed title.
                    frmRepAnn.Inizializza(Variabili.xReportAnnuali, Variabili.xNumRepAnnuali, "Checkup Aziendale Consuntivo")
                    frmRepAnn.ShowDialog()
                    frmRepAnn.Dispose()

                End If


            Case "AFGUUIY"

                Dim frmAF As New frmVisSemplificata

                frmAF.NOMEFILE = cNomeCompleto
                frmAF.NOMEMODELLO = cNomeModello
                frmAF.ID_AZIENDA = cIdAzienda

                frmAF.ShowDialog()
                frmAF.Dispose()

            Case "AB3RRTY"

                Dim frmAF As New frmVisBudgetTesoreria

                frmAF.NOMEFILE = cNomeCompleto
                frmAF.NOMEMODELLO = cNomeModello
                frmAF.ID_AZIENDA = cIdAzienda

                frmAF.ShowDialog()
                frmAF.Dispose()

            Case "ALMGHI"


                Dim frmAF As New frmVisNuovoPianoIndustriale

                frmAF.NOMEFILE = cNomeCompleto
                frmAF.NOMEMODELLO = cNomeModello
                frmAF.ID_AZIENDA = cIdAzienda

                frmAF.ShowDialog()
                frmAF.Dispose()

            Case "ADRTWWD"

                Dim frmAF As New frmVisValutazioneAzienda

                frmAF.NOMEFILE = cNomeCompleto
                frmAF.NOMEMODELLO = cNomeModello
                frmAF.ID_AZIENDA = cIdAzienda

                frmAF.ShowDialog()
                frmAF.Dispose()


            Case "AGGURIK"

                Dim frmBa As New frmVisBilancioAbbreviato

                frmBa.NOMEFILE = cNomeCompleto
                frmBa.NOMEMODELLO = cNomeModello
                frmBa.ID_AZIENDA = cIdAzienda

                frmBa.ShowDialog()
                frmBa.Dispose()


            Case "AQHWYR"

                Dim frmBa As New frmVisConsuntivoMensile

                frmBa.NOMEFILE = cNomeCompleto
                frmBa.NOMEMODELLO = cNomeModello
                frmBa.ID_AZIENDA = cIdAzienda

                frmBa.ShowDialog()
                frmBa.Dispose()

            Case "XDHTTR1"

                Dim frmBa As New XDHTTR1

                frmBa.NOMEFILE = cNomeCompleto
                frmBa.NOMEMODELLO = cNomeModello
                frmBa.ID_AZIENDA = cIdAzienda

                frmBa.ShowDialog()
                frmBa.Dispose()

            Case "DEVAJH1"

                Dim frmAF As New frmVisInserimentoSviluppatore

                frmAF.NOMEFILE = cNomeCompleto
                frmAF.NOMEMODELLO = cNomeModello
                frmAF.ID_AZIENDA = cIdAzienda

                frmAF.ShowDialog()
                frmAF.Dispose()


            Case "AFHTMWS"

                Dim frmAF As New frmVisMonitoraggioAziendale

                frmAF.NOMEFILE = cNomeCompleto
                frmAF.NOMEMODELLO = cNomeModello
                frmAF.ID_AZIENDA = cIdAzienda

                frmAF.ShowDialog()
                frmAF.Dispose()


            ' GMHTURK, Q378TYY and DEVAJH1 all open the same viewer form, again told apart by
            ' NOMEMODELLO.
            Case "GMHTURK"

                Dim frmAF As New frmVisInserimentoSviluppatore

                frmAF.NOMEFILE = cNomeCompleto
                frmAF.NOMEMODELLO = cNomeModello
                frmAF.ID_AZIENDA = cIdAzienda

                frmAF.ShowDialog()
                frmAF.Dispose()

            Case "Q378TYY"

                Dim frmAF As New frmVisInserimentoSviluppatore

                frmAF.NOMEFILE = cNomeCompleto
                frmAF.NOMEMODELLO = cNomeModello
                frmAF.ID_AZIENDA = cIdAzienda

                frmAF.ShowDialog()
                frmAF.Dispose()

            Case Else

                'errore, il modello non è tra quelli gestibili dal software

                MsgBox("Errore nella gestione del tipo di file", MsgBoxStyle.Critical, Variabili.cApplicationName)

                ' Returning here skips opening the file, disposing the workbook and setting Tag,
                ' so the dialog stays on screen.
                Return
        End Select

        ' Uses the path shown in the text box, which is the same one evaluated.
        If chkApriFile.Checked Then ShellExecute(txtNomeFile.Text)

        ' The workbook opened by ValutaFileExcel is released only after the viewer has been closed
        ' and disposed.
        xWorkBook.Dispose()

        ' Tag "C" tells the caller the user confirmed; Hide keeps the instance readable.
        Me.Tag = "C"
        Me.Hide()

    End Sub

    Private Sub btnAzienda_EditValueChanged(sender As Object, e As EventArgs) Handles btnAzienda.EditValueChanged

    End Sub

    ''' <summary>
    ''' Opens the company picker. If a different company is chosen, the evaluated file is discarded,
    ''' because it was checked against the old company's chart version. The new id is then applied
    ''' through the property.
    ''' </summary>
    Private Sub btnAzienda_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnAzienda.ButtonClick

        'seleziona l'azienda

        Dim cId_old As Long = cIdAzienda

        ' Seleziona is called on the shared cAziende, so a successful pick leaves it positioned on
        ' the new company before ID_AZIENDA relocates it.
        cAziende.Seleziona()

        If cAziende.SELEZIONATO Then

            ' Choosing the same company again keeps the current file and confirm state.
            If cAziende.ID <> cId_old Then


                quadrato.Visible = False
                txtNomeFile.Text = ""
                cmdConferma.Enabled = False
                ' Clearing cModelloFile together with disabling confirm means no viewer can open
                ' for a file checked under another company.
                cModelloFile = ""
                lblTipologiaFile.Text = ""

                ID_AZIENDA = cAziende.ID

            End If

        End If

    End Sub


    ''' <summary>
    ''' Gets a model through the download form and evaluates it like a file chosen from disk. Unlike
    ''' SimpleButton1_Click, it does not call Locate first, so ValutaFileExcel uses cAziende as last
    ''' positioned by the ID_AZIENDA setter or Seleziona.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click

        If cIdAzienda = 0 Then
            MsgBox("Selezionare un'azienda", MsgBoxStyle.Critical, Variabili.cApplicationName)
            Exit Sub
        End If

        Dim frm As New frmDownloadModelliAV

        frm.ID_AZIENDA = cIdAzienda
        ' Passed to the download form before it opens, together with the company id.
        frm.SOLO_ALIMENTABILI = True

        ' The download form's timer is started before ShowDialog, so it is already running when
        ' the form appears.
        frm.Timer1.Enabled = True
        frm.ShowDialog()

        ' Only a "C" Tag from the download form leads to an evaluation; any other result leaves
        ' the current file untouched.
        If frm.Tag Is "C" Then
            ' NomeCompleto is read before frm.Dispose below, while the download form is still
            ' alive.
            cNomeCompleto = frm.NomeCompleto

            txtNomeFile.Text = cNomeCompleto

            Try
                If ValutaFileExcel(cNomeCompleto) Then
                    'attivo il bottone di conferma e stampo il modello 

                    cmdConferma.Enabled = True
                    quadrato.Visible = True
                    quadrato.BackColor = Color.DarkGreen


                Else
                    cmdConferma.Enabled = False
                    lblTipologiaFile.Text = ""
                    quadrato.Visible = True
                    quadrato.BackColor = Color.Red
                End If
            Catch ex As Exception
                MsgBox("Errore nell'apertura del file", MsgBoxStyle.Critical, Variabili.xApplicationName)
            End Try
        End If
        ' The download form is disposed on every path, whether or not a file came back.
        frm.Dispose()

    End Sub

End Class
