''' <summary>
''' Lets the user export a selected company's elaboration to an Excel workbook as an income
''' statement (CE), a balance sheet (SP) or adjustments (rettifiche). The caller sets ID_AZIENDA and
''' then ID_ELABORAZIONE, because setting the company clears the elaboration. Each export suggests a
''' file name from GeneraNomeFile and shows a save dialog. It copies a template workbook from the
''' application folder to the chosen path, then opens frmEsportaElaborazione modally with the
''' elaboration id, the CE/SP/RETTIFICHE flags and the destination path.
''' </summary>
Public Class frmEsportaXLS

    ''' <summary>
    ''' Zero means nothing is selected, and both export routines refuse to run while either id is
    ''' zero.
    ''' </summary>
    Dim cIdAzienda As Long = 0
    Dim cIdElaborazione As Long = 0
    ''' <summary>
    ''' Kept as fields so the record found by Locate stays current for GeneraNomeFile and for the
    ''' default-folder lookup.
    ''' </summary>
    Dim cAziende As New clsAZIENDE
    Dim cElaborazioni As New clsELABORAZIONI

    Public WriteOnly Property BLOCCA As Long
        Set(ByVal value As Long)
            If value = True Then
                ' Only disables the two selector buttons; nothing in this class enables them
                ' again.
                btnAzienda.Enabled = False
                btnElaborazione.Enabled = False
            End If
        End Set
    End Property

    Public WriteOnly Property ID_AZIENDA As Long

        Set(ByVal value As Long)
            cIdAzienda = value
            ' Any company change, including to zero, resets the elaboration id to 0, so
            ' ID_ELABORAZIONE must be set after ID_AZIENDA.
            If value > 0 Then
                cAziende.Locate(cIdAzienda)
                btnAzienda.Text = cAziende.AZIENDA
                btnElaborazione.Text = ""
                cIdElaborazione = 0
            Else
                btnAzienda.Text = ""
                btnElaborazione.Text = ""
                cIdElaborazione = 0
            End If
        End Set

    End Property
    Public WriteOnly Property ID_ELABORAZIONE As Long

        Set(ByVal value As Long)
            cIdElaborazione = value
            If value > 0 Then
                cElaborazioni.Locate(value)
                ' For example, a date of 5 March 2024 with description "Chiusura" shows "05/03/24
                ' | Chiusura".
                btnElaborazione.Text = Format(cElaborazioni.DATA, "dd/MM/yy") & " | " & cElaborazioni.DESCRIZIONE
            Else
                btnElaborazione.Text = ""
            End If
        End Set

    End Property

    Private Sub frmEsportaXLS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub SimpleButton19_Click(sender As Object, e As EventArgs) Handles SimpleButton19.Click
        ' Tag "C" plus Hide instead of Close lets the caller read Tag after ShowDialog returns.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton27_Click(sender As Object, e As EventArgs) Handles SimpleButton27.Click

        ' Income statement export: CE true, SP false.
        Call Esporta(True, False)


    End Sub

    Public Sub EsportaRettifiche()

        Dim xFile As String


        If cIdAzienda = 0 Or cIdElaborazione = 0 Then MsgBox("Selezionare un'esportazione", vbCritical, Variabili.cApplicationName) : Exit Sub

        xFile = GeneraNomeFile(False, False, True)
        Dim xNomeFileDestinazione As String = ""
        Dim xPercorso As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

        ' Uses the company's default folder when it is not blank, otherwise the user's Desktop.
        If Len(Trim(cAziende.CARTELLA_PREDEFINITA)) > 0 Then
            SaveFileDialog1.InitialDirectory = cAziende.CARTELLA_PREDEFINITA
        Else
            SaveFileDialog1.InitialDirectory = xPercorso
        End If

        SaveFileDialog1.FileName = xFile
        SaveFileDialog1.Filter = "File excel|*.xlsx"
        SaveFileDialog1.Title = "Esporta i dati delle rettifiche"

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Try

                xNomeFileDestinazione = SaveFileDialog1.FileName

                ' If the template copy fails (for example, the target is open elsewhere), an error
                ' is shown and the fill form is never opened.
                FileSystem.FileCopy(Application.StartupPath & "\" & Variabili.xNomeFileModelloEsportazione, xNomeFileDestinazione)

            Catch ex As Exception
                MsgBox("Errore nell'esportazione del file", vbCritical, Variabili.xApplicationName)
                Exit Sub
            End Try

            ' The fill form writes into the copied template at NOME_FILE; CE and SP false with
            ' RETTIFICHE true selects the adjustments data.
            Dim frmExport As New frmEsportaElaborazione
            frmExport.ID_IMPORTAZIONE = cIdElaborazione
            frmExport.CE = False
            frmExport.SP = False
            frmExport.RETTIFICHE = True

            frmExport.NOME_FILE = xNomeFileDestinazione
            frmExport.ShowDialog()
            frmExport.Dispose()

            MsgBox("Esportazione completata", vbOKOnly, Variabili.cApplicationName)
        End If

    End Sub


    Public Sub Esporta(vCE As Boolean, vSP As Boolean)

        Dim xFile As String


        If cIdAzienda = 0 Or cIdElaborazione = 0 Then MsgBox("Selezionare un'esportazione", vbCritical, Variabili.cApplicationName) : Exit Sub

        ' CE and SP flags pass straight through, with rettifiche false.
        xFile = GeneraNomeFile(vCE, vSP, False)
        Dim xNomeFileDestinazione As String = ""
        Dim xPercorso As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

        If Len(Trim(cAziende.CARTELLA_PREDEFINITA)) > 0 Then
            SaveFileDialog1.InitialDirectory = cAziende.CARTELLA_PREDEFINITA
        Else
            SaveFileDialog1.InitialDirectory = xPercorso
        End If

        SaveFileDialog1.FileName = xFile
        SaveFileDialog1.Filter = "File excel|*.xlsx"
        SaveFileDialog1.Title = "Esporta i dati per il Conto Economico"

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Try

                xNomeFileDestinazione = SaveFileDialog1.FileName

                FileSystem.FileCopy(Application.StartupPath & "\" & Variabili.xNomeFileModelloEsportazione, xNomeFileDestinazione)

            Catch ex As Exception
                MsgBox("Errore nell'esportazione del file", vbCritical, Variabili.xApplicationName)
                Exit Sub
            End Try

            Dim frmExport As New frmEsportaElaborazione
            frmExport.ID_IMPORTAZIONE = cIdElaborazione
            frmExport.CE = vCE
            frmExport.SP = vSP
            ' RETTIFICHE is not assigned here, so it keeps the fill form's own initial value.
            frmExport.NOME_FILE = xNomeFileDestinazione
            frmExport.ShowDialog()
            frmExport.Dispose()

            MsgBox("Esportazione completata", vbOKOnly, Variabili.cApplicationName)
        End If

    End Sub

    Public Function GeneraNomeFile(ByVal vCE As Boolean, ByVal vSP As Boolean, ByVal vRettifiche As Boolean) As String

        Dim s As String

        ' For example, date 5 March 2024, company button "Rossi" and description "Q1/2024" give
        ' "#24#03#05 Rossi - Q1-2024 - CE"; slashes in the description become dashes so they are
        ' not read as folder separators.
        s = "#" & Format(cElaborazioni.DATA, "yy").ToString & "#" & Format(cElaborazioni.DATA, "MM").ToString & "#" & Format(cElaborazioni.DATA, "dd").ToString
        s = s & " " & btnAzienda.Text & " - " & Replace(cElaborazioni.DESCRIZIONE, "/", "-") & " - "

        ' CE takes precedence over SP, and SP over rettifiche; with all three false the name ends
        ' in " - ".
        If vCE = True Then

            s = s & "CE"

        ElseIf vSP = True Then

            s = s & "SP"

        ElseIf vRettifiche = True Then

            ' The leading space yields a double space after the dash, as in "... -  RETTIFICHE".
            s = s & " RETTIFICHE"

        End If

        Replace(s, "/", "|")
        GeneraNomeFile = s

    End Function

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Balance sheet export: CE false, SP true.
        Call Esporta(False, True)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Call EsportaRettifiche()
    End Sub
End Class
