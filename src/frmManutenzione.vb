' Runs one-off database maintenance and migration jobs from buttons, and opens export and
' cloud-removal dialogs. Each job reads IDs with RiempiDataTable, then changes rows one at a time
' through EseguiSql or the cls record objects. SQL is built by joining in values taken from the
' database or an input box. FindMostSimilarText looks for the stored description closest to the
' search box text by Jaccard score.
Imports DevExpress.XtraPrinting.BarCode
Imports System.Data.SqlClient

Public Class frmManutenzione


    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Hides the form instead of closing it, so whoever showed it can still read the Tag value
        ' "C" afterwards.
        Tag = "C"
        Hide()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Dim f As New frmRimuoviDaCloud
        f.ShowDialog()

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim f As New frmEsportaSuCloud
        f.ShowDialog()

    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        Dim dt As New DataTable
        Dim dtf As New DataTable
        Dim drf As DataRow
        Dim dr As DataRow
        Dim riga As New clsBILANCI_SEMP_RIGHE

        RiempiDataTable(dt, "SELECT ID FROM BILANCI_SEMP ORDER BY ID")
        For Each dr In dt.Rows
            RiempiDataTable(dtf, "SELECT ID, RIGA FROM BILANCI_SEMP_RIGHE WHERE ID_BILANCIO=" & dr("ID").ToString & " ORDER BY ID")
            For Each drf In dtf.Rows
                ' Every existing row of this balance moves up one position, e.g. RIGA 21 becomes
                ' 22, before the new row is inserted with RIGA 21; running the job twice shifts
                ' the rows again and adds a second copy of the row.
                EseguiSql("UPDATE BILANCI_SEMP_RIGHE SET RIGA=" & (CType(drf("RIGA"), Short) + 1).ToString & " WHERE ID=" & drf("ID").ToString)
            Next
            ' The same object is reused for every balance, so it is reset before its fields are
            ' filled for each insert.
            riga.SvuotaCampi()
            riga.DESCRIZIONE = "A - Totale crediti verso soci per versamenti ancora dovuti"
            riga.RIGA = 21
            riga.CORRENTE = 0
            riga.PRECEDENTE = 0
            riga.TAG_XBRL = "itcc-ci:TotaleCreditiVersoSociVersamentiAncoraDovuti"
            riga.ID_BILANCIO = dr("ID")
            riga.Inserisci(0)
        Next

        MsgBox("COMPLETATO")

    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        IntegraPrevisionali()
    End Sub

    ''' <summary>
    ''' For each distinct year and company pair, inserts one forecast row per version-1 account with
    ''' ID at least 900000, e.g. 3 pairs and 10 accounts give 30 inserts; existing rows are not
    ''' checked, so a rerun duplicates them.
    ''' </summary>
    Public Sub IntegraPrevisionali()
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim dtF As New DataTable
        Dim drF As DataRow
        Dim prev As New clsPREVISIONALI
        Dim azi As New clsAZIENDE

        RiempiDataTable(dtF, "SELECT ID FROM BPE_PC WHERE ID_BPE_VER=1 AND ID>=900000")
        RiempiDataTable(dt, "SELECT DISTINCT TOP (100) PERCENT ANNO, ID_AZIENDA FROM dbo.PREVISIONALI_ECONOMICI order by ID_AZIENDA")
        For Each dr In dt.Rows
            ' The company is looked up once per pair, and its IDCODE is copied into every row
            ' inserted for that pair.
            azi.Locate(dr("ID_AZIENDA"))
            For Each drF In dtF.Rows
                prev.SvuotaCampi()
                prev.ID_AZIENDA = dr("ID_AZIENDA")
                prev.ANNO = dr("ANNO")
                prev.IDCODE = azi.IDCODE
                prev.ID_BPE_PC = drF("ID")
                prev.Inserisci(0)
            Next
        Next
        MsgBox("TERMINATO")

    End Sub
    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim contarighe As Long = 0
        Dim contacorrente As Long = 1
        ' The left join with IS NULL keeps only template rows whose ID_TEMPLATE matches no
        ' TEMPLATE record.
        Dim sqlr As String = "SELECT        dbo.TEMPLATE_RIGHE.ID
FROM            dbo.TEMPLATE_RIGHE LEFT OUTER JOIN
                         dbo.TEMPLATE ON dbo.TEMPLATE_RIGHE.ID_TEMPLATE = dbo.TEMPLATE.ID
WHERE        (dbo.TEMPLATE.ID IS NULL)"
        RiempiDataTable(dt, sqlr)
        contarighe = dt.Rows.Count
        SplashScreenManager1.ShowWaitForm()
        For Each dr In dt.Rows
            EseguiSql("DELETE FROM dbo.TEMPLATE_RIGHE WHERE ID=" & dr("ID").ToString)
            ' The counter starts at 1, so the first deletion shows e.g. "1/250"; DoEvents lets the
            ' wait form repaint during the loop.
            SplashScreenManager1.SetWaitFormDescription(contacorrente.ToString & "/" & contarighe.ToString)
            Application.DoEvents()
            contacorrente = contacorrente + 1
        Next
        SplashScreenManager1.CloseWaitForm()

    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Dim f As New frmEsportaPC
        f.ShowDialog()
    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim templ As Long = 0
        ' Val returns 0 for empty, cancelled or non-numeric input, so the job is skipped.
        templ = Val(InputBox("ID TEMPLATE", 0))
        If templ <> 0 Then
            Dim dt As New DataTable
            Dim dr As DataRow
            Dim r As New clsTEMPLATE_RIGHE
            Dim conto As String = ""
            RiempiDataTable(dt, "SELECT ID FROM dbo.TEMPLATE_RIGHE WHERE ID_TEMPLATE=" & templ)
            For Each dr In dt.Rows
                conto = ""
                r.Locate(dr("ID"))
                ' Splits the first six characters into pairs, e.g. "010203" becomes "01 02 03";
                ' any further characters are dropped, and an already spaced code such as "01 02
                ' 03" becomes "01  0 2 ".
                conto = Mid(r.CONTO, 1, 2) & " " & Mid(r.CONTO, 3, 2) & " " & Mid(r.CONTO, 5, 2)
                r.CONTO = conto
                r.Registra()

            Next
            MsgBox("Completato")
        End If

    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        ' The ID is 0 when no description scores above zero, and that 0 is then passed to Locate.
        Dim id As Long = FindMostSimilarText(txtRicerca.Text)
        Dim ss As New clsIMPORTAZIONI_RIGHE

        ss.Locate(id)
        MsgBox(ss.DESCRIZIONE, vbInformation, "Risultato ricerca")
    End Sub
    ''' <summary>
    ''' Reads every description row and keeps the ID of the first row with the strictly highest
    ''' score, so on a tie the earlier row wins. GetString needs a non-null DESCRIZIONE and GetInt64
    ''' needs a bigint ID, or the read fails.
    ''' </summary>
    Function FindMostSimilarText(ByVal inputText As String) As Long
        ' Query SQL per interrogare la tabella

        Dim query As String = "SELECT ID, DESCRIZIONE FROM dbo.IMPORTAZIONI_RIGHE"

        Dim highestSimilarity As Double = 0
        Dim mostSimilarCodice As Long = 0

        ' Creare una connessione al database

        Using connection As New SqlConnection(FileConfig)

            ' Creare un comando SQL

            Using command As New SqlCommand(query, connection)

                ' Aprire la connessione
                connection.Open()

                ' Eseguire la query e ottenere un lettore di dati
                Dim reader As SqlDataReader = command.ExecuteReader()

                While reader.Read()
                    ' Leggere il testo dalla colonna desiderata
                    Dim textValue As String = reader.GetString(1) ' Assumiamo che il testo sia nella seconda colonna (indice 1)

                    ' Calcolare l'indice di similarità di Jaccard tra il testo di input e il testo dalla query
                    Dim similarity As Double = JaccardSimilarityIndex(inputText, textValue)

                    ' Verificare se questa corrispondenza è più simile
                    If similarity > highestSimilarity Then
                        highestSimilarity = similarity
                        mostSimilarCodice = reader.GetInt64(0) ' Assumiamo che il codice sia nella prima colonna (indice 0)
                    End If
                End While
                connection.Close()

            End Using

        End Using
        Return mostSimilarCodice
    End Function

    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        Dim airic As New clsAI_RICLASSIFICAZIONI

        airic.ImportaRighe(0)
    End Sub
End Class
