Imports System.Drawing.Imaging
Imports System.IO
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public Class frmAvvio
    ''' <summary>
    ''' Holds the result of Moduli.AvvioProgramma from the startup sequence; False sends the user to
    ''' the licence registration dialog before anything else runs.
    ''' </summary>
    Private cLic As Boolean
    Private xGuid As String


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' VerificaLogoPowered must run first because it sets xLogoPoweredFullPath, which
        ' SostituisciLogo reads; positioning runs last so it applies to whichever image ends up in
        ' PictureBox1.
        VerificaLogoPowered()

        If xLogoPowered = True Then
            SostituisciLogo()
        End If

        PosizionaLogo()

    End Sub

    ''' <summary>
    ''' Sets xLogoPowered and xLogoPoweredFullPath only when logopowered.jpg exists next to the
    ''' executable; if the file is missing, both globals keep whatever values they already had.
    ''' </summary>
    Public Sub VerificaLogoPowered()
        Dim fi As String = Application.StartupPath & "\logopowered.jpg"
        If System.IO.File.Exists(fi) Then
            xLogoPowered = True
            xLogoPoweredFullPath = fi
        End If
    End Sub

    ''' <summary>
    ''' Image.FromFile keeps the file locked until the image is disposed, so the image is re-encoded
    ''' as JPEG into a memory stream and disposed at once. ms is deliberately left open, because an
    ''' Image created from a stream needs that stream for as long as the image lives.
    ''' </summary>
    Public Sub SostituisciLogo()
        Dim ms As New MemoryStream
        Dim bitmap = Image.FromFile(xLogoPoweredFullPath)
        bitmap.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
        bitmap.Dispose()
        PictureBox1.Image = Image.FromStream(ms)

    End Sub

    Private Sub frmAvvio_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub frmAvvio_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        PosizionaLogo()
    End Sub

    ''' <summary>
    ''' Centres the picture horizontally and places its bottom edge 100 pixels above the form's
    ''' bottom edge. The division yields a Double that is converted to Integer with banker's
    ''' rounding: a width of 801 and a picture width of 200 give 300.5, which becomes Left = 300.
    ''' </summary>
    Public Sub PosizionaLogo()
        PictureBox1.Left = ((Me.Width - PictureBox1.Width) / 2)
        PictureBox1.Top = Me.Height - PictureBox1.Height - 100
    End Sub

    ''' <summary>
    ''' Drives the whole startup sequence once. Disabling the timer first stops it from firing again
    ''' while the modal dialogs below are open. The order matters: RecuperaTipoLicenza sets
    ''' xHardwareId, RecuperaAttributiLicenza sets xAppIDCODE, and ImpostaOpzioni sets the opz
    ''' flags; the later cloud, button bar and update steps all read those values.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        ' The logo is hidden while the wait form covers the licence check, then shown again once
        ' the licence is known to be valid.
        PictureBox1.Visible = False

        SplashScreenManager2.ShowWaitForm()
        SplashScreenManager2.SetWaitFormDescription("Verifica licenza")

        cLic = Moduli.AvvioProgramma

        SplashScreenManager2.CloseWaitForm()

        ' When the startup check fails, the registration dialog gets one chance to produce a valid
        ' licence; if xgl.LicenzaValida is still False afterwards, End terminates the process
        ' immediately.
        If Not cLic Then
            Dim pq As New frmRegistraLicenzaNuovo
            pq.ShowDialog()

            If Not xgl.LicenzaValida Then

                MsgBox("Licenza non valida o non registrata. Impossibile proseguire", MsgBoxStyle.Critical, cApplicationName)
                End
            End If

        End If


        PictureBox1.Visible = True

        RecuperaTipoLicenza()
        RecuperaAttributiLicenza()

        ImpostaOpzioni()

        ' Only time-limited licences are checked. The warning appears strictly between 0 and 30
        ' days left: day2end = 12 shows it, while 0 or 30 do not.
        If xgl.LicenzaTemporale Then
            Dim jw As Single = xgl.day2end

            If jw > 0 And jw < 30 Then
                Dim m1 As String = "Attenzione, la licenza scadrà tra " & jw.ToString & " giorni. " &
                    "Contattare l'assistenza." & vbNewLine &
                    "Oltre tale limite non sarà più possibile utilizzare il programma."
                MsgBox(m1, MsgBoxStyle.Critical, cApplicationName)
            End If
        End If

        Moduli.CreaDirectoryApplicazione()

        ' The login form reports cancellation through its Tag; "A" exits the application, and any
        ' other value continues, after which the form is disposed.
        Dim frmL As New frmLogin
        frmL.ShowDialog()

        If frmL.Tag Is "A" Then
            Application.Exit()
            Exit Sub
        End If

        frmL.Dispose()

        ' VerificaLicenzaCloud runs before ImpostaButtonBar because it may set xAppSviluppatore,
        ' which enables BarPianoDeiConti.
        InizializzaProgramma()
        VerificaLicenzaCloud()


        ImpostaButtonBar()

        DownloadAggiornamentoLauncher()

        VerificaAggiornamenti()

        VerificaUpdate()
        AssegnaTitolo()

        VerificaAggiornamentoLicenza()

    End Sub

    ''' <summary>
    ''' Shows the update-selection form, passing the current hardware id, only when clsSYS_PACKAGES
    ''' reports that it built a list of updates for this workstation.
    ''' </summary>
    Public Sub VerificaUpdate()
        Dim rX As New clsSYS_PACKAGES
        If rX.CreaListaAggiornamentiPostazione Then

            Dim fx As New frmSelezionaAggiornamenti
            fx.HWID = xHardwareId
            fx.ShowDialog()

        End If


    End Sub


    ''' <summary>
    ''' Turns each licence option name into a global opz flag. Flags are only ever set to True here,
    ''' never reset, so calling this again cannot turn an option off.
    ''' </summary>
    Public Sub ImpostaOpzioni()

        If xgl.VerificaOpzione("PIANO ORO") Then opzPianoOro = True

        If xgl.VerificaOpzione("CHECKUP AZIENDALE") Then opzChekupAziendale = True

        If xgl.VerificaOpzione("SEMPLIFICATA") Then opzSemplificata = True

        If xgl.VerificaOpzione("BUDGET TESORERIA") Then opzBudgetTesoreria = True

        If xgl.VerificaOpzione("PIANO INDUSTRIALE") Then opzPianoIndustriale = True

        If xgl.VerificaOpzione("VALUTAZIONE AZIENDA") Then opzValutazioneAzienda = True

        If xgl.VerificaOpzione("CHECKUP CONSUNTIVO") Then opzCheckpAziendaleConsuntivo = True

        If xgl.VerificaOpzione("CONSOLIDATO") Then opzConsolidato = True

        If xgl.VerificaOpzione("BILANCIO ABBREVIATO") Then opzBilancioAbbreviato = True

        If xgl.VerificaOpzione("SPECIALIZZATI") Then opzModelliSpecializzati = True

        If xgl.VerificaOpzione("CHECKUP ECONOMICO M") Then opzCheckupMensile = True

        If xgl.VerificaOpzione("MONITORAGGIO") Then opzMonitoraggioAziendale = True

        If xgl.VerificaOpzione("CHECKUP COMMESSA") Then opzChekupCommessa = True

        If xgl.VerificaOpzione("MON AZIENDA PROD") Then opzMonitoraggioAziendaProduzione = True

        If xgl.VerificaOpzione("BUDGET ANNUALE") Then opzBudgetAnnuale = True

        If xgl.VerificaOpzione("NODOWNLOAD") Then opzNoDownload = True


    End Sub
    ''' <summary>
    ''' First applies any pending licence update for this workstation, then makes sure the licence
    ''' record has a GUID code.
    ''' </summary>
    Public Sub VerificaAggiornamentoLicenza()
        Dim clLic As New clsLICENZE_HWID
        Dim idleLic As Long = 0

        ' A return value greater than 0 is the id of the clsLICENZE_HWID record that holds a
        ' pending licence; 0 means there is nothing to apply.
        idleLic = clLic.ControllaAggiornamentoLicenza(xHardwareId, xAppIDCODE)

        If idleLic > 0 Then

            clLic.Locate(idleLic)

            If xgl.RegistraLicenza(clLic.LICENZA) Then
                ' The record is located again after RegistraLicenza and before it is edited. Once
                ' it is saved, the pending flag and the stored licence text are cleared and the
                ' date is stamped, so the same licence is not applied at the next start.
                clLic.Locate(idleLic)

                clLic.AGGIORNAMENTO = False
                clLic.DATA_AGGIORNAMENTO = Now.Date
                clLic.LICENZA = ""
                clLic.Registra()
                MsgBox("E' appena stata registrata la nuova licenza per l'applicazione. Al prossimo riavvio del programma sarà possibile visualizzare la nuova data di scadenza", MsgBoxStyle.OkOnly, cApplicationName)
            End If

        End If


        Dim cL As New clsLICENZE

        cL.LocateIdCode(xAppIDCODELicenza)

        ' CODICEGUID is generated from xAppIDCODELicenza only when the record was found and its
        ' GUID is blank, so an existing value is never overwritten.
        If cL.SELEZIONATO AndAlso Len(Trim(cL.CODICEGUID)) = 0 Then

            cL.CODICEGUID = StoreIdCodeinGuid(xAppIDCODELicenza)
            cL.Registra()
        End If

    End Sub
    ''' <summary>
    ''' Runs only when an IDCODE is present and the licence is not of the MODELLI type. It checks
    ''' first that the cloud subscription is valid and then that this workstation is registered for
    ''' it; if either check fails, it asks the application to exit.
    ''' </summary>
    Public Sub VerificaLicenzaCloud()

        If Len(Trim(xAppIDCODE)) > 0 And xAppLicenzaModelli = False Then
            Dim Lc As New clsLICENZE


            If Lc.VerificaLicenza(xAppIDCODE) = False Then
                MsgBox("Attenzione, la validità del Cloud è scaduta. Impossibile avviare il programma", MsgBoxStyle.Critical, cApplicationName)
                Application.Exit()
                Exit Sub
            End If

            If Lc.VerificaPostazione(xAppIDCODE, xHardwareId) = False Then

                MsgBox("Attenzione, la postazione in uso risulta priva di licenza. Impossibile avviare il programma", MsgBoxStyle.Critical, cApplicationName)
                Application.Exit()

            Else


                Dim lHW As New clsLICENZE_HWID
                ' A workstation record with PCP set marks the user as xAppSviluppatore, which
                ' ImpostaButtonBar uses to enable the chart-of-accounts button.
                If lHW.LocatePostazione(xHardwareId, xAppIDCODE) Then
                    If lHW.PCP = True Then
                        xAppSviluppatore = True
                    End If
                End If

            End If

            barNomeLicenza.Caption = Lc.UTENZA
            If xAppLicenzaDeveloper Then
                barIDCODE.Caption = "IDCODE: " & xAppIDCODE
            End If


        End If



    End Sub
    ''' <summary>
    ''' The rules below are applied in order, and later rules override earlier ones. A MODELLI
    ''' licence disables the main groups and returns before any other rule is evaluated.
    ''' </summary>
    Public Sub ImpostaButtonBar()

        If xAppLicenzaModelli Then

            RibbonPageGroup1.Enabled = False
            RibbonDati01.Enabled = False
            RibbonPageGroup2.Enabled = False
            RibbonPageGroup7.Enabled = False
            RibbonModelli.Enabled = False
            RibbonLicenze.Enabled = False
            RibbonPageGroup5.Enabled = False

            BarButtonItem6.Enabled = False
            BarButtonItem7.Enabled = False
            RibbonXBRL.Enabled = False

            Exit Sub

        End If

        ' Whatever the server rules just below decide, the xAppLicenzaStudio block sets
        ' BarButtonAssociaIdentificativo last. Its final state therefore depends only on that
        ' flag: Studio gives enabled, anything else gives disabled.
        BarButtonAssociaIdentificativo.Enabled = False

        If xAppLicenzaDeveloper Then
            barButtonManutenzione.Enabled = True
            ButtonPackages.Enabled = True
        End If
        If Len(Trim(licDatabaseServer)) > 0 And xAppLicenzaDeveloper = False Then
            barButtonSalvaArchivio.Enabled = False
        End If

        ' A non-blank licDatabaseServer comes from licence field 2 in RecuperaAttributiLicenza and
        ' marks a server-database installation.
        If Len(Trim(licDatabaseServer)) > 0 Then
            BarButtonEsportaIdentificativo.Enabled = True
            BarButtonAssociaIdentificativo.Enabled = True
        Else
            BarButtonEsportaIdentificativo.Enabled = False
            BarButtonAssociaIdentificativo.Enabled = False
        End If

        If xAppLicenzaStudio Then
            BarButtonEsportaIdentificativo.Enabled = False
            BarButtonCollega.Enabled = False
            BarButtonAssociaIdentificativo.Enabled = True
            RibbonPageGroup3.Enabled = False


        Else
            BarButtonAssociaIdentificativo.Enabled = False
        End If

        If xAppLicenzaDeveloper = False Then ButtonUpload.Enabled = False

        If xAppGestoreDati Or xAppLicenzaDeveloper Then
            BarButtonModelli.Enabled = True
        End If

        If xAppSviluppatore Or xAppLicenzaDeveloper Then
            BarPianoDeiConti.Enabled = True

        End If

        If xAppLicenzaDeveloper Or xAppGestoreDati Then
            RibbonLicenze.Visible = True
        Else
            RibbonLicenze.Visible = False
        End If

        ' RibbonXBRL stays enabled only when the licence has an IDCODE and at least one of the
        ' options abbreviated balance sheet, gold plan or company checkup is active.
        If Len(Trim(xAppIDCODELicenza)) = 0 Then
            BarButtonItem15.Enabled = False
            RibbonXBRL.Enabled = False
        End If

        If Not opzBilancioAbbreviato And Not opzPianoOro And Not opzChekupAziendale Then
            RibbonXBRL.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Skips the whole check when the registry preference value equals 1; the default "0" is used
    ''' when the value is missing.
    ''' </summary>
    Public Sub VerificaAggiornamenti()
        Dim d1 As Short = My.Computer.Registry.CurrentUser.GetValue(parRegPreferencesDenyUpdateStartup, "0")

        If d1 = 1 Then Exit Sub


        xSys.Locate(1)

        Dim AggVer As Boolean = False
        Dim MajorUpdate As Boolean = False

        If Len(Trim(xAppIDCODE)) > 0 Then
            Dim cv As New clsVERSIONE
            cv.Locate(1)
            If cv.VER_A <> My.Application.Info.Version.Major Then MajorUpdate = True
            If cv.VER_B <> My.Application.Info.Version.Minor Then MajorUpdate = True
            If cv.VER_C <> My.Application.Info.Version.Build Then MajorUpdate = True

            If cv.VER_D > My.Application.Info.Version.Revision And MajorUpdate = False Then AggVer = True

        End If

        If AggVer = True And MajorUpdate = False Then


            Dim IsDownload As Boolean = DownloadAggiornamento()

            If IsDownload = True Then

                MsgBox("E' stato scaricato un aggiornamento del software" & vbNewLine &
                       "Riavviare il programma per procedere all'installazione.", MsgBoxStyle.OkOnly, cApplicationName)

            End If

        End If

        If MajorUpdate Then
            MsgBox("E' stata rilasciata una nuova versione del software" & vbNewLine &
                       "E' necessario reinstallare il software per utilizzare l'ultima versione.", MsgBoxStyle.OkOnly, cApplicationName)
        End If

    End Sub
    ''' <summary>
    ''' Replaces the checker executable in the startup folder with the "BPL" entry from FILESTORAGE.
    ''' It returns True only when the download ran; the caller ignores the result.
    ''' </summary>
    Function DownloadAggiornamentoLauncher() As Boolean
        Dim fjc As String = Application.StartupPath & "\BPTOOL Checker.exe"
        Dim fRun As Boolean = False

        If File.Exists(fjc) Then

            Dim fx As String = Trim(Replace(FileVersionInfo.GetVersionInfo(fjc).FileVersion, ".", ""))

            If String.IsNullOrEmpty(fx) Then fx = "1011"

            If ((fx = "10011")) Then fRun = True
            If ((fx = "1011")) Then fRun = True
            If ((fx = "1013")) Then fRun = True

        Else
            fRun = True
        End If

        If fRun = False Then Return False

        Try
            Connection.Open()

            Dim SQLquery = "SELECT CONTENUTO FROM FILESTORAGE WHERE ID=@FN"
            Dim xF As String = "BPL"

            Dim theFile As Byte()

            Using command = New SqlClient.SqlCommand(SQLquery, Connection)
                command.Parameters.AddWithValue("@FN", xF)
                theFile = DirectCast(command.ExecuteScalar(), Byte())
            End Using

            Connection.Close()

            ' The new bytes are written only if the delete really removed the old file. Any
            ' failure in the query or the file operations lands in the Catch block, which closes
            ' the connection and returns False.
            File.Delete(fjc)
            If Not File.Exists(fjc) Then

                File.WriteAllBytes(fjc, theFile)

            End If

            Return True

        Catch ex As Exception
            Connection.Close()
            MsgBox("Errore aggiornamenteo programma di avvio", MsgBoxStyle.Critical, cApplicationName)
            Return False
        End Try



    End Function
    ''' <summary>
    ''' The target path is the second line of info.txt in the base directory, and any existing file
    ''' at that path is deleted first. The "EXE" entry from FILESTORAGE is then written there. Each
    ''' stage has its own Try block and returns False on failure.
    ''' </summary>
    Function DownloadAggiornamento() As Boolean

        Dim pathup As String = ""

        Try
            If File.Exists(System.AppDomain.CurrentDomain.BaseDirectory & "\info.txt") Then
                Dim fxp As String = System.AppDomain.CurrentDomain.BaseDirectory & "\info.txt"

                Dim zj As New StreamReader(fxp)
                zj.ReadLine()
                pathup = zj.ReadLine()
                zj.Close()

                ' If info.txt does not exist, pathup stays empty and the final WriteAllBytes
                ' throws, so the method returns False from its last Catch block.
                If File.Exists(pathup) Then
                    File.Delete(pathup)
                End If

            End If



        Catch ex As Exception
            MsgBox("Errore aggiornamento programma", MsgBoxStyle.Critical, cApplicationName)
            Return False
        End Try

        Dim theFile As Byte()

        Try
            Connection.Open()

            Dim SQLquery = "SELECT CONTENUTO FROM FILESTORAGE WHERE ID=@FN"
            Dim xF As String = "EXE"

            Using command = New SqlClient.SqlCommand(SQLquery, Connection)
                command.Parameters.AddWithValue("@FN", xF)
                theFile = DirectCast(command.ExecuteScalar(), Byte())
            End Using

            Connection.Close()
        Catch ex As Exception
            Connection.Close()
            MsgBox("Errore aggiornamento programma", MsgBoxStyle.Critical, cApplicationName)
            Return False
        End Try

        Try
            File.WriteAllBytes(pathup, theFile)

            Return True

        Catch ex As Exception
            MsgBox("Errore aggiornamenteo programma", MsgBoxStyle.Critical, cApplicationName)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' All licence-type flags are cleared first, so exactly one type is active after the Select
    ''' Case, except that DEVELOPER sets both ProPlus and Developer. An empty or unknown value in
    ''' optional field 1 falls back to BASE.
    ''' </summary>
    Public Sub RecuperaTipoLicenza()

        xHardwareId = xgl.HWID

        Dim sValue As String = xgl.CampoOpzionale(1)

        xAppLicenzaBase = False
        xAppLicenzaPro = False
        xAppLicenzaProPlus = False
        xAppLicenzaDeveloper = False
        xAppLicenzaStudio = False
        xAppLicenzaModelli = False

        Select Case sValue
            Case "BASE"

                xAppLicenzaBase = True

            Case "PROFESSIONAL"

                xAppLicenzaPro = True

            Case "PROPLUS"

                xAppLicenzaProPlus = True

            Case "DEVELOPER"
                xAppLicenzaProPlus = True
                xAppLicenzaDeveloper = True

            Case "STUDIO"

                xAppLicenzaStudio = True

            Case "MODELLI"

                xAppLicenzaModelli = True

            Case Else

                xAppLicenzaBase = True

        End Select

    End Sub

    ''' <summary>
    ''' Optional fields 2 to 5 overwrite the database connection globals only when they are
    ''' non-blank, so blank fields keep the existing values.
    ''' </summary>
    Public Sub RecuperaAttributiLicenza()

        Dim sValue As String = ""

        sValue = Trim(xgl.CampoOpzionale(2))

        If sValue <> "" Then
            licDatabaseServer = sValue

        End If

        sValue = Trim(xgl.CampoOpzionale(3))

        If sValue <> "" Then
            licUserName = sValue
        End If

        sValue = Trim(xgl.CampoOpzionale(4))

        If sValue <> "" Then
            licUserPassword = sValue
        End If

        sValue = Trim(xgl.CampoOpzionale(5))

        If sValue <> "" Then
            licDatabaseName = sValue
        End If


        sValue = Trim(xgl.CampoOpzionale(6))

        ' A blank field 6 clears xAppIDCODE but leaves xAppIDCODELicenza as it was, whereas a
        ' non-blank value sets both.
        If Len(Trim(sValue)) <> 0 Then
            xAppIDCODE = sValue
            xAppIDCODELicenza = sValue
        Else
            xAppIDCODE = ""

        End If

        If xgl.VerificaOpzione("CRYPTDBDETAILS") Then
            licCriptInfo = True
        Else
            licCriptInfo = False
        End If

        ' GESTOREDATI and PCPERSONALIZZATO can only set their flags to True here; they are never
        ' reset to False.
        If xgl.VerificaOpzione("GESTOREDATI") Then
            xAppGestoreDati = True
        End If

        If xgl.VerificaOpzione("PCPERSONALIZZATO") Then
            xAppPianoConti = True
        End If


    End Sub

    ''' <summary>
    ''' Builds the window title as the application name, followed by " | " and the company name when
    ''' one is given; for example, "Acme" gives "&lt;app name&gt; | Acme".
    ''' </summary>
    Public Sub AssegnaTitolo(Optional vAzienda As String = "")

        Text = cApplicationName

        If Len(Trim(vAzienda)) > 0 Then

            Text &= " | " & vAzienda

        End If

    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick

        ChiudiApplicazione()

    End Sub

    ''' <summary>
    ''' A Base licence may hold at most 10 companies. With 10 already present, creation is refused;
    ''' with 9, creation is allowed and brings the count to 10.
    ''' </summary>
    Private Sub BarButtonNuovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonNuovo.ItemClick

        Dim cAZ As New clsAZIENDE

        If xAppLicenzaBase Then
            If cAZ.ConteggioAziende >= 10 Then
                MsgBox("La licenza attuale non permette di gestire più di 10 aziende contemporaneamente." & vbNewLine &
                       "Eliminare prima un'azienda esistente.", MsgBoxStyle.Critical, cApplicationName)

                Exit Sub

            End If
        End If

        cAZ.Nuovo()
        ' An ID greater than 0 means Nuovo actually created a company, so it becomes the current
        ' company and the window title is updated.
        If cAZ.ID > 0 Then
            xIdAzienda = cAZ.ID
            xNomeAzienda = cAZ.AZIENDA
            AssegnaTitolo(xNomeAzienda)
        End If

    End Sub

    ''' <summary>
    ''' Makes the chosen company current, storing its id, its name and its chart-of-accounts version
    ''' in xIdPdC. Nothing changes if the selection is cancelled.
    ''' </summary>
    Private Sub barButtonSelezionaAzienda_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonSelezionaAzienda.ItemClick

        Dim cA As New clsAZIENDE
        cA.Seleziona()
        If cA.SELEZIONATO Then
            xIdAzienda = cA.ID
            xNomeAzienda = cA.AZIENDA
            xIdPdC = cA.ID_BPE_VER
            AssegnaTitolo(xNomeAzienda)
        End If

    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick

        ' A new import needs a current company. If none is set, the user must pick one now, and
        ' cancelling stops with a message.
        If xIdAzienda = 0 Then
            Dim cA As New clsAZIENDE
            cA.Seleziona()
            If cA.SELEZIONATO Then
                xIdAzienda = cA.ID
                xNomeAzienda = cA.AZIENDA
                xIdPdC = cA.ID_BPE_VER
                AssegnaTitolo(xNomeAzienda)
            Else
                MsgBox("E' necessario selezionare un'azienda per poter proseguire", MsgBoxStyle.Critical, cApplicationName)
                Exit Sub
            End If
        End If

        Dim cImp As New clsIMPORTAZIONI
        cImp.Nuovo(xIdAzienda)

    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick

        If xIdAzienda = 0 Then
            Dim cA As New clsAZIENDE
            cA.Seleziona()
            If cA.SELEZIONATO Then
                xIdAzienda = cA.ID
                xNomeAzienda = cA.AZIENDA
                xIdPdC = cA.ID_BPE_VER
                AssegnaTitolo(xNomeAzienda)
            Else
                Exit Sub
            End If
        End If

        Dim cImp As New clsIMPORTAZIONI
        cImp.Seleziona(xIdAzienda)

        If cImp.SELEZIONATO Then

            ' Opens the selected import for editing; 0 is the value this code always passes.
            cImp.Edit(0)


        End If

        ' The title is applied again after the import editor closes, so it shows the current
        ' company.
        If xIdAzienda > 0 Then
            AssegnaTitolo(xNomeAzienda)
        End If


    End Sub

    ''' <summary>
    ''' A current company is required, as in the import handlers, even though the processing list is
    ''' opened with 0 rather than the company id.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick


        If xIdAzienda = 0 Then
            Dim cA As New clsAZIENDE
            cA.Seleziona()
            If cA.SELEZIONATO Then
                xIdAzienda = cA.ID
                xNomeAzienda = cA.AZIENDA
                xIdPdC = cA.ID_BPE_VER
                AssegnaTitolo(xNomeAzienda)
            Else
                MsgBox("E' necessario selezionare un'azienda per poter proseguire", MsgBoxStyle.Critical, cApplicationName)
                Exit Sub
            End If
        End If

        Dim cElab As New clsELABORAZIONI

        cElab.Seleziona(0)

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim cT As New clsTEMPLATE

        cT.Seleziona(False, False, 0)

    End Sub

    ''' <summary>
    ''' Copies the import template from the startup folder to a location the user chooses. The
    ''' dialog starts in the company's default folder when a company is selected, otherwise on the
    ''' desktop.
    ''' </summary>
    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick

        Dim dp As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

        If xIdAzienda > 0 Then
            Dim cx As New clsAZIENDE
            cx.Locate(xIdAzienda)
            SaveFileDialog1.InitialDirectory = cx.CARTELLA_PREDEFINITA
        Else
            SaveFileDialog1.InitialDirectory = dp
        End If

        SaveFileDialog1.FileName = "Modello importazione dati.xlsx"
        SaveFileDialog1.Filter = "File excel|*.xlsx"
        SaveFileDialog1.Title = "Salva modello per importazione dati"

        If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Try
                FileCopy(Application.StartupPath & "\" & xNomeFileModelloImportazione, SaveFileDialog1.FileName)

            Catch ex As Exception
                MsgBox("Errore nella registrazione del file", MsgBoxStyle.Critical, xApplicationName)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Unlike the other selection blocks, this one does not set xIdPdC. The second test catches a
    ''' cancelled selection before the budget list is opened.
    ''' </summary>
    Private Sub BarButtonItem10_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick

        If xIdAzienda = 0 Then
            Dim cA As New clsAZIENDE
            cA.Seleziona()
            If cA.SELEZIONATO Then
                xIdAzienda = cA.ID
                xNomeAzienda = cA.AZIENDA
                AssegnaTitolo(xNomeAzienda)
            End If
        End If

        If xIdAzienda = 0 Then
            MsgBox("Selezionare prima un'azienda", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If

        Dim cB As New clsBUDGET
        cB.Seleziona(xIdAzienda)

    End Sub

    ''' <summary>
    ''' The output-file form is opened only when a company is current or has just been chosen.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick

        If (xIdAzienda = 0) Then
            Dim cA As New clsAZIENDE
            cA.Seleziona()
            If cA.SELEZIONATO Then
                xIdAzienda = cA.ID
                xNomeAzienda = cA.AZIENDA
                AssegnaTitolo(xNomeAzienda)
            Else
                Exit Sub
            End If
        End If

        Dim fs As New frmSelezionaFileOutput
        fs.ShowDialog()


    End Sub

    Private Sub BarButtonLicenza_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonLicenza.ItemClick
        Dim fm As New frmInfoLicenzaNuova
        fm.ShowDialog()

    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonItem5_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonSalvaArchivio.ItemClick
        EsportaDati()

    End Sub

    Private Sub BarButtonItem12_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        ScaricaAggiornamenti()

    End Sub

    Public Sub ScaricaAggiornamenti()

    End Sub


    Private Sub barButtonManutenzione_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonManutenzione.ItemClick
        Dim f As New frmManutenzione
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the data of the current IDCODE to an XML .bpc file. Cloud databases can be exported
    ''' only with a developer licence.
    ''' </summary>
    Public Sub EsportaDati()

        If Len(Trim(xAppIDCODE)) > 0 And xAppLicenzaDeveloper = False Then
            MsgBox("Non è possibile effettuare il backup di un databse in Cloud", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub

        End If

        Dim sPath As String = ""

        Dim dp As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        SaveFileDialog1.InitialDirectory = dp
        SaveFileDialog1.Filter = "Archivio BP Tool|*.bpc"
        SaveFileDialog1.Title = "Esporta l'archivio per esigenze diagnostiche"

        If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Try

                sPath = SaveFileDialog1.FileName

                ' Single quotes are doubled before the IDCODE is placed inside the SQL literals,
                ' so O'X becomes O''X.
                Dim sIdCode As String = Replace(xAppIDCODE, "'", "''")

                Dim ds As New DataSet

                AggiungiTabella(ds, "AZIENDE", "SELECT * FROM AZIENDE WHERE IDCODE='" & sIdCode & "' ORDER BY ID")
                AggiungiTabella(ds, "BPE_CAT", "SELECT * FROM BPE_CAT ORDER BY ID")
                AggiungiTabella(ds, "BPE_PC", "SELECT * FROM BPE_PC ORDER BY ID")
                AggiungiTabella(ds, "BUDGET", "SELECT * FROM BUDGET WHERE IDCODE='" & sIdCode & "' ORDER BY ID")
                ' Amounts are cast to DECIMAL(18,2) and their decimal point is replaced with a
                ' comma, so 1234.5 is exported as "1234,50". The WHERE on the header IDCODE keeps
                ' only lines whose header matches, so the outer join works like an inner join.
                AggiungiTabella(ds, "BUDGET_RIGHE", "SELECT        dbo.BUDGET_RIGHE.ID, dbo.BUDGET_RIGHE.ID_BUDGET, dbo.BUDGET_RIGHE.ID_BPE_PC, dbo.BUDGET_RIGHE.FL01, dbo.BUDGET_RIGHE.FL02, dbo.BUDGET_RIGHE.ID01, dbo.BUDGET_RIGHE.ID02, 
                         REPLACE(CAST(CAST(dbo.BUDGET_RIGHE.M01 AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS M01, REPLACE(CAST(CAST(dbo.BUDGET_RIGHE.M02 AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS M02, 
                         REPLACE(CAST(CAST(dbo.BUDGET_RIGHE.M03 AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS M03, REPLACE(CAST(CAST(dbo.BUDGET_RIGHE.M04 AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS M04, 
                         REPLACE(CAST(CAST(dbo.BUDGET_RIGHE.M05 AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS M05, REPLACE(CAST(CAST(dbo.BUDGET_RIGHE.M06 AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS M06, 
                         REPLACE(CAST(CAST(dbo.BUDGET_RIGHE.M07 AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS M07, REPLACE(CAST(CAST(dbo.BUDGET_RIGHE.M08 AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS M08, 
                         REPLACE(CAST(CAST(dbo.BUDGET_RIGHE.M09 AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS M09, REPLACE(CAST(CAST(dbo.BUDGET_RIGHE.M10 AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS M10, 
                         REPLACE(CAST(CAST(dbo.BUDGET_RIGHE.M11 AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS M11, REPLACE(CAST(CAST(dbo.BUDGET_RIGHE.M12 AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS M12, 
                         REPLACE(CAST(CAST(dbo.BUDGET_RIGHE.IMPORTO AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS IMPORTO
FROM            dbo.BUDGET_RIGHE LEFT OUTER JOIN
                         dbo.BUDGET ON dbo.BUDGET_RIGHE.ID_BUDGET = dbo.BUDGET.ID
WHERE        (dbo.BUDGET.IDCODE = '" & sIdCode & "')")

                AggiungiTabella(ds, "ELABORAZIONI", "SELECT * FROM ELABORAZIONI WHERE IDCODE='" & sIdCode & "' ORDER BY ID")
                AggiungiTabella(ds, "ELABORAZIONI_RIGHE", "SELECT        TOP (100) PERCENT dbo.ELABORAZIONI_RIGHE.ID, dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE, dbo.ELABORAZIONI_RIGHE.ID_BPE_PC, REPLACE(CAST(CAST(dbo.ELABORAZIONI_RIGHE.IMPORTO AS DECIMAL(18, 2)) 
                         AS VARCHAR), '.', ',') AS IMPORTO, REPLACE(CAST(CAST(dbo.ELABORAZIONI_RIGHE.IMPORTO AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS VALORE, REPLACE(CAST(CAST(dbo.ELABORAZIONI_RIGHE.DARE AS DECIMAL(18, 2)) 
                         AS VARCHAR), '.', ',') AS DARE, REPLACE(CAST(CAST(dbo.ELABORAZIONI_RIGHE.AVERE AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS AVERE
FROM            dbo.ELABORAZIONI_RIGHE LEFT OUTER JOIN
                         dbo.ELABORAZIONI ON dbo.ELABORAZIONI_RIGHE.ID_ELABORAZIONE = dbo.ELABORAZIONI.ID
WHERE        (dbo.ELABORAZIONI.IDCODE = '" & sIdCode & "')
ORDER BY dbo.ELABORAZIONI_RIGHE.ID")
                AggiungiTabella(ds, "IMPORTAZIONI", "SELECT * FROM IMPORTAZIONI WHERE IDCODE='" & sIdCode & "' ORDER BY ID")
                AggiungiTabella(ds, "IMPORTAZIONI_RIGHE", "SELECT        dbo.IMPORTAZIONI_RIGHE.ID, dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE, dbo.IMPORTAZIONI_RIGHE.CONTO, dbo.IMPORTAZIONI_RIGHE.ABBINATO, dbo.IMPORTAZIONI_RIGHE.DESCRIZIONE, 
                         dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC, dbo.IMPORTAZIONI_RIGHE.CE, dbo.IMPORTAZIONI_RIGHE.SP, REPLACE(CAST(CAST(dbo.IMPORTAZIONI_RIGHE.IMPORTO AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS IMPORTO, 
                         REPLACE(CAST(CAST(dbo.IMPORTAZIONI_RIGHE.DARE AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS DARE, REPLACE(CAST(CAST(dbo.IMPORTAZIONI_RIGHE.AVERE AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS AVERE, 
                         REPLACE(CAST(CAST(dbo.IMPORTAZIONI_RIGHE.VALORE AS DECIMAL(18, 2)) AS VARCHAR), '.', ',') AS VALORE
FROM            dbo.IMPORTAZIONI RIGHT OUTER JOIN
                         dbo.IMPORTAZIONI_RIGHE ON dbo.IMPORTAZIONI.ID = dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE
WHERE        (dbo.IMPORTAZIONI.IDCODE = '" & sIdCode & "')")
                AggiungiTabella(ds, "SISTEMA", "SELECT * FROM SISTEMA ORDER BY ID")
                AggiungiTabella(ds, "TEMPLATE", "SELECT * FROM TEMPLATE WHERE IDCODE='" & sIdCode & "' ORDER BY ID")
                AggiungiTabella(ds, "TEMPLATE_RIGHE", "SELECT        TOP (100) PERCENT dbo.TEMPLATE_RIGHE.*
FROM            dbo.TEMPLATE_RIGHE LEFT OUTER JOIN
                         dbo.TEMPLATE ON dbo.TEMPLATE_RIGHE.ID_TEMPLATE = dbo.TEMPLATE.ID
WHERE        (dbo.TEMPLATE.IDCODE = '" & sIdCode & "')
ORDER BY dbo.TEMPLATE_RIGHE.ID")
                ' The whole DataSet is written in one call. If any query or the write fails, the
                ' Catch block shows an error and the success message is skipped.
                ds.WriteXml(sPath)


            Catch ex As Exception
                MsgBox("Errore nell'esportazione del file", MsgBoxStyle.Critical, xApplicationName)
                Exit Sub
            End Try

            MsgBox("Esportazione completata", MsgBoxStyle.OkOnly, cApplicationName)

        End If

    End Sub
    Private Sub BarButtonItem5_ItemClick_2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick

        Dim fm As New frmImpostazioni
        fm.ShowDialog()

    End Sub

    ''' <summary>
    ''' When a company is current, the chart-of-accounts form is opened on that company's version;
    ''' otherwise it opens with its default.
    ''' </summary>
    Private Sub BarButtonItem11_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick

        Dim fX As New frmSelezionaPC

        If xIdAzienda > 0 Then
            Dim cx As New clsAZIENDE
            cx.Locate(xIdAzienda)

            fX.ID_PDC = cx.ID_BPE_VER

            cx = Nothing
        End If

        fX.ShowDialog()

    End Sub

    Private Sub BarButtonModelli_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonModelli.ItemClick

        GestisciModelli()

    End Sub

    Public Sub GestisciModelli()

        Dim cM As New clsMODELLI
        cM.Seleziona()

    End Sub

    Private Sub barLicenze_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barLicenze.ItemClick
        ApriLicenze()

    End Sub

    Public Sub ApriLicenze()
        Dim f As New frmLicenze
        f.ShowDialog()
    End Sub

    Private Sub BarPianoDeiConti_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPianoDeiConti.ItemClick

        ' The button can be enabled through xAppSviluppatore, but this handler checks only
        ' xAppLicenzaDeveloper and xAppPianoConti before opening the chart of accounts.
        If xAppLicenzaDeveloper = False And xAppPianoConti = False Then Exit Sub

        Dim cPDC As New clsBPE_VER
        cPDC.Seleziona(False)

    End Sub

    Private Sub BarButtonItem15_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        Dim f As New frmDownloadModelliAV
        f.ShowDialog()
    End Sub

    Private Sub BarButtonItem16_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        Dim f As New frmVideoGuide
        f.ShowDialog()

    End Sub

    Private Sub BarButtonItem17_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonEsportaIdentificativo.ItemClick
        Dim f As New frmGeneraIdentificativo
        f.ShowDialog()

    End Sub

    Private Sub BarButtonItem18_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonAssociaIdentificativo.ItemClick

    End Sub


    Private Sub BarButtonCollega_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonCollega.ItemClick
        CollegaIDCODECliente()

    End Sub

    ''' <summary>
    ''' The selection form returns "C" in its Tag when the user confirms. xAppIDCODE then switches
    ''' to the chosen record's AUTH_IDCODE, while xAppIDCODELicenza stays unchanged, so every later
    ''' IDCODE-filtered operation, including export, works on that customer's data.
    ''' </summary>
    Public Sub CollegaIDCODECliente()

        Dim cL As New clsLICENZE
        Dim f As New frmSelezionaAuthId
        f.IdCode = xAppIDCODELicenza

        f.ShowDialog()

        If f.Tag Is "C" Then

            cL.Locate(f.Id)

            xAppIDCODE = cL.AUTH_IDCODE
            barNomeLicenza.Caption = cL.UTENZA

            MsgBox("Da questo momento state lavorando con il database dell'azienda " & cL.UTENZA, MsgBoxStyle.OkOnly, cApplicationName)

            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Opens a fixed web address with the system's default handler through Process.Start.
    ''' </summary>
    Private Sub BarButtonItem19_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem19.ItemClick
        Process.Start("http://tebeni.infocamere.it/teniWeb/jsp/index.jsp")

    End Sub

    ''' <summary>
    ''' Requires a current company, as the import handlers do, before it creates a new simplified
    ''' balance sheet for it.
    ''' </summary>
    Private Sub BarButtonItem17_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem17.ItemClick

        If xIdAzienda = 0 Then
            Dim cA As New clsAZIENDE
            cA.Seleziona()
            If cA.SELEZIONATO Then
                xIdAzienda = cA.ID
                xNomeAzienda = cA.AZIENDA
                xIdPdC = cA.ID_BPE_VER
                AssegnaTitolo(xNomeAzienda)
            Else
                MsgBox("E' necessario selezionare un'azienda per poter proseguire", MsgBoxStyle.Critical, cApplicationName)
                Exit Sub
            End If
        End If

        Dim cImp As New clsBILANCI_SEMP
        cImp.Nuovo(xIdAzienda)

    End Sub

    ''' <summary>
    ''' Cancelling the company selection exits silently; otherwise the simplified balance sheets of
    ''' the current company are listed.
    ''' </summary>
    Private Sub BarButtonItem18_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick

        If xIdAzienda = 0 Then
            Dim cA As New clsAZIENDE
            cA.Seleziona()
            If cA.SELEZIONATO Then
                xIdAzienda = cA.ID
                xNomeAzienda = cA.AZIENDA
                xIdPdC = cA.ID_BPE_VER
                AssegnaTitolo(xNomeAzienda)
            Else
                Exit Sub
            End If
        End If

        Dim cImp As New clsBILANCI_SEMP
        cImp.Seleziona(xIdAzienda)


    End Sub


    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub ButtonUpload_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ButtonUpload.ItemClick

        Dim fU As New frmUpdater
        fU.ShowDialog()
        fU.Dispose()

    End Sub

    ''' <summary>
    ''' Sets the ACC_Q access flag on the licence record of the current xAppIDCODE and saves it;
    ''' BarButtonItem21 clears the same flag.
    ''' </summary>
    Private Sub BarButtonItem20_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem20.ItemClick

        Dim cLic As New clsLICENZE
        cLic.LocateIdCode(xAppIDCODE)

        cLic.ACC_Q = True
        cLic.Registra()


        MsgBox("Accesso a operatori Nordalin abilitato", MsgBoxStyle.OkOnly, cApplicationName)


    End Sub

    Private Sub BarButtonItem21_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem21.ItemClick
        Dim cLic As New clsLICENZE
        cLic.LocateIdCode(xAppIDCODE)

        cLic.ACC_Q = False
        cLic.Registra()

        MsgBox("Accesso a operatori Nordalin disabilitato", MsgBoxStyle.OkOnly, cApplicationName)


    End Sub

    Private Sub frmAvvio_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim keyCode As Keys = e.KeyCode

    End Sub

    ''' <summary>
    ''' The data management form opens even when no company was chosen.
    ''' </summary>
    Private Sub ButtonGestioneDati_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ButtonGestioneDati.ItemClick
        If (xIdAzienda = 0) Then

            Dim cA As New clsAZIENDE
            cA.Seleziona()
            If cA.SELEZIONATO Then
                xIdAzienda = cA.ID
                xNomeAzienda = cA.AZIENDA
                AssegnaTitolo(xNomeAzienda)
            End If
        End If

        Dim f As New frmGestioneDati
        f.ShowDialog()

    End Sub

    ''' <summary>
    ''' Runs the same update check as startup, including the registry opt-out and the version
    ''' comparison.
    ''' </summary>
    Private Sub BarButtonItem13_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick

        VerificaAggiornamenti()

    End Sub

    Private Sub ButtonPackages_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ButtonPackages.ItemClick
        Dim f As New frmGestionePackages
        f.ShowDialog()
    End Sub

    Private Sub ButtonElencoAggiornamenti_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ButtonElencoAggiornamenti.ItemClick
        Dim f As New frmElencoAggiornamenti
        ' Aggiorna fills the list before the form is shown modally.
        f.Aggiorna()
        f.ShowDialog()

    End Sub
End Class
