''' <summary>
''' Holds one row of the LICENZE table in private fields and moves it between the database, edit
''' dialogs and license checks. ConnettiDati and Locate load a row by ID into the fields. Registra
''' writes the fields back to the row whose ID is mvarID, and Inserisci adds a new row from them.
''' Edit, Nuovo and Seleziona drive these steps through forms that report confirmation with Tag "C".
''' LocateIdCode finds a row by IDCODE, and VerificaLicenza and VerificaPermessoAccesso read the
''' fields afterwards, so their answers depend on that lookup running first. All methods share one
''' connection that each opens and closes around its own command.
''' </summary>
Public Class clsLICENZE
    'Classe per la connessione ai dati della tabella LICENZE

    Private mvarTableName As String = "LICENZE"
    ''' <summary>
    ''' Set by Locate, to the found ID or to 0, and by Elimina, to the ID being deleted.
    ''' </summary>
    Private CurrentId As Long = 0
    ''' <summary>
    ''' One connection is built from the FileConfig connection string and shared by every method,
    ''' and each method opens and closes it around one command, so calls on the same instance must
    ''' not overlap.
    ''' </summary>
    Private connLICENZE As New SqlClient.SqlConnection(FileConfig)

    ''' <summary>
    ''' True only after ConnettiDati has read a row, and every clearing path sets it back to False.
    ''' </summary>
    Private mvarSelezionato As Boolean = False
    Private mvarID As Long = 0
    Private mvarIDCODE As String = ""
    ''' <summary>
    ''' 1/1/1900 is the empty value for both dates, and SvuotaCampi restores it.
    ''' </summary>
    Private mvarSCADENZA As DateTime = #1/1/1900#
    Private mvarSCADUTO As Boolean = False
    Private mvarUTENZA As String = ""
    Private mvarVERSIONE As String = ""
    Private mvarDATA As DateTime = #1/1/1900#
    Private mvarAUTH_IDCODE As String = ""
    Private mvarAUTH_UTENZA As String = ""
    Private mvarACC_Q As Boolean = False
    Private mvarCODICEGUID As String = ""

    ''' <summary>
    ''' Loads the row whose ID equals vData into the fields. The fields are cleared first, so when
    ''' no row matches they stay empty and SELEZIONATO stays False. SingleRow limits the reader to
    ''' at most one row.
    ''' </summary>
    Public Sub ConnettiDati(ByVal vData As Long)
        Dim cmdSQL As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connLICENZE)
        SvuotaCampi()
        connLICENZE.Open()
        Using reader As SqlClient.SqlDataReader = _
            cmdSQL.ExecuteReader(CommandBehavior.SingleRow)
            ' Only reading the fields is guarded here. A failed cast, for example a NULL in any
            ' column but CODICEGUID, clears everything and leaves the record unselected.
            Try
                ' Read fields 
                Do While reader.Read()
                    mvarID = reader("ID")
                    mvarIDCODE = reader("IDCODE")
                    mvarSCADENZA = reader("SCADENZA")
                    mvarSCADUTO = reader("SCADUTO")
                    mvarUTENZA = reader("UTENZA")
                    mvarVERSIONE = reader("VERSIONE")
                    mvarDATA = reader("DATA")
                    mvarAUTH_IDCODE = reader("AUTH_IDCODE")
                    mvarAUTH_UTENZA = reader("AUTH_UTENZA")
                    mvarACC_Q = reader("ACC_Q")
                    ' CODICEGUID is the only column read here that may be NULL, and a NULL becomes
                    ' an empty string.
                    mvarCODICEGUID = IIf(IsDBNull(reader("CODICEGUID")), "", reader("CODICEGUID"))
                    mvarSelezionato = True
                Loop
            Catch ex As Exception
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        connLICENZE.Close()
    End Sub

    Public ReadOnly Property SELEZIONATO() As Boolean
        Get
            SELEZIONATO = mvarSelezionato
        End Get
    End Property

    Public Property [ID]() As Long
        Get
            [ID] = mvarID
        End Get
        Set(ByVal Value As Long)
            mvarID = Value
        End Set
    End Property

    Public Property [CODICEGUID]() As String
        Get
            [CODICEGUID] = mvarCODICEGUID
        End Get
        Set(ByVal Value As String)
            mvarCODICEGUID = Value
        End Set
    End Property

    Public Property [ACC_Q]() As Boolean
        Get
            [ACC_Q] = mvarACC_Q
        End Get
        Set(ByVal Value As Boolean)
            mvarACC_Q = Value
        End Set
    End Property

    Public Property [IDCODE]() As String
        Get
            [IDCODE] = mvarIDCODE
        End Get
        Set(ByVal Value As String)
            mvarIDCODE = Value
        End Set
    End Property

    Public Property [SCADENZA]() As DateTime
        Get
            [SCADENZA] = mvarSCADENZA
        End Get
        Set(ByVal Value As DateTime)
            mvarSCADENZA = Value
        End Set
    End Property

    Public Property [SCADUTO]() As Boolean
        Get
            [SCADUTO] = mvarSCADUTO
        End Get
        Set(ByVal Value As Boolean)
            mvarSCADUTO = Value
        End Set
    End Property

    Public Property [UTENZA]() As String
        Get
            [UTENZA] = mvarUTENZA
        End Get
        Set(ByVal Value As String)
            mvarUTENZA = Value
        End Set
    End Property

    Public Property [VERSIONE]() As String
        Get
            [VERSIONE] = mvarVERSIONE
        End Get
        Set(ByVal Value As String)
            mvarVERSIONE = Value
        End Set
    End Property

    Public Property [DATA]() As DateTime
        Get
            [DATA] = mvarDATA
        End Get
        Set(ByVal Value As DateTime)
            mvarDATA = Value
        End Set
    End Property

    Public Property [AUTH_IDCODE]() As String
        Get
            [AUTH_IDCODE] = mvarAUTH_IDCODE
        End Get
        Set(ByVal Value As String)
            mvarAUTH_IDCODE = Value
        End Set
    End Property

    Public Property [AUTH_UTENZA]() As String
        Get
            [AUTH_UTENZA] = mvarAUTH_UTENZA
        End Get
        Set(ByVal Value As String)
            mvarAUTH_UTENZA = Value
        End Set
    End Property

    ''' <summary>
    ''' Resets every field to its empty value (0, "", False, 1/1/1900) and unselects the record. It
    ''' runs before each load and after failed lookups and deletes.
    ''' </summary>
    Public Sub SvuotaCampi()
        mvarID = 0
        mvarIDCODE = ""
        mvarSCADENZA = #1/1/1900#
        mvarSCADUTO = False
        mvarUTENZA = ""
        mvarVERSIONE = ""
        mvarDATA = #1/1/1900#
        mvarAUTH_IDCODE = ""
        mvarAUTH_UTENZA = ""
        mvarACC_Q = False
        mvarCODICEGUID = ""
        mvarSelezionato = False
    End Sub
    ''' <summary>
    ''' Writes every field except ID back to the row whose ID is mvarID, so a row must be loaded, or
    ''' ID set, first. With no matching row nothing changes. Errors are shown in a message box and
    ''' are not passed to the caller.
    ''' </summary>
    Public Sub Registra()
        Dim sSQL As String = String.Empty
        sSQL = sSQL + "UPDATE  " + mvarTableName.ToString + " " + _
          "SET IDCODE=@colIDCODE, SCADENZA=@colSCADENZA, SCADUTO=@colSCADUTO, UTENZA=@colUTENZA, " + _
          "VERSIONE=@colVERSIONE, DATA=@colDATA, AUTH_IDCODE=@colAUTH_IDCODE, AUTH_UTENZA=@colAUTH_UTENZA, " + _
          "ACC_Q=@colACC_Q, CODICEGUID=@colCODICEGUID WHERE ID=" & mvarID.ToString
        Dim cmdSQL As New SqlClient.SqlCommand
        cmdSQL.Connection = connLICENZE
        cmdSQL.CommandType = CommandType.Text
        cmdSQL.CommandText = sSQL
        With cmdSQL

            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colSCADENZA", mvarSCADENZA)
            .Parameters.AddWithValue("@colSCADUTO", mvarSCADUTO)
            .Parameters.AddWithValue("@colUTENZA", mvarUTENZA)
            .Parameters.AddWithValue("@colVERSIONE", mvarVERSIONE)
            .Parameters.AddWithValue("@colDATA", mvarDATA)
            .Parameters.AddWithValue("@colAUTH_IDCODE", mvarAUTH_IDCODE)
            .Parameters.AddWithValue("@colAUTH_UTENZA", mvarAUTH_UTENZA)
            .Parameters.AddWithValue("@colACC_Q", mvarACC_Q)
            .Parameters.AddWithValue("@colCODICEGUID", mvarCODICEGUID)
        End With
        Try
            connLICENZE.Open()
            cmdSQL.ExecuteNonQuery()
            connLICENZE.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
        End Try
    End Sub

    ''' <summary>
    ''' Loads a row and judges success by whether the loaded ID equals vId. Example: Locate(42) with
    ''' no row clears the fields, leaving mvarID at 0; since 0 &lt;&gt; 42, it returns False and
    ''' sets CurrentId to 0.
    ''' </summary>
    Friend Function Locate(vId As Long) As Boolean
        ConnettiDati(vId)
        If mvarID = vId Then
            CurrentId = vId
            Locate = True
        Else
            CurrentId = 0
            SvuotaCampi()
            mvarSelezionato = False
            Locate = False
        End If
    End Function

    ''' <summary>
    ''' Inserts the current field values as a new row and returns its ID, or returns 0 after showing
    ''' the error. When Vid is 0, the ID comes from xSys.GetNextTicket(0).
    ''' </summary>
    Friend Function Inserisci(Optional Vid As Long = 0) As Long
        If Vid = 0 Then Vid = xSys.GetNextTicket(0)
        Dim sSQL As String = String.Empty
        sSQL = sSQL + "INSERT INTO " + mvarTableName.ToString + " " + _
            "([ID], [IDCODE], [SCADENZA], [SCADUTO], [UTENZA], [VERSIONE], [DATA], " + _
            "[AUTH_IDCODE], [AUTH_UTENZA], [ACC_Q], [CODICEGUID])" + _
            " "
        sSQL = sSQL + " VALUES (@colID, @colIDCODE, @colSCADENZA, @colSCADUTO, @colUTENZA, " + _
            "@colVERSIONE, @colDATA, @colAUTH_IDCODE, @colAUTH_UTENZA, @colACC_Q, @colCODICEGUID) "
        Dim cmdSQL As New SqlClient.SqlCommand
        cmdSQL.Connection = connLICENZE
        cmdSQL.CommandType = CommandType.Text
        cmdSQL.CommandText = sSQL
        With cmdSQL
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colSCADENZA", mvarSCADENZA)
            .Parameters.AddWithValue("@colSCADUTO", mvarSCADUTO)
            .Parameters.AddWithValue("@colUTENZA", mvarUTENZA)
            .Parameters.AddWithValue("@colVERSIONE", mvarVERSIONE)
            .Parameters.AddWithValue("@colDATA", mvarDATA)
            .Parameters.AddWithValue("@colAUTH_IDCODE", mvarAUTH_IDCODE)
            .Parameters.AddWithValue("@colAUTH_UTENZA", mvarAUTH_UTENZA)
            .Parameters.AddWithValue("@colACC_Q", mvarACC_Q)
            .Parameters.AddWithValue("@colCODICEGUID", mvarCODICEGUID)
        End With
        Try
            connLICENZE.Open()
            cmdSQL.ExecuteNonQuery()
            connLICENZE.Close()
            ' Reloads the new row so the fields hold what the database stored and mvarID confirms
            ' the insert. An error in this reload also ends in the Catch and returns 0.
            ConnettiDati(Vid)
            Return mvarID
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Deletes the row with ID xid, and an xid of 0 does nothing. The optional cloud removal uses
    ''' the IDCODE currently loaded, not one read for xid, so the matching record should be loaded
    ''' before calling.
    ''' </summary>
    Public Sub Elimina(xid As Long)

        CurrentId = xid
        If CurrentId <> 0 Then
            ' DefaultButton2 makes No the preselected answer.
            If MsgBox("Eliminare da cloud ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, cApplicationName) = MsgBoxResult.Yes Then
                Dim eliminaDati As New frmRimuoviDaCloud
                eliminaDati.txtIDCODE.Text = mvarIDCODE
                eliminaDati.EliminaDati()
                eliminaDati.Close()
            End If

            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
            MsgBox("Eliminato")
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a license in frmLicenze. Tag "C" means confirmed and loads the chosen Id;
    ''' any other outcome unselects the record.
    ''' </summary>
    Public Sub Seleziona(Optional vIdPrecedente As Long = 0)

        Dim f As New frmLicenze
        f.ShowDialog()
        If f.Tag Is "C" Then
            ConnettiDati(f.Id)
        Else
            mvarSelezionato = False
        End If

    End Sub

    ''' <summary>
    ''' Edits a license through frmEditLicenza. With cId above 0 that row is loaded first. Without
    ''' cId, the record already loaded is edited, and if none is loaded the function returns False.
    ''' </summary>
    Friend Function Edit(Optional cId As Long = 0) As Boolean
        If cId > 0 Then
            Locate(cId)
        ElseIf Not mvarSelezionato Then
            Return False
        End If
        Using frmMyEditLicenza = New frmEditLicenza
            With frmMyEditLicenza
                .IDCODE = Me.IDCODE
                .SCADENZA = Me.SCADENZA
                .SCADUTO = Me.SCADUTO
                .UTENZA = Me.UTENZA
                ' The two AUTH values are trimmed before they are shown in the form.
                .AUTH_IDCODE = Trim(Me.AUTH_IDCODE)
                .AUTH_UTENZA = Trim(Me.AUTH_UTENZA)
                .ShowDialog()
                If .Tag Is "C" Then
                    ' Reloading just before copying the edits back means the columns the form does
                    ' not show (VERSIONE, DATA, ACC_Q, CODICEGUID) are written back with their
                    ' current database values.
                    Me.Locate(mvarID)
                    With frmMyEditLicenza
                        Me.IDCODE = .IDCODE
                        Me.SCADENZA = .SCADENZA
                        Me.SCADUTO = .SCADUTO
                        Me.UTENZA = .UTENZA
                        Me.AUTH_IDCODE = .AUTH_IDCODE
                        Me.AUTH_UTENZA = .AUTH_UTENZA
                    End With
                    Registra()
                    Return True
                Else
                    Return False
                End If
            End With
        End Using
    End Function

    ''' <summary>
    ''' Creates a license from frmEditLicenza with IDCODE editable and returns the new ID. It
    ''' returns 0 when the dialog is not confirmed or the insert fails. Columns not on the form are
    ''' inserted with whatever values this object already holds.
    ''' </summary>
    Friend Function Nuovo() As Long
        Using frmMyEditLicenza = New frmEditLicenza
            With frmMyEditLicenza
                .txtIDCODE.Properties.ReadOnly = False
                .ShowDialog()
                If .Tag Is "C" Then
                    With frmMyEditLicenza
                        Me.IDCODE = .IDCODE
                        Me.SCADENZA = .SCADENZA
                        Me.SCADUTO = .SCADUTO
                        Me.UTENZA = .UTENZA
                        Me.AUTH_IDCODE = .AUTH_IDCODE
                        Me.AUTH_UTENZA = .AUTH_UTENZA
                    End With
                    Return Inserisci()
                Else
                    Return 0
                End If
            End With
        End Using
    End Function

    ''' <summary>
    ''' Loads the license whose IDCODE equals vIdCode. If the LICENZE table or the code is missing,
    ''' it returns False without touching the fields. Otherwise it reads the row's ID and lets
    ''' Locate do the load.
    ''' </summary>
    Public Function LocateIdCode(vIdCode As String) As Boolean
        If Not VerificaEsistenzaTabella("LICENZE") Then Return False
        If VerificaEsistenza("LICENZE", "IDCODE", vIdCode) Then
            Dim dt As New DataTable
            ' Single quotes are doubled to keep the value inside the literal, so AB'C becomes
            ' AB''C. If several rows share the code, the first row returned is used.
            RiempiDataTable(dt, "SELECT ID FROM LICENZE WHERE IDCODE='" & Replace(vIdCode, "'", "''") & "'")
            With dt.Rows(0)
                ' Il record esiste
                If Locate(.Item("ID")) Then
                    LocateIdCode = True
                Else
                    LocateIdCode = False
                End If
            End With
        Else
            LocateIdCode = False
        End If
    End Function

    ''' <summary>
    ''' A license counts as valid only when it is found, is not flagged SCADUTO, and has a SCADENZA
    ''' later than today's midnight. Example: a SCADENZA of tomorrow gives True, while a SCADENZA of
    ''' today at 00:00 is not greater than Now.Date and gives False.
    ''' </summary>
    Friend Function VerificaLicenza(vIdCode As String) As Boolean
        If LocateIdCode(vIdCode) Then
            If SCADUTO Then
                Return False
            Else
                If SCADENZA > Now.Date Then
                    Return True
                Else
                    Return False
                End If
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The result of LocateIdCode is not checked, so ACC_Q is read from whatever the fields hold
    ''' afterwards. After a failed Locate the fields are cleared and ACC_Q is False.
    ''' </summary>
    Friend Function VerificaPermessoAccesso(vIdCode As String) As Boolean
        LocateIdCode(vIdCode)
        If ACC_Q Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns True when LICENZE_HWID has a row pairing this IDCODE with this HWID. Both values
    ''' have their quotes doubled as in LocateIdCode, and no instance fields are used.
    ''' </summary>
    Friend Function VerificaPostazione(vIdCode As String, vHWID As String) As Boolean
        If VerificaEsistenzaSQL("SELECT ID FROM LICENZE_HWID WHERE IDCODE='" & Replace(vIdCode, "'", "''") & "' AND HWID='" & Replace(vHWID, "'", "''") & "'") Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
