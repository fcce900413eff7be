''' <summary>
''' Holds one row of the PREVISIONALI_FIN_BANCA table in private fields and moves it to and from SQL
''' Server. ConnettiDati and Locate load a row by ID, Registra updates it, Inserisci adds it, and
''' Elimina deletes it together with its child rows in PREVISIONALI_FIN_BANCA_ANNI and
''' PREVISIONALI_FIN_BANCA_DATI. Edit, Nuovo and Seleziona wrap these calls in dialogs and act only
''' when the dialog's Tag is "C". Each database method opens and closes the instance's single
''' connection around one command, so the connection is closed between calls. mvarSelezionato
''' records whether the last load found a row, and Edit without an id relies on it.
''' </summary>
Public Class clsPREVISIONALI_FIN_BANCA
	Private mvarTableName As String = "PREVISIONALI_FIN_BANCA"
    Private CurrentId As Long = 0
    Private connPREVISIONALI_FIN_BANCA As New SqlClient.SqlConnection(FileConfig)
 
    ''' <summary>
    ''' Set True only when ConnettiDati reads a row. SvuotaCampi, a failed read and a cancelled
    ''' Seleziona clear it.
    ''' </summary>
    Private mvarSelezionato As Boolean = False
	Private mvarID As Long = 0
    Private mvarDESCRIZIONE As String = ""
    Private mvarID_AZIENDA As Long = 0
    Private mvarIDCODE As String = ""
    ''' <summary>
    ''' 1/1/1900 stands for "no date" here and is restored by SvuotaCampi.
    ''' </summary>
    Private mvarDATA_INIZIALE As DateTime = #1/1/1900#
    Private mvarDATA_FINALE As DateTime = #1/1/1900#
    Private mvarATTIVO As Boolean = False

    Sub ConnettiDati(ByVal vData As Long)
		Dim Comando As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString,connPREVISIONALI_FIN_BANCA)
		' Clearing first means that when no row matches, every field is left at its default.
		' Locate detects this when mvarID differs from the requested id.
		SvuotaCampi()

        connPREVISIONALI_FIN_BANCA.Open()
        Try
        ' With SingleRow, the loop body runs at most once in practice.
        Using dReader As SqlClient.SqlDataReader = Comando.ExecuteReader(CommandBehavior.SingleRow)
            Try
                Do While dReader.Read()
                    ' Each column is converted implicitly from Object. A conversion error on any
                    ' column jumps to the Catch below.
                    mvarID = dReader.Item("ID")
                    mvarDESCRIZIONE = dReader.Item("DESCRIZIONE")
                    mvarID_AZIENDA = dReader.Item("ID_AZIENDA")
                    mvarIDCODE = dReader.Item("IDCODE")
                    mvarDATA_INIZIALE = dReader.Item("DATA_INIZIALE")
                    mvarDATA_FINALE = dReader.Item("DATA_FINALE")
                    mvarATTIVO = dReader.Item("ATTIVO")
                    mvarSelezionato = True
                Loop
                Exit Try
            Catch ex As Exception
                ' Wipes a row that may be half copied, so the object never mixes new and old
                ' values.
                SvuotaCampi()
                mvarSelezionato = False
                Exit Try
            End Try
        End Using
        Finally
		' Runs even when ExecuteReader throws. Open sits outside this Try, so a failure to open
		' reaches the caller directly.
		connPREVISIONALI_FIN_BANCA.Close()
        End Try
	End Sub

    ReadOnly Property SELEZIONATO() As Boolean
        Get
            Return mvarSelezionato
        End Get
    End Property

	Property ID() As Long
        Get
            Return mvarID
        End Get
		Set(value As Long)
			mvarID = value
		End Set
	End Property

    Property DESCRIZIONE() As String
        Get
            Return mvarDESCRIZIONE
        End Get
        Set(value As String)
            mvarDESCRIZIONE = value
        End Set
    End Property

    Property ID_AZIENDA() As Long
        Get
            Return mvarID_AZIENDA
        End Get
        Set(value As Long)
            mvarID_AZIENDA = value
        End Set
    End Property

    Property IDCODE() As String
        Get
            Return mvarIDCODE
        End Get
        Set(value As String)
            mvarIDCODE = value
        End Set
    End Property

    Property DATA_INIZIALE() As DateTime
        Get
            Return mvarDATA_INIZIALE
        End Get
        Set(value As DateTime)
            mvarDATA_INIZIALE = value
        End Set
    End Property

    Property DATA_FINALE() As DateTime
        Get
            Return mvarDATA_FINALE
        End Get
        Set(value As DateTime)
            mvarDATA_FINALE = value
        End Set
    End Property

    Property ATTIVO() As Boolean
        Get
            Return mvarATTIVO
        End Get
        Set(value As Boolean)
            mvarATTIVO = value
        End Set
    End Property

	Sub SvuotaCampi()
		mvarID = 0
        mvarDESCRIZIONE = ""
        mvarID_AZIENDA = 0
        mvarIDCODE = ""
        mvarDATA_INIZIALE = #1/1/1900#
        mvarDATA_FINALE = #1/1/1900#
        mvarATTIVO = False
        mvarSelezionato = False
	End Sub

	''' <summary>
	''' Writes the six non-key fields to the row whose ID equals mvarID. If no row has that ID,
	''' nothing changes. ID_AZIENDA and IDCODE are written too, so they must hold loaded or
	''' deliberately set values before the call.
	''' </summary>
	Sub Registra()
		Dim MyComm As SqlClient.SqlCommand
		Dim MySql As String = String.Empty

		MySql = "UPDATE  " &  mvarTableName.ToString & " SET "
        MySql += "DESCRIZIONE=@colDESCRIZIONE, "
        MySql += "ID_AZIENDA=@colID_AZIENDA, "
        MySql += "IDCODE=@colIDCODE, "
        MySql += "DATA_INIZIALE=@colDATA_INIZIALE, "
        MySql += "DATA_FINALE=@colDATA_FINALE, "
        MySql += "ATTIVO=@colATTIVO "
        MySql += "WHERE ID=" & mvarID.ToString

        MyComm = New SqlClient.SqlCommand()
        MyComm.Connection = connPREVISIONALI_FIN_BANCA
        MyComm.CommandType = CommandType.Text
        MyComm.CommandText = MySql

        With MyComm
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colDATA_INIZIALE", mvarDATA_INIZIALE)
            .Parameters.AddWithValue("@colDATA_FINALE", mvarDATA_FINALE)
            .Parameters.AddWithValue("@colATTIVO", mvarATTIVO)
        End With
        Try
            connPREVISIONALI_FIN_BANCA.Open()
            MyComm.ExecuteNonQuery()
            connPREVISIONALI_FIN_BANCA.Close()
        Catch ex As Exception
            ' The error is only shown, not rethrown, so the caller cannot tell whether the update
            ' happened.
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        Finally
            ' Closing a SqlConnection that is already closed does nothing, so the second Close
            ' after a successful run is harmless.
            connPREVISIONALI_FIN_BANCA.Close()
        End Try
	End Sub

    ''' <summary>
    ''' Returns True only when the loaded ID equals vId. With vId = 0 and no row found, mvarID stays
    ''' 0 after the clear, so 0 = 0 returns True with every field at its default.
    ''' </summary>
    Friend Function Locate(vId As Long) As Boolean
        ConnettiDati(vId)
        'Se i campi sono stati riempiti allora ritorno True
        If mvarID = vId Then
            CurrentId = vId
            Return True
        Else
            CurrentId = 0
            SvuotaCampi()
            mvarSelezionato = False
            Return False
        End If
    End Function

    ''' <summary>
    ''' With Vid = 0 the key comes from xSys.GetNextTicket(0). On success mvarID becomes the new key
    ''' and is returned. On error it returns 0 and mvarID is unchanged. mvarSelezionato is not
    ''' touched.
    ''' </summary>
    Friend Function Inserisci(Optional Vid As Long = 0) As Long
        Dim MyComm As SqlClient.SqlCommand
        Dim MySql As String = String.Empty

        If Vid = 0 Then
            Vid = xSys.GetNextTicket(0)
        End If

        MySql = "INSERT INTO " &  mvarTableName.ToString & " (" &
                "[ID], " &
                "[DESCRIZIONE], " &
                "[ID_AZIENDA], " &
                "[IDCODE], " &
                "[DATA_INIZIALE], " &
                "[DATA_FINALE], " &
                "[ATTIVO]) "
        MySql += " VALUES " &
                "(@colID, " &
                "@colDESCRIZIONE, " &
                "@colID_AZIENDA, " &
                "@colIDCODE, " &
                "@colDATA_INIZIALE, " &
                "@colDATA_FINALE, " &
                "@colATTIVO) "
        MyComm = New SqlClient.SqlCommand()
        MyComm.Connection = connPREVISIONALI_FIN_BANCA
        MyComm.CommandType = CommandType.Text
        MyComm.CommandText = MySql

        With MyComm
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colDATA_INIZIALE", mvarDATA_INIZIALE)
            .Parameters.AddWithValue("@colDATA_FINALE", mvarDATA_FINALE)
            .Parameters.AddWithValue("@colATTIVO", mvarATTIVO)
        End With
        Try
            connPREVISIONALI_FIN_BANCA.Open()
            MyComm.ExecuteNonQuery()
            connPREVISIONALI_FIN_BANCA.Close()
            mvarId = Vid
            Return mvarId
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Return 0
        Finally
            connPREVISIONALI_FIN_BANCA.Close()
        End Try
    End Function

    ''' <summary>
    ''' With cId &gt; 0 it loads that row; otherwise it needs an earlier successful load. Only the
    ''' four values shown in the dialog are edited.
    ''' </summary>
    Friend Function Edit(Optional cId As Long = 0) As Boolean
        If cId > 0 Then
            If Not Locate(cId) Then Return False
        Else
            If mvarSelezionato = False Then Return False
        End If
        Using frmSel As New frmEditPrevFinanziamentoBancario
            frmSel.DESCRIZIONE = mvarDESCRIZIONE
            frmSel.DATA_INIZIALE = mvarDATA_INIZIALE
            frmSel.DATA_FINALE = mvarDATA_FINALE
            frmSel.ATTIVO = mvarATTIVO
            frmSel.ShowDialog()
            If frmSel.Tag Is "C" Then
                ' Reloading before copying the dialog values means Registra writes ID_AZIENDA and
                ' IDCODE as stored in the database, and any other unsaved field changes are
                ' dropped.
                Locate(mvarId)
                With frmSel
                    mvarDESCRIZIONE = .DESCRIZIONE
                    mvarDATA_INIZIALE = .DATA_INIZIALE
                    mvarDATA_FINALE = .DATA_FINALE
                    mvarATTIVO = .ATTIVO
                End With
                Me.Registra()
                Return True
            Else
                Return False
            End If
        End Using
    End Function

    ''' <summary>
    ''' The dialog opens empty. On confirmation, ID_AZIENDA and IDCODE come from the arguments and
    ''' Inserisci is called without an id, so a new key is always generated. It returns that key, or
    ''' 0 on cancel or insert error.
    ''' </summary>
    Friend Function Nuovo(vIdAzienda As Long, vIdCode As String) As Long
        Using frmSel As New frmEditPrevFinanziamentoBancario
            frmSel.ShowDialog()
            If frmSel.Tag Is "C" Then
                With frmSel
                    mvarDESCRIZIONE = .DESCRIZIONE
                    mvarID_AZIENDA = vIdAzienda
                    mvarIDCODE = vIdCode
                    mvarDATA_INIZIALE = .DATA_INIZIALE
                    mvarDATA_FINALE = .DATA_FINALE
                    mvarATTIVO = .ATTIVO
                End With
                Return Me.Inserisci()
            Else
                Return 0
            End If
        End Using
    End Function

    ''' <summary>
    ''' An xid of 0 does nothing. The fields are cleared even when xid is not the loaded row. The
    ''' child tables spell the parent column differently (ID_PREVISIONALI_ in ANNI, ID_PREVISIONALE_
    ''' in DATI), and each statement must keep its own spelling.
    ''' </summary>
    Sub Elimina(xid As Long)
        CurrentId = xid
        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
            EseguiSql("DELETE FROM PREVISIONALI_FIN_BANCA_ANNI WHERE ID_PREVISIONALI_FIN_BANCA=" & xid.ToString)
            EseguiSql("DELETE FROM PREVISIONALI_FIN_BANCA_DATI WHERE ID_PREVISIONALE_FIN_BANCA=" & xid.ToString)
        End If
    End Sub

    ''' <summary>
    ''' No return type is declared, so the function returns Object holding True or False. The year
    ''' box starts at the current year.
    ''' </summary>
    Friend Function NuoviAnni(vIdAzienda As Long, vIdFinanziamento As Long)
        NuoviAnni = False
        Using frmSel As New frmNuoviPrevisionali
            frmSel.Text = "Inserimento anni"
            frmSel.intANNO.Value = Now.Year
            frmSel.ShowDialog()
            If frmSel.Tag Is "C" Then
                Dim vAnno As Short = CShort(frmSel.intANNO.Value)
                Dim vNumeroAnni As Short = frmSel.NumeroAnni.Value
                GeneraAnni(vIdAzienda, vIdFinanziamento, vAnno, vNumeroAnni)
                Return True
            Else
                Return False
            End If
        End Using
    End Function

    ''' <summary>
    ''' Covers vNumeroAnni consecutive years: a start A with count 3 gives A, A+1 and A+2, and a
    ''' count of 0 runs no pass. Years that already exist for this company and parent are skipped.
    ''' The single xAnno is cleared before each insert so no earlier key or value carries over.
    ''' </summary>
    Sub GeneraAnni(vIdAzienda As Long, vIdFinanziamento As Long, vAnnoIniziale As Short, vNumeroAnni As Short)
        Dim xAnno As New clsPREVISIONALI_FIN_BANCA_ANNI
        For vAnno As Integer = vAnnoIniziale To (vAnnoIniziale + vNumeroAnni) - 1
            If VerificaEsistenzaSQL("SELECT ID FROM PREVISIONALI_FIN_BANCA_ANNI WHERE ID_AZIENDA=" & vIdAzienda.ToString & " AND ID_PREVISIONALI_FIN_BANCA=" & vIdFinanziamento.ToString & " AND ANNO=" & vAnno.ToString) = False Then
                xAnno.SvuotaCampi()
                xAnno.ID_PREVISIONALI_FIN_BANCA = vIdFinanziamento
                xAnno.ID_AZIENDA = vIdAzienda
                xAnno.IDCODE = xAppIDCODE
                xAnno.ANNO = vAnno
                xAnno.Inserisci()
            End If
        Next
    End Sub

    ''' <summary>
    ''' On cancel only mvarSelezionato is cleared, and the previously loaded field values stay. The
    ''' form is disposed explicitly because it is not in a Using block.
    ''' </summary>
    Sub Seleziona(vIdAzienda As Long)
        Dim xFRM As New frmSelezionaFINANZIAMENTO_BANCA
        xFRM.ID_AZIENDA = vIdAzienda
        xFRM.ShowDialog()
        If xFRM.Tag Is "C" Then
            Me.ConnettiDati(xFRM.Id)
        Else
            mvarSelezionato = False
        End If
        xFRM.Dispose()
    End Sub

    ''' <summary>
    ''' Works on separate instances, so this object's own fields are untouched. The copy keeps the
    ''' source IDCODE and only ID_AZIENDA changes.
    ''' </summary>
    Public Sub Duplica(ByVal vId As Long, vIdAziendaDestinazione As Long)
        Dim xPREV As New clsPREVISIONALI_FIN_BANCA
        Dim xPREV_ANNI As New clsPREVISIONALI_FIN_BANCA_ANNI
        Dim xPREV_DATI As New clsPREVISIONALI_FIN_BANCA_DATI
        Dim tmpTable As New DataTable()
        Dim Riga As DataRow
        Dim vNewId As Long

        xPREV.Locate(vId)
        xPREV.ID_AZIENDA = vIdAziendaDestinazione
        vNewId = xPREV.Inserisci()

        tmpTable.Clear()
        RiempiDataTable(tmpTable, "SELECT ID FROM dbo.PREVISIONALI_FIN_BANCA_ANNI WHERE ID_PREVISIONALI_FIN_BANCA=" & vId.ToString)
        For Each Riga In tmpTable.Rows
            ' Locate reloads every field for each child row, so values from the previous row
            ' cannot leak into the next insert. Inserisci then gives the copy a new key under
            ' vNewId.
            xPREV_ANNI.Locate(Riga("ID"))
            xPREV_ANNI.ID_AZIENDA = vIdAziendaDestinazione
            xPREV_ANNI.ID_PREVISIONALI_FIN_BANCA = vNewId
            xPREV_ANNI.Inserisci()
        Next

        tmpTable.Clear()
        RiempiDataTable(tmpTable, "SELECT ID FROM dbo.PREVISIONALI_FIN_BANCA_DATI WHERE ID_PREVISIONALE_FIN_BANCA=" & vId.ToString)
        For Each Riga In tmpTable.Rows
            xPREV_DATI.Locate(Riga("ID"))
            xPREV_DATI.ID_AZIENDA = vIdAziendaDestinazione
            xPREV_DATI.ID_PREVISIONALE_FIN_BANCA = vNewId
            xPREV_DATI.Inserisci()
        Next
        tmpTable.Clear()
    End Sub

End Class
