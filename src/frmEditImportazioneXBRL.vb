' Lets the user import the lines of a short-form balance sheet from a semicolon-separated CSV into
' BILANCI_SEMP_RIGHE for the current ID_BILANCIO, and shows them in a grid. Setting ID_BILANCIO
' reloads the grid through AggiornaDati and BindData, and setting ID_AZIENDA supplies the default
' folder for the file dialog. The import button sets the flags cCancellaRighe and cImportAvviato
' and then calls AcquisisciDatiBilancio. That function reads those flags to decide whether to
' delete the old lines, and the Catch in the caller uses them to remove partly inserted lines. The
' form records the user's choice in Tag as "C" (save) or "A" (cancel) and hides.
Imports System.ComponentModel

Public Class frmEditImportazioneXBRL

    Property ANNO As Short
        Get
            Return CShort(intAnno.Value)
        End Get
        Set(value As Short)
            intAnno.Value = value
        End Set
    End Property

    Private cIdBilancio As Long = 0
    ''' <summary>
    ''' The setter reloads the grid at once, so setting this property alone refreshes the displayed
    ''' lines.
    ''' </summary>
    Property ID_BILANCIO As Long
        Get
            Return cIdBilancio
        End Get
        Set(value As Long)
            cIdBilancio = value
            AggiornaDati()
        End Set
    End Property

    Private cIdAzienda As Long = 0

    Property ID_AZIENDA As Long
        Get
            Return cIdAzienda
        End Get
        Set(value As Long)
            cIdAzienda = value

            ' With zero or a negative value only the button text is cleared, and
            ' cPercorsoPredefinito keeps its previous folder.
            If value > 0 Then
                Dim aziende As New clsAZIENDE
                aziende.Locate(value)
                If aziende.SELEZIONATO Then
                    btnAzienda.Text = aziende.AZIENDA
                    cPercorsoPredefinito = aziende.CARTELLA_PREDEFINITA
                End If
            Else
                btnAzienda.Text = ""
            End If

        End Set
    End Property

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click

        ' Saving needs at least one visible grid row.
        If GridViewXBRL.RowCount = 0 Then
            MsgBox("Non è stato acquisito nessun dato. Impossibile memorizzare l'importazione", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, cApplicationName)
            Exit Sub
        End If

        If MsgBox("Salvare l'importazione ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, cApplicationName) = MsgBoxResult.No Then
            Exit Sub
        End If

        Me.Tag = "C"

        ' The form is hidden rather than closed, so it stays alive and its Tag and properties can
        ' still be read.
        Me.Hide()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Sub AggiornaDati()
        GridViewXBRL.ClearColumnsFilter()
        Dim SQL As String = ""

        SQL = "SELECT * FROM dbo.BILANCI_SEMP_RIGHE WHERE dbo.BILANCI_SEMP_RIGHE.ID_BILANCIO = " & cIdBilancio & " ORDER BY RIGA"
        BindData(SQL)
    End Sub

    Private Sub PuntaRecord(vid As Long)
        ' Finds the list position of the row whose ID equals vid through the binding's
        ' CurrencyManager, then converts that position into a grid row handle before focusing it.
        Dim curcorrente As CurrencyManager = CType(Me.BindingContext(GridXBRL.DataSource, GridXBRL.DataMember), CurrencyManager)
        Dim pd As PropertyDescriptor = curcorrente.GetItemProperties()("ID")
        Dim trovaRiga As Integer = CType(curcorrente.List, IBindingList).Find(pd, vid)
        GridViewXBRL.FocusedRowHandle = GridViewXBRL.GetRowHandle(trovaRiga)

    End Sub

    Private Sub BindData(Optional vTesto As String = "")
        ' Clears the DataSet first, so only the table for the new query is left.
        ds.Clear()
        Dim vSQL As String
        Select Case Len(vTesto)
            Case Is > 0
                vSQL = vTesto

            Case Else
                vSQL = "Select * from parametri order by id"

        End Select
        FunzionidiBase.AggiungiTabella(ds, "documenti", vSQL)
        ' Setting the data source to Nothing before assigning it again makes the grid rebind to
        ' the rebuilt DataSet.
        GridXBRL.DataSource = Nothing
        GridXBRL.DataSource = ds
        GridXBRL.DataMember = "documenti"
        GridXBRL.Views(0).RefreshData()


    End Sub

    Friend Function Id() As Long
        ' Returns the ID of the focused row, or 0 when the loaded table is empty.
        If ds.Tables(0).Rows.Count > 0 Then
            Id = GridViewXBRL.GetRowCellValue(GridViewXBRL.FocusedRowHandle, "ID")
        Else
            Id = 0
        End If
    End Function

    Dim ds As New DataSet

    Private Sub SimpleButton39_Click(sender As Object, e As EventArgs) Handles SimpleButton39.Click

        ' Both flags are reset on every attempt, so an earlier import leaves nothing behind.
        cCancellaRighe = False
        cImportAvviato = False
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            If MsgBox("I dati del del bilancio sono già presenti. Cancellarli ed effettuare una nuova importazione ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, cApplicationName) = MsgBoxResult.No Then
                Exit Sub
            End If

            ' Existing lines are deleted only after a file is chosen and its header is valid.
            ' A failed import after that point does not restore them.
            cCancellaRighe = True
        End If

        If Len(Trim(cPercorsoPredefinito)) > 0 Then
            OpenFileDialog.InitialDirectory = cPercorsoPredefinito

        End If
        OpenFileDialog.Filter = "File XBRL in formato csv|*.csv"
        OpenFileDialog.Title = "File con dati di bilancio abbreviato"
        If OpenFileDialog.ShowDialog = DialogResult.OK Then
            Try

                Dim vNomeFile As String = OpenFileDialog.FileName

                If AcquisisciDatiBilancio(vNomeFile, cIdBilancio) Then
                    AggiornaDati()
                End If


            Catch ex As Exception
                ' Lines are removed only if AcquisisciDatiBilancio had passed the header check. A
                ' bad file chosen over existing data therefore leaves that data in place.
                If cImportAvviato Then
                    FunzionidiBase.EseguiSql("DELETE FROM BILANCI_SEMP_RIGHE WHERE ID_BILANCIO=" & cIdBilancio.ToString)
                    AggiornaDati()
                End If
                MsgBox("Errore nell'apertura del file con i dati da importare" & vbCrLf & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, xApplicationName)

            End Try

        End If


    End Sub

    Dim cPercorsoPredefinito As String = ""
    Dim cCancellaRighe As Boolean = False
    Dim cImportAvviato As Boolean = False

    Friend Function AcquisisciDatiBilancio(vNomeFile As String, vidBilancio As Long) As Boolean

        Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(vNomeFile)
            parser.Delimiters = New String() {";"}
            parser.TextFieldType = FileIO.FieldType.Delimited

            ' Semicolons are stripped before the comparison, so a header such as "BILANCIO
            ' ABBREVIATO;;;" matches. On a mismatch nothing is deleted and False is returned.
            If Replace(parser.ReadLine, ";", "") <> "BILANCIO ABBREVIATO" Then
                MsgBox("Il file selezionato non è conforme alle specifiche richieste", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, cApplicationName)
                Return False
            End If

            If cCancellaRighe Then
                FunzionidiBase.EseguiSql("DELETE FROM BILANCI_SEMP_RIGHE WHERE ID_BILANCIO=" & vidBilancio.ToString)
                ' The flag is cleared so the deletion runs at most once for each button press.
                cCancellaRighe = False
            End If
            cImportAvviato = True

            Dim bs As New clsBILANCI_SEMP
            Dim brighe As New clsBILANCI_SEMP_RIGHE

            Dim currow() As String

            Dim prima As Boolean = True

            Dim Contalinee As Short = 2
            While Not parser.EndOfData

                lblprogressivo.Text = Contalinee.ToString & " Righe elaborate"
                ' Lets the label repaint while the loop runs on the UI thread.
                Application.DoEvents()

                currow = parser.ReadFields

                If prima Then
                    ' Leggo la prima riga che contiene l'anno
                    Dim vAnno As Short = 0
                    ' Takes the last four characters of the second field as the year. A
                    ' non-numeric ending throws, and the caller's Catch deletes any lines already
                    ' imported.
                    vAnno = CShort(Strings.Right(currow(1).ToString, 4))

                    intAnno.Value = vAnno

                    prima = False
                    Contalinee += 1
                Else
                    ' Inizio ad acquisire i dati devo iniziare dalla riga 21
                    If Contalinee >= 21 Then

                        ' One record object is reused for every row, so its fields are reset
                        ' before each insert.
                        brighe.SvuotaCampi()

                        brighe.RIGA = Contalinee
                        brighe.ID_BILANCIO = vidBilancio
                        brighe.DESCRIZIONE = currow(0)

                        ' Blank amount fields are stored as 0 instead of being converted from an
                        ' empty string.
                        If Len(Trim(currow(1))) = 0 Then
                            brighe.CORRENTE = 0
                        Else
                            brighe.CORRENTE = currow(1)

                        End If

                        If Len(Trim(currow(2))) = 0 Then
                            brighe.PRECEDENTE = 0
                        Else
                            brighe.PRECEDENTE = currow(2)
                        End If

                        If Len(Trim(currow(3))) = 0 Then
                            brighe.NOTE = ""
                        Else
                            brighe.NOTE = currow(3)
                        End If

                        ' Each data row must have at least five fields. A shorter row throws on
                        ' currow(4) and is handled by the caller's Catch.
                        If Len(Trim(currow(4))) = 0 Then
                            brighe.TAG_XBRL = ""
                        Else
                            brighe.TAG_XBRL = currow(4)
                        End If

                        brighe.Inserisci(0)
                    End If

                    Contalinee += 1

                End If

            End While
        End Using

        MsgBox("Importazione completata", MsgBoxStyle.OkOnly, cApplicationName)

        ' Clears the progress label once the whole file has been inserted.
        lblprogressivo.Text = ""
        Application.DoEvents()

        Return True

    End Function

End Class
