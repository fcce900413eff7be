''' <summary>
''' Wraps a TreeksLicensingLibrary2 TLLInterface object so the rest of the program can ask about the
''' licence: validity, product and owner, hardware binding, enabled features, expiry and ten
''' optional info fields. Inizializza has to run first, because it creates the interface object that
''' every other member reads through. Validity and expiry date are read from the library once and
''' then served from private cache fields. RegistraLicenza fills the validity cache when
''' registration succeeds. Most queries return False, an empty string or today's date when the
''' licence is not valid, instead of reading licence data.
''' </summary>
Public Class clsGestoreLicenza
    Private tlli As TreeksLicensingLibrary2.EasyIntegration.TLLInterface  'variabile package licenze
    ''' <summary>
    ''' cDataScadenza holds a real value only once cDataElaborata is True, and DataScadenza sets
    ''' both together.
    ''' </summary>
    Private cDataScadenza As Date           'variabile cache per data scadenza
    Private cDataElaborata As Boolean = False       'variabile cache per check elaborazione data scadenza
    ''' <summary>
    ''' cLicenzaValida has meaning only when cLicenzaElaborata is True; LicenzaValida or a
    ''' successful RegistraLicenza sets both.
    ''' </summary>
    Private cLicenzaValida As Boolean = False           'variabile cache per validità licenza
    Private cLicenzaElaborata As Boolean = False                'variabile cache per check elaborazione licenza
    ''' <summary>
    ''' Passed with the secret key to the TLLInterface constructor in Inizializza.
    ''' </summary>
    Private bytInitChunk() As Byte = {&H0}          'dati di inizializzazione licenze (inserire i dati reali)
        Private cInizializzata As Boolean = False       'check chiave caricata
        Private cUtenteRegistrato As String = ""        'variabile cache con nome utente registrato per la licenza
        Private cSerialNumber As String = ""            'variabile cache con serial number licenza installata (bronze, silver, gold)

        Public ReadOnly Property Inizializzata() As Boolean
            Get
                Inizializzata = cInizializzata
            End Get
        End Property

        Public Sub RimuoviLicenza()
            ' The licence is removed from the registry before it is deactivated in the library.
            tlli.DeleteLicenseInRegistry()
            tlli.DeactivateLicense()
        End Sub

        Public Sub Inizializza()
            Dim secret_key As String = "YOUR_SECRET_KEY"           'chiave segreta
            ' Until this line runs, tlli is Nothing, so every member that reads tlli depends on
            ' Inizializza having been called first.
            tlli = New TreeksLicensingLibrary2.EasyIntegration.TLLInterface(bytInitChunk, secret_key, False)
            cInizializzata = True
        End Sub

        Function LicenzaValida() As Boolean          'check validità licenza
            ' The first call asks the library and caches the answer; later calls return the cached
            ' value without asking again.
            If cLicenzaElaborata = False Then
                cLicenzaValida = tlli.IsLicenseValid
                cLicenzaElaborata = True
            End If
            LicenzaValida = cLicenzaValida
        End Function

        Function NomeProdotto() As String
            If LicenzaValida() = True Then
                NomeProdotto = tlli.MyLicense.ProductName
            Else
                NomeProdotto = ""
            End If
        End Function

        Function UtenteRegistrato() As String        'ritorna utente registrato
            UtenteRegistrato = tlli.MyLicense.OwnerName
        End Function

        Function SerialNumber() As String            'ritorna Serial Number registrato
            SerialNumber = tlli.MyLicense.SerialNumber
        End Function

        Function TERMINAL_SERVER() As Boolean        'check utilizzo servizi Terminal per collegamento remoto
            TERMINAL_SERVER = False
            ' True only when the process runs inside a Terminal Services (remote desktop) session.
            If System.Windows.Forms.SystemInformation.TerminalServerSession Then
                TERMINAL_SERVER = True
            End If
        End Function

        Function HWID() As String           'ritorna numero univoco macchina in uso
            ' In a terminal session, terminal-services mode is switched on for the library's
            ' hardware ID before the ID is read below.
            If System.Windows.Forms.SystemInformation.TerminalServerSession Then
                tlli.HWID.EnableTerminalServicesMode = True
            End If
            ' If Inizializza has not run, the result is an empty string.
            If cInizializzata = True Then
                HWID = tlli.GetActualHardwareID.ToString
            Else
                HWID = ""
            End If
        End Function

        Function HardwareLocked() As Boolean         'check prodotto hardware locked
            ' A licence counts as hardware locked when it lists at least one hardware ID; an empty
            ' list means it is not bound to any machine.
            If tlli.MyLicense.HardwareID.Count > 0 Then
                HardwareLocked = True
            Else
                HardwareLocked = False
            End If
        End Function

        Function VerificaHardware() As Boolean       'check validità prodotto in uso su macchina registrata
            If LicenzaValida() = True Then
                Dim MyCurrentHardwareID As String = tlli.GetActualHardwareID.ToString
                ' True only if this machine's current ID string is one of the IDs in the licence;
                ' an invalid licence gives False without the ID being read.
                If tlli.MyLicense.HardwareID.Contains(MyCurrentHardwareID) Then
                    VerificaHardware = True
                Else
                    VerificaHardware = False
                End If
            Else
                VerificaHardware = False
            End If
        End Function

        Function VerificaOpzione(ByVal vIdOpzione As String) As Boolean          'check validità opzione
            If LicenzaValida() = True Then
                ' vIdOpzione must appear in the licence's AllowedFeatures list; an invalid licence
                ' gives False for every option.
                If tlli.MyLicense.AllowedFeatures.Contains(vIdOpzione) Then
                    VerificaOpzione = True
                Else
                    VerificaOpzione = False
                End If
            Else
                VerificaOpzione = False
            End If
        End Function

        Function RegistraLicenza(ByVal vLicenza As String) As Boolean
            ' Only the exact reply "OK" counts as success, and the validity cache is then set so
            ' LicenzaValida does not ask the library again; any other reply leaves the cache as it
            ' was.
            If tlli.Register(vLicenza) = "OK" Then
                cLicenzaValida = True
                cLicenzaElaborata = True
                RegistraLicenza = True
            Else
                RegistraLicenza = False
            End If
        End Function

        Public Function LicenzaTemporale() As Boolean
            If LicenzaValida() = True Then
                ' A valid licence reports whether it carries an expiry date; an invalid one always
                ' gives False.
                LicenzaTemporale = tlli.MyLicense.ExpirationDateEnabled
            Else
                LicenzaTemporale = False
            End If
        End Function

        Public Function DataScadenza() As Date
            If LicenzaValida() = True Then
                ' The expiry date is read and cached only while the licence is valid; an invalid
                ' licence returns today's date without caching it.
                If cDataElaborata = False Then
                    cDataScadenza = tlli.MyLicense.ExpirationDate
                    cDataElaborata = True
                End If
                DataScadenza = cDataScadenza
            Else
                DataScadenza = Now().Date
            End If
        End Function

        Public Function day2end() As System.Single
            Dim fninizio As DateTime = Now.Date
            Dim fnfine As DateTime = DataScadenza()
            ' Counts whole days from today to expiry: expiry ten days ahead gives 10, a past date
            ' gives a negative number, and an invalid licence gives 0 because DataScadenza then
            ' returns today.
            day2end = DateDiff(DateInterval.Day, fninizio, fnfine)
        End Function

        Public Function CampoOpzionale(ByVal vNumeroCampo As Short) As String
            Dim sInfo As String = ""
            ' Numbers 1 to 10 select Info1 to Info10, and any other number, such as 0 or 11,
            ' returns an empty string; licence validity is not checked here.
            Select Case vNumeroCampo                 'FUNZIONE UTILIZZATA PER VISUALIZZARE I 10 CAMPI OPZIONALI PRESENTI NELLA CHIAVE DI REGISTRAZIONE
                Case 1
                    sInfo = tlli.MyLicense.Info1
                Case 2
                    sInfo = tlli.MyLicense.Info2
                Case 3
                    sInfo = tlli.MyLicense.Info3
                Case 4
                    sInfo = tlli.MyLicense.Info4
                Case 5
                    sInfo = tlli.MyLicense.Info5
                Case 6
                    sInfo = tlli.MyLicense.Info6
                Case 7
                    sInfo = tlli.MyLicense.Info7
                Case 8
                    sInfo = tlli.MyLicense.Info8
                Case 9
                    sInfo = tlli.MyLicense.Info9
                Case 10
                    sInfo = tlli.MyLicense.Info10
                Case Else
                    sInfo = ""
            End Select
            CampoOpzionale = sInfo
        End Function
    End Class
