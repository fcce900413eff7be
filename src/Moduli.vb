' Shared helpers for a DevExpress WinForms program. They cover startup, filling and reading month
' and asset-category combos, date and month-id arithmetic done on dd/MM/yyyy text, copying data
' files after an MD5 check, launching processes, hiding a ten-character code inside GUID text, and
' finding a reclassification record by word similarity. CreaDirectoryApplicazione sets the
' module-level paths xAppDataFolder and xAppUserDocument, and VerificaFile depends on them, so
' AvvioProgramma must run first. Each Inserisci/Punta/Valore combo trio relies on the same item
' order, so the three must be changed together.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports System.Diagnostics
Imports System.Security.Cryptography
Imports System.Text
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports Microsoft.Win32
Module Moduli  'TALVOVEX.Moduli
    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Long)

    ''' <summary>
    ''' Creates the xSys object and positions it on record 1. It then fills xMesiAnno slots 1 to 12,
    ''' so a month number indexes the array directly and slot 0 stays unused.
    ''' </summary>
    Public Sub InizializzaProgramma()

        xSys = New clsSISTEMA
        xSys.Locate(1)

        xMesiAnno(1) = "GEN"
        xMesiAnno(2) = "FEB"
        xMesiAnno(3) = "MAR"
        xMesiAnno(4) = "APR"
        xMesiAnno(5) = "MAG"
        xMesiAnno(6) = "GIU"
        xMesiAnno(7) = "LUG"
        xMesiAnno(8) = "AGO"
        xMesiAnno(9) = "SET"
        xMesiAnno(10) = "OTT"
        xMesiAnno(11) = "NOV"
        xMesiAnno(12) = "DIC"

    End Sub
    ''' <summary>
    ''' Deletes only the files directly inside the folder and leaves subfolders alone. A missing
    ''' folder does nothing. If one delete throws (for example, a locked file), ForEach stops there,
    ''' the Catch swallows it, and the remaining files stay.
    ''' </summary>
    Public Sub SvuotaCartella(ByVal vPercorso As String)
        Dim cartella As String
        cartella = vPercorso
        Try
            If Directory.Exists(cartella) Then
                Dim directoryInfo As DirectoryInfo = New DirectoryInfo(cartella)
                Dim files As FileInfo() = directoryInfo.GetFiles()
                Array.ForEach(files, Sub(ByVal file As FileInfo) file.Delete())
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The DirectX paint and skin settings must be applied before the first form is created.
    ''' Application.Run blocks until frmAvvio closes.
    ''' </summary>
    Public Sub MAIN()

        DevExpress.XtraEditors.WindowsFormsSettings.ForceDirectXPaint()
        DevExpress.XtraEditors.WindowsFormsSettings.EnableFormSkins()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(New frmAvvio())

    End Sub

    ''' <summary>
    ''' Depends on the short date format being dd/MM/yyyy with two-digit day and month. For example,
    ''' 05/03/2024 gives characters 4-5 = "03", which converts to 3.
    ''' </summary>
    Public Function LeggiMeseData(ByVal vData As Date) As Short
        LeggiMeseData = Mid(FormatDateTime(vData, DateFormat.ShortDate).ToString, 4, 2)
    End Function

    ''' <summary>
    ''' Takes characters 7-10 of the same short-date text, so 05/03/2024 gives 2024. Other culture
    ''' formats give a different result or fail to convert.
    ''' </summary>
    Public Function LeggiAnnoData(ByVal vData As Date) As Short
        LeggiAnnoData = Mid(FormatDateTime(vData, DateFormat.ShortDate).ToString, 7, 4)
    End Function

    ''' <summary>
    ''' Builds "01/MM/yyyy" text and relies on the implicit conversion reading the day first.
    ''' SelectedIndex 2 with anno 2024 gives "01/03/2024". With no selection (-1) the month becomes
    ''' "00" and the conversion throws.
    ''' </summary>
    Public Function ScriviDataCombo(ByRef combo As ComboBoxEdit, ByVal anno As Short) As Date
        Dim mese As Short = combo.SelectedIndex + 1
        ScriviDataCombo = "01/" & Format(mese, "00") & "/" & anno.ToString
    End Function

    ''' <summary>
    ''' The order here defines the indexes 0-5 that PuntaComboCategoria and ValoreComboCategoria
    ''' hard-code.
    ''' </summary>
    Public Sub InserisciCategoriaCombo(ByRef obj As DevExpress.XtraEditors.ComboBoxEdit)
        obj.Properties.Items.Clear()
        obj.Properties.Items.Add("Fabbricati")
        obj.Properties.Items.Add("Impianti e macchinari")
        obj.Properties.Items.Add("Attrezzature industriali e commerciali")
        obj.Properties.Items.Add("Costi d'impianto e ampliamento")
        obj.Properties.Items.Add("Ricerca & sviluppo")
        obj.Properties.Items.Add("Altre immobilizzazioni immateriali")

    End Sub
    ''' <summary>
    ''' Both capitalizations of the research entry map to index 4. Text matching no case leaves the
    ''' Short result at its default 0, so the combo selects "Fabbricati".
    ''' </summary>
    Public Function PuntaComboCategoria(ByRef obj As DevExpress.XtraEditors.ComboBoxEdit, ByVal vCategoria As String) As Short
        Select Case vCategoria
            Case "Fabbricati"
                PuntaComboCategoria = 0
            Case "Impianti e macchinari"
                PuntaComboCategoria = 1
            Case "Attrezzature industriali e commerciali"
                PuntaComboCategoria = 2
            Case "Costi d'impianto e ampliamento"
                PuntaComboCategoria = 3
            Case "Ricerca & sviluppo", "Ricerca & Sviluppo"
                PuntaComboCategoria = 4
            Case "Altre immobilizzazioni immateriali"
                PuntaComboCategoria = 5
        End Select
        obj.SelectedIndex = PuntaComboCategoria

    End Function
    ''' <summary>
    ''' Returns "" when nothing is selected. Index 4 returns "Ricerca &amp; Sviluppo" with a capital
    ''' S, unlike the combo item; PuntaComboCategoria accepts both spellings, so the round trip
    ''' still works.
    ''' </summary>
    Public Function ValoreComboCategoria(ByRef obj As DevExpress.XtraEditors.ComboBoxEdit) As String
        ValoreComboCategoria = ""
        Select Case obj.SelectedIndex
            Case 0
                ValoreComboCategoria = "Fabbricati"
            Case 1
                ValoreComboCategoria = "Impianti e macchinari"
            Case 2
                ValoreComboCategoria = "Attrezzature industriali e commerciali"
            Case 3
                ValoreComboCategoria = "Costi d'impianto e ampliamento"
            Case 4
                ValoreComboCategoria = "Ricerca & Sviluppo"
            Case 5
                ValoreComboCategoria = "Altre immobilizzazioni immateriali"
        End Select

    End Function
    ''' <summary>
    ''' The item order defines indexes 0-11, which PuntaComboMese and ValoreComboMese hard-code.
    ''' </summary>
    Public Sub InserisciMesiCombo(ByRef obj As DevExpress.XtraEditors.ComboBoxEdit)
        obj.Properties.Items.Clear()
        obj.Properties.Items.Add("gen")
        obj.Properties.Items.Add("feb")
        obj.Properties.Items.Add("mar")
        obj.Properties.Items.Add("apr")
        obj.Properties.Items.Add("mag")
        obj.Properties.Items.Add("giu")
        obj.Properties.Items.Add("lug")
        obj.Properties.Items.Add("ago")
        obj.Properties.Items.Add("set")
        obj.Properties.Items.Add("ott")
        obj.Properties.Items.Add("nov")
        obj.Properties.Items.Add("dic")

    End Sub
    ''' <summary>
    ''' Matching is case-sensitive, so the uppercase names in xMesiAnno such as "GEN" match nothing.
    ''' Any unmatched text returns the default 0 and selects "gen".
    ''' </summary>
    Public Function PuntaComboMese(ByRef obj As DevExpress.XtraEditors.ComboBoxEdit, ByVal vMese As String) As Short

        Select Case vMese
            Case "gen"
                PuntaComboMese = 0
            Case "feb"
                PuntaComboMese = 1
            Case "mar"
                PuntaComboMese = 2
            Case "apr"
                PuntaComboMese = 3
            Case "mag"
                PuntaComboMese = 4
            Case "giu"
                PuntaComboMese = 5
            Case "lug"
                PuntaComboMese = 6
            Case "ago"
                PuntaComboMese = 7
            Case "set"
                PuntaComboMese = 8
            Case "ott"
                PuntaComboMese = 9
            Case "nov"
                PuntaComboMese = 10
            Case "dic"
                PuntaComboMese = 11
        End Select
        obj.SelectedIndex = PuntaComboMese

    End Function
    ''' <summary>
    ''' Any index outside 0-11, including -1 for no selection, returns "".
    ''' </summary>
    Public Function ValoreComboMese(ByRef obj As DevExpress.XtraEditors.ComboBoxEdit) As String

        ValoreComboMese = ""
        Select Case obj.SelectedIndex
            Case 0
                ValoreComboMese = "gen"
            Case 1
                ValoreComboMese = "feb"
            Case 2
                ValoreComboMese = "mar"
            Case 3
                ValoreComboMese = "apr"
            Case 4
                ValoreComboMese = "mag"
            Case 5
                ValoreComboMese = "giu"
            Case 6
                ValoreComboMese = "lug"
            Case 7
                ValoreComboMese = "ago"
            Case 8
                ValoreComboMese = "set"
            Case 9
                ValoreComboMese = "ott"
            Case 10
                ValoreComboMese = "nov"
            Case 11
                ValoreComboMese = "dic"
        End Select

    End Function

    ''' <summary>
    ''' cmd.exe gets /K, which keeps the shell open, only when ShowWindow and permanent are both
    ''' True; otherwise it gets /C, which ends after the command. For example, "dir" with ShowWindow
    ''' True and permanent False becomes " /C dir". CreateNoWindow and the hidden style hide the
    ''' console when ShowWindow is False.
    ''' </summary>
    Public Sub RunCMD(command As String, Optional ShowWindow As Boolean = False, Optional WaitForProcessComplete As Boolean = False, Optional permanent As Boolean = False)
        Dim procStartInfo As New ProcessStartInfo()
        Dim proc As New Process()
        procStartInfo.Arguments = " " &
             If((ShowWindow AndAlso
             (permanent <> False)), "/K", "/C") &
             " " & command
        procStartInfo.FileName = "cmd.exe"
        procStartInfo.CreateNoWindow = Not ShowWindow
        procStartInfo.WindowStyle = If(ShowWindow, ProcessWindowStyle.Normal, ProcessWindowStyle.Hidden)
        proc.StartInfo = procStartInfo
        proc.Start()
        ' When waiting is requested, the calling thread blocks here, polling HasExited until
        ' cmd.exe ends.
        If WaitForProcessComplete Then
            While Not proc.HasExited
            End While
        End If
    End Sub
    ''' <summary>
    ''' UseShellExecute lets File be a document or other path opened by its associated program.
    ''' Dispose releases only this Process object, and the started program keeps running. Start
    ''' errors propagate, so True only means Start returned.
    ''' </summary>
    Friend Function ShellExecute(ByVal File As String) As Boolean
        Dim Process As New Process()
        Process.StartInfo.FileName = File
        Process.StartInfo.UseShellExecute = True
        Process.StartInfo.RedirectStandardOutput = False
        Process.Start()
        Process.Dispose()
        Return True
    End Function

    ''' <summary>
    ''' Moves a point up 250 pixels when it lies within 250 pixels of the bottom of the primary
    ''' screen's working area. For example, with a height of 1040 and Y = 900, 900 ≥ 790, so Y
    ''' becomes 650.
    ''' </summary>
    Function GetOffPos(ByVal p As Point) As Point
        If p.Y >= Screen.PrimaryScreen.WorkingArea.Height - 250 Then
            p.Y = p.Y - 250
        End If
        Return p
    End Function
    ''' <summary>
    ''' Adds the Location of each ancestor, from the parent upward, stopping before the form. An (x,
    ''' y) given relative to the control's parent thus becomes relative to the form. FindForm is
    ''' re-evaluated on each pass, and the control's own Location is not added.
    ''' </summary>
    Private Function GetOffsetPoint(ByRef controlObj As Control, ByVal x As Integer, ByVal y As Integer) As Point
        Dim p As New Point()

        Dim Par As Control = controlObj.Parent
        Do While Par IsNot controlObj.FindForm()
            x += Par.Location.X
            y += Par.Location.Y
            Par = Par.Parent
        Loop
        p.Offset(x, y)
        Return p
    End Function



    ''' <summary>
    ''' The order is required: folders and paths first, then xgl.Inizializza. The result simply
    ''' mirrors xgl.LicenzaValida.
    ''' </summary>
    Public Function AvvioProgramma() As Boolean
        CreaDirectoryApplicazione()
        xgl.Inizializza()

        If xgl.LicenzaValida = True Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Reads pairs from columns E and F, rows 23 to 52 of sheet vFoglio, into vArray rows 0-29,
    ''' columns 1 and 2. Reading stops at the first blank E cell. vContatore ends as the number of
    ''' pairs read: if E23 and E24 are filled and E25 is blank, it is 2. vArray must allow indexes
    ''' up to (29, 2).
    ''' </summary>
    Public Sub LeggiConfigurazioneReport(ByRef vArray As String(,), ByRef vContatore As Short, ByVal vFoglio As String)
        Dim xBase As Short
        xcl.VaiAFoglio(vFoglio)
        vContatore = 0
        For xBase = 1 To 30
            If Len(Trim(xcl.LeggiTesto("E" & (22 + xBase).ToString))) = 0 Then Exit For
            vArray(xBase - 1, 1) = xcl.LeggiTesto("E" & (22 + xBase).ToString)
            vArray(xBase - 1, 2) = xcl.LeggiTesto("F" & (22 + xBase).ToString)
            vContatore = xBase
        Next xBase

    End Sub

    Public Sub InizializzaFoglio()
        xcl.VaiAFoglio("P_Iniziali")

    End Sub

    ''' <summary>
    ''' Dates on 28 or 29 February are treated as month-end, so the result snaps to the last day of
    ''' the target month. For example, 28/02/2023 + 1 month: DateAdd gives 28/03/2023, and
    ''' DataFineMese turns it into 31/03/2023. This also applies to 28 February in a leap year.
    ''' Other dates use DateAdd, which clamps the day, so 31/01 + 1 gives the end of February.
    ''' </summary>
    Public Function AggiungiMesi(ByVal vdata As Date, ByVal vMesi As Integer) As Date
        If Left(Format(vdata, "dd/MM"), 5) = "28/02" Or Left(Format(vdata, "dd/MM"), 5) = "29/02" Then
            AggiungiMesi = DataFineMese(DateAdd("m", vMesi, vdata))
        Else
            AggiungiMesi = DateAdd("m", vMesi, vdata)
        End If
    End Function

    ''' <summary>
    ''' The id is yyyyMM. When characters 5-6 equal 12, it rolls to January of the next year: 202312
    ''' becomes 2024*100+1 = 202401. Otherwise it just adds one: 202305 becomes 202306.
    ''' </summary>
    Public Function AggiungiMeseId(ByVal vIdMese As Long) As Long
        If Mid(vIdMese.ToString, 5, 2) = 12 Then
            AggiungiMeseId = (CLng(Mid(vIdMese.ToString, 1, 4)) + 1) * 100 + 1
        Else
            AggiungiMeseId = vIdMese + 1
        End If
    End Function

    ''' <summary>
    ''' December is fixed at 31/12. For other months, the code builds day 1 of the next month and
    ''' subtracts a day: 15/02/2024 gives "01/3/2024", then 29/02/2024. Format with "" does not pad
    ''' the month, and CDate must read the text day first.
    ''' </summary>
    Public Function DataFineMese(ByVal vdata As Date) As Date
        Dim avodata As String
        If Mid(Format(vdata, "dd/MM/yyyy"), 4, 2) = "12" Then
            avodata = "31/12/" + Right(Format(vdata, "dd/MM/yyyy"), 4)
            DataFineMese = CDate(avodata)
        Else
            avodata = "01/" & Format(CInt(Mid(Format(vdata, "dd/MM/yyyy"), 4, 2)) + 1, "") & "/" & Right(Format(vdata, "dd/MM/yyyy"), 4)
            DataFineMese = DateAdd("d", -1, CDate(avodata))
        End If
    End Function
    ''' <summary>
    ''' Each file's raw bytes are hashed, and the hashes are compared as Base64 text. Any exception,
    ''' including a missing file, leaves the result False.
    ''' </summary>
    Public Function CompareFiles(ByVal FileFullPath1 As String, ByVal FileFullPath2 As String) As Boolean
        Dim cryptSvcPrvdr As New MD5CryptoServiceProvider
        Dim ascii As New ASCIIEncoding
        If Not File.Exists(FileFullPath1) Then

        End If
        If Not File.Exists(FileFullPath2) Then

        End If

        Try
            ' FileMode.Open with the default access asks for read-write, so a missing, read-only
            ' or locked file throws and the result stays False. ComputeHash reads the stream
            ' itself; the StreamReader is never read from.
            Dim fileStrm As New FileStream(FileFullPath1, FileMode.Open)
            Dim fileRdr As New StreamReader(fileStrm)
            Dim fileData As Byte() = cryptSvcPrvdr.ComputeHash(fileStrm)
            Dim fileHash1 As String = Convert.ToBase64String(fileData)
            fileRdr.Close()
            fileStrm.Close()
            'open next file
            fileStrm = New FileStream(FileFullPath2, FileMode.Open)
            fileRdr = New StreamReader(fileStrm)
            Dim fileData2 As Byte() = cryptSvcPrvdr.ComputeHash(fileStrm)
            Dim fileHash2 As String = Convert.ToBase64String(fileData2)
            CompareFiles = (fileHash1 = fileHash2)
            fileRdr.Close()
            fileStrm.Close()
            fileData = Nothing
            fileData2 = Nothing
        Catch ex As Exception

        End Try


    End Function

    ''' <summary>
    ''' For a LocalDB setup, the BPC instance is stopped with Wait True so that the stop finishes
    ''' before the delete. The delete is launched without waiting, and the program exits right
    ''' after.
    ''' </summary>
    Public Sub ChiudiApplicazione()

        If xDatabaseOnFile Then
            Dim comando As String

            comando = "SQLlocaldb STOP BPC"
            Shell("cmd.exe /c" & comando, AppWinStyle.NormalFocus, True)

            comando = "SQLlocaldb DELETE BPC"
            Shell("cmd.exe /c" & comando, AppWinStyle.NormalFocus)

        End If

        Application.Exit()
    End Sub

    ''' <summary>
    ''' Only sets the two global paths and does not create those folders. It makes sure the xbrl,
    ''' UPDATE, PACKAGES and LOG folders exist under the startup folder.
    ''' </summary>
    Public Sub CreaDirectoryApplicazione()
        xAppDataFolder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), xApplicationName, "Dati")
        xAppUserDocument = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), xApplicationName)
        Dim p As String

        p = Application.StartupPath & "\xbrl"
        If Not Directory.Exists(p) Then
            Directory.CreateDirectory(p)
        End If
        p = Application.StartupPath & "\UPDATE"
        If Not Directory.Exists(p) Then
            Directory.CreateDirectory(p)
        End If
        p = Application.StartupPath & "\PACKAGES"
        If Not Directory.Exists(p) Then
            Directory.CreateDirectory(p)
        End If
        p = Application.StartupPath & "\LOG"
        If Not Directory.Exists(p) Then
            Directory.CreateDirectory(p)
        End If


    End Sub

    ''' <summary>
    ''' Takes fresh uppercase GUID text and overwrites the 1-based positions listed in xArray with
    ''' the first ten characters of vIdCode. None of these positions is a hyphen (9, 14, 19, 24), so
    ''' the result still has GUID layout. If vIdCode is shorter, the remaining positions keep random
    ''' GUID characters.
    ''' </summary>
    Friend Function StoreIdCodeinGuid(ByVal vIdCode As String) As String
        ' memorizza in una stringa Guid due codici alfanumerici di 5 cifre ciascuno

        Dim MyGuid As Guid = Guid.NewGuid()
        Dim MyString As String
        Dim xArray(10) As Short

        MyString = UCase(MyGuid.ToString)
        xArray(1) = 3
        xArray(2) = 5
        xArray(3) = 6
        xArray(4) = 11
        xArray(5) = 13
        xArray(6) = 16
        xArray(7) = 17
        xArray(8) = 20
        xArray(9) = 26
        xArray(10) = 27
        For i As Integer = 1 To 10
            Mid(MyString, xArray(i), 1) = Mid(vIdCode, i, 1)
        Next
        Return MyString
    End Function
    ''' <summary>
    ''' Must use the same position table as StoreIdCodeinGuid. Input shorter than 27 characters
    ''' yields fewer than ten characters.
    ''' </summary>
    Friend Function GetIdCodeFromGuid(ByVal vGuid As String) As String
        ' legge da una stringa Guid due codici alfanumerici di 5 cifre ciascuno

        Dim xArray(10) As Short


        xArray(1) = 3
        xArray(2) = 5
        xArray(3) = 6
        xArray(4) = 11
        xArray(5) = 13
        xArray(6) = 16
        xArray(7) = 17
        xArray(8) = 20
        xArray(9) = 26
        xArray(10) = 27
        GetIdCodeFromGuid = ""
        For i As Integer = 1 To 10
            GetIdCodeFromGuid = GetIdCodeFromGuid & UCase(Mid(vGuid, xArray(i), 1))
        Next
    End Function
    ''' <summary>
    ''' File.Copy is called without overwrite, so a differing copy must be deleted before it is
    ''' replaced. Any copy or delete error returns False, which also happens when xAppDataFolder
    ''' does not exist yet.
    ''' </summary>
    Public Function VerificaFile(ByVal vFile As String) As Boolean
        ' verifica se il file parametro è presente nella folder dati, ed è uguale alla copia nella cartella del programma
        Try
            If Not File.Exists(xAppDataFolder & "\" & vFile.ToString) Then
                File.Copy(Application.StartupPath & "\" & vFile.ToString, xAppDataFolder & "\" & vFile.ToString)
            Else
                If Not CompareFiles(Application.StartupPath & "\" & vFile.ToString, xAppDataFolder & "\" & vFile.ToString) Then
                    File.Delete(xAppDataFolder & "\" & vFile.ToString)
                    File.Copy(Application.StartupPath & "\" & vFile.ToString, xAppDataFolder & "\" & vFile.ToString)
                End If
            End If
            VerificaFile = True
        Catch ex As Exception
            VerificaFile = False
        End Try
    End Function

    ''' <summary>
    ''' Concatenates year and month text and converts it, so 15/03/2024 gives "202403", which is
    ''' 202403. This is the same yyyyMM scheme that AggiungiMeseId advances.
    ''' </summary>
    Public Function GeneraID_MESE(ByVal vdata As Date) As Integer
        GeneraID_MESE = CInt(Format(vdata, "yyyy") + Format(vdata, "MM"))
    End Function
    ''' <summary>
    ''' Each call raises the stored Version by one, so the first call on a new key writes 1.
    ''' </summary>
    Public Sub EditRegistry()
        ' Create a Registry Object
        Dim regKey As Microsoft.Win32.RegistryKey = Nothing

        ' You must use the “True” parameter to enable writing to the registry.
        regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\TestApp\\1.0", True)

        If regKey Is Nothing Then
            ' Key doesn't exist: create it
            regKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Microsoft\\TestApp\\1.0")
        End If

        Dim intVersion As Integer = 0

        If Not regKey Is Nothing Then
            ' Retrieve the value of the “Version” key. If it doesn’t exist,
            ' return a default value of 0.
            intVersion = regKey.GetValue("Version", 0)

            ' Increment the version number by 1
            intVersion = intVersion + 1

            ' Write the new version number to the Version DWORD
            regKey.SetValue("Version", intVersion)

            ' Close the key
            regKey.Close()
        End If
    End Sub
    ''' <summary>
    ''' Words come from splitting on whitespace and are compared case-sensitively, with punctuation
    ''' kept. "cassa contanti" against "cassa banca" gives intersection 1 and union 2+2-1 = 3, so
    ''' 0.333. Double spaces add an empty word to a set.
    ''' </summary>
    Public Function JaccardSimilarityIndex(ByVal s1 As String, ByVal s2 As String) As Double
        Dim words1 As New HashSet(Of String)(s1.Split())
        Dim words2 As New HashSet(Of String)(s2.Split())

        Dim intersectionCount As Integer = words1.Intersect(words2).Count()
        Dim unionCount As Integer = words1.Count + words2.Count - intersectionCount

        If unionCount = 0 Then Return 0

        Return CDbl(intersectionCount) / unionCount
    End Function
    Public Function FindMostSimilarText(ByVal vRicerca As String, ByVal vCE As Boolean, ByVal vSP As Boolean, ByVal vIdPdC As Long,
                                        Optional ByVal vOnlyExactMatching As Boolean = False) As Long

        ' trova in tab AI_RICLASSIFICAZIONI la stringa più comparabile

        ' in prima battuta cerca un match esatto con vRicerca
        ' caso contrario ritorna il record della tabella con la descrizione più simile alla ricerca
        ' la proprietà OnlyExactMatching obbliga ad un match esatto. Se non lo trova ritorna 0

        Dim xTB As New DataTable
        Dim xSQL As String = ""
        xSQL = "SELECT        TOP (1) dbo.AI_RICLASSIFICAZIONI.DESCRIZIONE, dbo.AI_RICLASSIFICAZIONI.ID_BPE_PC" & vbCrLf &
                "FROM  dbo.AI_RICLASSIFICAZIONI" & vbCrLf &
                "WHERE        dbo.AI_RICLASSIFICAZIONI.ID_PDC = " & vIdPdC.ToString
        ' vCE chooses the income-statement flag CE=1; otherwise the balance-sheet flag SP=1 is
        ' required. The same filter is repeated in the similarity query below.
        If vCE Then
            xSQL = xSQL & " and dbo.AI_RICLASSIFICAZIONI.CE=1"
        Else
            xSQL = xSQL & " and dbo.AI_RICLASSIFICAZIONI.SP=1"
        End If
        ' Single quotes are doubled so the text stays inside the literal.
        xSQL = xSQL & " AND dbo.AI_RICLASSIFICAZIONI.DESCRIZIONE = N'" & Replace(vRicerca, "'", "''") & "'"
        ' RiempiDataTable runs the exact-match query into xTB. A value that cannot convert to Long
        ' is swallowed by the Catch, and the search falls through to similarity.
        RiempiDataTable(xTB, xSQL)
        Try
            If xTB.Rows.Count > 0 Then
                Return xTB.Rows(0).Item("ID_BPE_PC")
            End If
        Catch ex As Exception

        End Try
        xTB.Clear()


        ' cerco similarità nella tabella AI_RICLASSIFICAZIONI per la tassonomia e idPdC definiti
        ' leggo tutti i record della tabella relativi alla tassonomia e id pdc definiti, e per ciascuno 
        ' di essi calcolo la similarity in percentuale con la descrizione
        xSQL = ""
        If vOnlyExactMatching Then
            Return 0 ' caso match esatto fallito tra descrizione in input e tabella
        End If

        xSQL = "SELECT        TOP (100) PERCENT dbo.AI_RICLASSIFICAZIONI.DESCRIZIONE, dbo.AI_RICLASSIFICAZIONI.ID_BPE_PC" & vbCrLf &
                "FROM  dbo.AI_RICLASSIFICAZIONI" & vbCrLf &
                "WHERE        dbo.AI_RICLASSIFICAZIONI.ID_PDC = " & vIdPdC.ToString
        If vCE Then
            xSQL = xSQL & " and dbo.AI_RICLASSIFICAZIONI.CE=1"
        Else
            xSQL = xSQL & " and dbo.AI_RICLASSIFICAZIONI.SP=1"
        End If
        ' Excluding empty descriptions also excludes NULL ones, because LEN of NULL is not > 0.
        ' GetString(0) needs that.
        xSQL = xSQL & " AND LEN(dbo.AI_RICLASSIFICAZIONI.DESCRIZIONE)>0 ORDER BY dbo.AI_RICLASSIFICAZIONI.DESCRIZIONE"

        Dim maxSimilarity As Double = 0
        Dim mostSimilarLong As Long = 0
        ' FileConfig is used as the connection string, and Using closes the connection even if
        ' reading throws.
        Using CNN As New SqlConnection(FileConfig), xCMD As New SqlCommand(xSQL, CNN)

            CNN.Open()
            Dim reader As SqlDataReader = xCMD.ExecuteReader()

            While reader.Read()
                Dim text As String = reader.GetString(0)
                Dim similarity As Double = JaccardSimilarityIndex(vRicerca, text)

                ' Only a strictly greater score replaces the best, so ties keep the first record
                ' in DESCRIZIONE order. If every score is 0, the result is 0, the same as finding
                ' no record. GetInt64 requires ID_BPE_PC to be a bigint column.
                If similarity > maxSimilarity Then
                    maxSimilarity = similarity
                    mostSimilarLong = reader.GetInt64(1)
                End If
            End While
            CNN.Close()
        End Using

        Return mostSimilarLong
    End Function

End Module
