''' <summary>
''' Holds one row of PREVISIONALI_FIN_BANCA_ANNI: a single year under a parent record, referenced
''' through ID_PREVISIONALI_FIN_BANCA, with two Decimal totals. It uses the same load, update and
''' insert pattern as the parent class. ConnettiDati and Locate read by ID, Registra writes the
''' non-key columns back, and Inserisci adds a row with a generated or given key, each through the
''' instance's own connection opened per command. Elimina reads the row first, because deleting it
''' must also remove the PREVISIONALI_FIN_BANCA_DATI rows for the same parent and year. Edit hands
''' the row id to a dialog, then re-reads the row and writes it back.
''' </summary>
Public Class clsPREVISIONALI_FIN_BANCA_ANNI
	Private mvarTableName As String = "PREVISIONALI_FIN_BANCA_ANNI"
    Private CurrentId As Long = 0
    ''' <summary>
    ''' One connection per instance, opened and closed around each single command.
    ''' </summary>
    Private connPREVISIONALI_FIN_BANCA_ANNI As New SqlClient.SqlConnection(FileConfig)

    Private mvarSelezionato As Boolean = False
	Private mvarID As Long = 0
    Private mvarID_PREVISIONALI_FIN_BANCA As Long = 0
    Private mvarID_AZIENDA As Long = 0
    Private mvarANNO As Short = 0
    Private mvarIDCODE As String = ""
    Private mvarTOT_QUOTA_CAPITALE As Decimal = 0
    Private mvarTOT_ONERI_FINANZIARI As Decimal = 0
    Sub ConnettiDati(ByVal vData As Long)
        Dim Comando As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connPREVISIONALI_FIN_BANCA_ANNI)
        ' Clearing first leaves the defaults in place when no row matches, which Locate relies on.
        SvuotaCampi()

        connPREVISIONALI_FIN_BANCA_ANNI.Open()
        Try
        Using dReader As SqlClient.SqlDataReader = Comando.ExecuteReader(CommandBehavior.SingleRow)
            Try
                Do While dReader.Read()
                    mvarID = dReader.Item("ID")
                    mvarID_PREVISIONALI_FIN_BANCA = dReader.Item("ID_PREVISIONALI_FIN_BANCA")
                    mvarID_AZIENDA = dReader.Item("ID_AZIENDA")
                    ' ANNO is assigned to a Short field. A column value that cannot convert lands
                    ' in the Catch below and empties the object.
                    mvarANNO = dReader.Item("ANNO")
                    mvarIDCODE = dReader.Item("IDCODE")
                    mvarTOT_QUOTA_CAPITALE = dReader.Item("TOT_QUOTA_CAPITALE")
                    mvarTOT_ONERI_FINANZIARI = dReader.Item("TOT_ONERI_FINANZIARI")
                    mvarSelezionato = True
                Loop
                Exit Try
            Catch ex As Exception
                ' A failed read never leaves a partly filled row. mvarSelezionato ends False.
                SvuotaCampi()
                mvarSelezionato = False
                Exit Try
            End Try
        End Using
        Finally
            connPREVISIONALI_FIN_BANCA_ANNI.Close()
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

    Property ID_PREVISIONALI_FIN_BANCA() As Long
        Get
            Return mvarID_PREVISIONALI_FIN_BANCA
        End Get
        Set(value As Long)
            mvarID_PREVISIONALI_FIN_BANCA = value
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

    Property ANNO() As Short
        Get
            Return mvarANNO
        End Get
        Set(value As Short)
            mvarANNO = value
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

    Property TOT_QUOTA_CAPITALE() As Decimal
        Get
            Return mvarTOT_QUOTA_CAPITALE
        End Get
        Set(value As Decimal)
            mvarTOT_QUOTA_CAPITALE = value
        End Set
    End Property

    Property TOT_ONERI_FINANZIARI() As Decimal
        Get
            Return mvarTOT_ONERI_FINANZIARI
        End Get
        Set(value As Decimal)
            mvarTOT_ONERI_FINANZIARI = value
        End Set
    End Property

    Sub SvuotaCampi()
        mvarID = 0
        mvarID_PREVISIONALI_FIN_BANCA = 0
        mvarID_AZIENDA = 0
        mvarANNO = 0
        mvarIDCODE = ""
        mvarTOT_QUOTA_CAPITALE = 0
        mvarTOT_ONERI_FINANZIARI = 0
        mvarSelezionato = False
    End Sub

    ''' <summary>
    ''' Updates every non-key column of the row with ID = mvarID, including the parent link. A
    ''' caller that has not loaded the row first overwrites it with defaults.
    ''' </summary>
    Sub Registra()
        Dim MyComm As SqlClient.SqlCommand
        Dim MySql As String = String.Empty

        MySql = "UPDATE  " & mvarTableName.ToString & " SET "
        MySql += "ID_PREVISIONALI_FIN_BANCA=@colID_PREVISIONALI_FIN_BANCA, "
        MySql += "ID_AZIENDA=@colID_AZIENDA, "
        MySql += "ANNO=@colANNO, "
        MySql += "IDCODE=@colIDCODE, "
        MySql += "TOT_QUOTA_CAPITALE=@colTOT_QUOTA_CAPITALE, "
        MySql += "TOT_ONERI_FINANZIARI=@colTOT_ONERI_FINANZIARI "
        MySql += "WHERE ID=" & mvarID.ToString

        MyComm = New SqlClient.SqlCommand()
        MyComm.Connection = connPREVISIONALI_FIN_BANCA_ANNI
        MyComm.CommandType = CommandType.Text
        MyComm.CommandText = MySql

        With MyComm
            .Parameters.AddWithValue("@colID_PREVISIONALI_FIN_BANCA", mvarID_PREVISIONALI_FIN_BANCA)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colANNO", mvarANNO)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colTOT_QUOTA_CAPITALE", mvarTOT_QUOTA_CAPITALE)
            .Parameters.AddWithValue("@colTOT_ONERI_FINANZIARI", mvarTOT_ONERI_FINANZIARI)
        End With
        Try
            connPREVISIONALI_FIN_BANCA_ANNI.Open()
            MyComm.ExecuteNonQuery()
            connPREVISIONALI_FIN_BANCA_ANNI.Close()
        Catch ex As Exception
            ' Closes before the modal message box, so the connection is not held open while the
            ' box waits. There is no Finally, so this Catch is the only close on failure.
            connPREVISIONALI_FIN_BANCA_ANNI.Close()
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        End Try
    End Sub

    ''' <summary>
    ''' Same check as the parent class. vId = 0 with no matching row still returns True, because
    ''' mvarID stays 0.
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
    ''' With Vid = 0 the key comes from xSys.GetNextTicket(0). Returns the new key and stores it in
    ''' mvarID, or returns 0 after showing the error.
    ''' </summary>
    Friend Function Inserisci(Optional Vid As Long = 0) As Long
        Dim MyComm As SqlClient.SqlCommand
        Dim MySql As String = String.Empty

        If Vid = 0 Then
            Vid = xSys.GetNextTicket(0)
        End If

        MySql = "INSERT INTO " & mvarTableName.ToString & " (" &
                "[ID], " &
                "[ID_PREVISIONALI_FIN_BANCA], " &
                "[ID_AZIENDA], " &
                "[ANNO], " &
                "[IDCODE], " &
                "[TOT_QUOTA_CAPITALE], " &
                "[TOT_ONERI_FINANZIARI]) "
        MySql += " VALUES " &
                "(@colID, " &
                "@colID_PREVISIONALI_FIN_BANCA, " &
                "@colID_AZIENDA, " &
                "@colANNO, " &
                "@colIDCODE, " &
                "@colTOT_QUOTA_CAPITALE, " &
                "@colTOT_ONERI_FINANZIARI) "
        MyComm = New SqlClient.SqlCommand()
        MyComm.Connection = connPREVISIONALI_FIN_BANCA_ANNI
        MyComm.CommandType = CommandType.Text
        MyComm.CommandText = MySql

        With MyComm
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colID_PREVISIONALI_FIN_BANCA", mvarID_PREVISIONALI_FIN_BANCA)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colANNO", mvarANNO)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colTOT_QUOTA_CAPITALE", mvarTOT_QUOTA_CAPITALE)
            .Parameters.AddWithValue("@colTOT_ONERI_FINANZIARI", mvarTOT_ONERI_FINANZIARI)
        End With
        Try
            connPREVISIONALI_FIN_BANCA_ANNI.Open()
            MyComm.ExecuteNonQuery()
            connPREVISIONALI_FIN_BANCA_ANNI.Close()
            mvarId = Vid
            Return mvarId
        Catch ex As Exception
            ' Closing in the Catch matters because the Try's own Close is skipped when
            ' ExecuteNonQuery throws.
            connPREVISIONALI_FIN_BANCA_ANNI.Close()
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Zero, or an id that Locate cannot find, deletes nothing. The row is loaded first so its year
    ''' and parent can be read before the fields are cleared.
    ''' </summary>
    Sub Elimina(xid As Long)
        CurrentId = xid
        If CurrentId <> 0 Then
            If Not Locate(xid) Then Exit Sub

            ' These copies survive the SvuotaCampi below. For example, parent 50 and ANNO 3 delete
            ' only the DATI rows with that parent and ANNO = 3.
            Dim vANNO As Short = mvarANNO
            Dim vID_PREVISIONALI_FIN_BANCA As Long = mvarID_PREVISIONALI_FIN_BANCA

            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()

            ' The DATI table names its parent column ID_PREVISIONALE_FIN_BANCA, unlike this
            ' table's ID_PREVISIONALI_FIN_BANCA.
            EseguiSql("DELETE FROM PREVISIONALI_FIN_BANCA_DATI WHERE ID_PREVISIONALE_FIN_BANCA=" & vID_PREVISIONALI_FIN_BANCA.ToString & " AND ANNO=" & vANNO.ToString)
        End If
    End Sub

    ''' <summary>
    ''' The result of this first Locate is ignored, and the dialog receives only the id.
    ''' </summary>
    Friend Function Edit(ByVal vIdAnno As Long) As Boolean
        Locate(vIdAnno)
        Using frmSel As New frmEditRigaFinanziamento
            frmSel.ID_ANNO = vIdAnno
            frmSel.ShowDialog()
            If frmSel.Tag Is "C" Then
                ' Nothing between this re-read and Registra changes the fields, so Registra writes
                ' back exactly the values just read from the database.
                Locate(mvarID)
                Registra()
                Return True

            Else
                Return False
            End If
        End Using
    End Function
End Class
