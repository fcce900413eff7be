' Maps one row of the IMPORTAZIONI table onto private fields and moves it between the database and
' two dialogs. ConnettiDati reads a row into the fields, Registra writes them back with an UPDATE,
' Inserisci adds a row and Elimina removes one through EliminaRecord. Locate, Seleziona, Edit and
' Nuovo build on these, and Edit also copies the description and date into a matching
' clsELABORAZIONI record. Every method shares the one connection field, opening it before its
' command and closing it afterwards, so calls on one instance must not overlap. mvarSelezionato
' tells callers whether the fields currently hold a row read from the table.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Public Class clsIMPORTAZIONI

    ''' <summary>
    ''' Table name concatenated into every statement built here and passed to EliminaRecord by
    ''' Elimina.
    ''' </summary>
    Private mvarTableName As String = "IMPORTAZIONI"
    ''' <summary>
    ''' Set by Locate to the found id or 0, and by Elimina to the id being deleted.
    ''' </summary>
    Dim CurrentId As Long = 0
    ''' <summary>
    ''' One connection per instance, built from Variabili.FileConfig as its connection string; each
    ''' method opens it and closes it in a Finally, so it is closed between calls.
    ''' </summary>
    Private connIMPORTAZIONI As New SqlClient.SqlConnection(Variabili.FileConfig)
    ''' <summary>
    ''' True only after ConnettiDati has actually read a row; SvuotaCampi and failed loads put it
    ''' back to False.
    ''' </summary>
    Private mvarSelezionato As Boolean = False
    ''' <summary>
    ''' Written only by Registra: False before the UPDATE, True if ExecuteNonQuery returned without
    ''' throwing; Edit reads it to decide whether to go on.
    ''' </summary>
    Private mvarRegistrato As Boolean = False

#Region "Proprieta"
    Private mvarID As Long = 0
    Private mvarID_AZIENDA As Long = 0
    Private mvarID_TEMPLATE As Long = 0
    ''' <summary>
    ''' 1/1/1900 is the empty date, the same value SvuotaCampi restores.
    ''' </summary>
    Private mvarDATA As Date = #1/1/1900#
    Private mvarDESCRIZIONE As String = ""
    Private mvarCE As Boolean = False
    Private mvarSP As Boolean = False
    Private mvarCE_ELABORABILE As Boolean = False
    Private mvarSP_ELABORABILE As Boolean = False
    Private mvarCE_ELABORATO As Boolean = False
    Private mvarSP_ELABORATO As Boolean = False
    Private mvarSP_QUADRATO As Boolean = False
    Private mvarIDCODE As String = ""
#End Region

    ''' <summary>
    ''' Clears the fields first, so if no row has ID = vData every field stays empty and SELEZIONATO
    ''' stays False; the id goes into the SQL as its numeric text.
    ''' </summary>
    Public Sub ConnettiDati(vData As Long)
        Dim cserver As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connIMPORTAZIONI)
        SvuotaCampi()
        connIMPORTAZIONI.Open()
        Try
        ' SingleRow asks the provider for at most one row, so the loop body runs once or not at
        ' all.
        Using rserver As SqlClient.SqlDataReader = cserver.ExecuteReader(CommandBehavior.SingleRow)
            Try
                While rserver.Read()
                    mvarID = rserver.Item("ID")
                    mvarID_AZIENDA = rserver.Item("ID_AZIENDA")
                    mvarID_TEMPLATE = rserver.Item("ID_TEMPLATE")
                    mvarDATA = rserver.Item("DATA")
                    mvarDESCRIZIONE = rserver.Item("DESCRIZIONE")
                    mvarCE = rserver.Item("CE")
                    mvarSP = rserver.Item("SP")
                    mvarCE_ELABORABILE = rserver.Item("CE_ELABORABILE")
                    mvarSP_ELABORABILE = rserver.Item("SP_ELABORABILE")
                    mvarCE_ELABORATO = rserver.Item("CE_ELABORATO")
                    mvarSP_ELABORATO = rserver.Item("SP_ELABORATO")
                    mvarSP_QUADRATO = rserver.Item("SP_QUADRATO")
                    mvarIDCODE = rserver.Item("IDCODE")
                    ' Set inside the loop, so it becomes True only when a row was really read.
                    mvarSelezionato = True
                End While
            Catch ex As Exception
                ' If converting any column throws, for example a NULL assigned to a Boolean field,
                ' the object is emptied instead of being left half filled.
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            ' The connection is closed even when Open succeeded but ExecuteReader threw; that
            ' exception still reaches the caller, since only the read loop has a Catch.
            connIMPORTAZIONI.Close()
        End Try
    End Sub

    Public ReadOnly Property SELEZIONATO As Boolean
        Get
            Return mvarSelezionato
        End Get
    End Property

    Public Property ID() As Long
        Get
            ID = mvarID
        End Get
        Set(Value As Long)
            mvarID = Value
        End Set
    End Property

    Public Property ID_AZIENDA() As Long
        Get
            ID_AZIENDA = mvarID_AZIENDA
        End Get
        Set(Value As Long)
            mvarID_AZIENDA = Value
        End Set
    End Property

    Public Property ID_TEMPLATE() As Long
        Get
            ID_TEMPLATE = mvarID_TEMPLATE
        End Get
        Set(Value As Long)
            mvarID_TEMPLATE = Value
        End Set
    End Property

    Public Property DATA() As Date
        Get
            DATA = mvarDATA
        End Get
        Set(Value As Date)
            mvarDATA = Value
        End Set
    End Property

    Public Property DESCRIZIONE() As String
        Get
            DESCRIZIONE = mvarDESCRIZIONE
        End Get
        Set(Value As String)
            mvarDESCRIZIONE = Value
        End Set
    End Property

    Public Property CE() As Boolean
        Get
            CE = mvarCE
        End Get
        Set(Value As Boolean)
            mvarCE = Value
        End Set
    End Property

    Public Property SP() As Boolean
        Get
            SP = mvarSP
        End Get
        Set(Value As Boolean)
            mvarSP = Value
        End Set
    End Property

    Public Property CE_ELABORABILE() As Boolean
        Get
            CE_ELABORABILE = mvarCE_ELABORABILE
        End Get
        Set(Value As Boolean)
            mvarCE_ELABORABILE = Value
        End Set
    End Property

    Public Property SP_ELABORABILE() As Boolean
        Get
            SP_ELABORABILE = mvarSP_ELABORABILE
        End Get
        Set(Value As Boolean)
            mvarSP_ELABORABILE = Value
        End Set
    End Property

    Public Property CE_ELABORATO() As Boolean
        Get
            CE_ELABORATO = mvarCE_ELABORATO
        End Get
        Set(Value As Boolean)
            mvarCE_ELABORATO = Value
        End Set
    End Property

    Public Property SP_ELABORATO() As Boolean
        Get
            SP_ELABORATO = mvarSP_ELABORATO
        End Get
        Set(Value As Boolean)
            mvarSP_ELABORATO = Value
        End Set
    End Property

    Public Property SP_QUADRATO() As Boolean
        Get
            SP_QUADRATO = mvarSP_QUADRATO
        End Get
        Set(Value As Boolean)
            mvarSP_QUADRATO = Value
        End Set
    End Property

    Public Property IDCODE() As String
        Get
            IDCODE = mvarIDCODE
        End Get
        Set(Value As String)
            mvarIDCODE = Value
        End Set
    End Property

    ''' <summary>
    ''' Resets every data field and SELEZIONATO to the defaults used in the declarations;
    ''' mvarRegistrato and CurrentId are left as they are.
    ''' </summary>
    Public Sub SvuotaCampi()
        mvarID = 0
        mvarID_AZIENDA = 0
        mvarID_TEMPLATE = 0
        mvarDATA = #1/1/1900#
        mvarDESCRIZIONE = ""
        mvarCE = False
        mvarSP = False
        mvarCE_ELABORABILE = False
        mvarSP_ELABORABILE = False
        mvarCE_ELABORATO = False
        mvarSP_ELABORATO = False
        mvarSP_QUADRATO = False
        mvarIDCODE = ""
        mvarSelezionato = False
    End Sub

    ''' <summary>
    ''' Updates the row whose ID equals mvarID with every other field, so the object must hold a
    ''' loaded or assigned ID first; ID itself is never changed here.
    ''' </summary>
    Public Sub Registra()
        Dim strSql As String = String.Empty
        strSql = strSql & "UPDATE " & " " & mvarTableName.ToString & " SET ID_AZIENDA=@colID_AZIENDA, ID_TEMPLATE=@colID_TEMPLATE, DATA=@colDATA, DESCRIZIONE=@colDESCRIZIONE, CE=@colCE, SP=@colSP, CE_ELABORABILE=@colCE_ELABORABILE, SP_ELABORABILE=@colSP_ELABORABILE, CE_ELABORATO=@colCE_ELABORATO, SP_ELABORATO=@colSP_ELABORATO, SP_QUADRATO=@colSP_QUADRATO, IDCODE=@colIDCODE WHERE ID=" & mvarID.ToString


        Dim cmdToExecute As SqlCommand = New SqlCommand()
        cmdToExecute.Connection = connIMPORTAZIONI
        cmdToExecute.CommandType = System.Data.CommandType.Text
        cmdToExecute.CommandText = strSql
        With cmdToExecute
            ' AddWithValue takes the SQL type from the .NET value: Long becomes bigint, Date
            ' datetime, Boolean bit, String nvarchar.
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colID_TEMPLATE", mvarID_TEMPLATE)
            .Parameters.AddWithValue("@colDATA", mvarDATA)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colCE", mvarCE)
            .Parameters.AddWithValue("@colSP", mvarSP)
            .Parameters.AddWithValue("@colCE_ELABORABILE", mvarCE_ELABORABILE)
            .Parameters.AddWithValue("@colSP_ELABORABILE", mvarSP_ELABORABILE)
            .Parameters.AddWithValue("@colCE_ELABORATO", mvarCE_ELABORATO)
            .Parameters.AddWithValue("@colSP_ELABORATO", mvarSP_ELABORATO)
            .Parameters.AddWithValue("@colSP_QUADRATO", mvarSP_QUADRATO)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
        End With
        ' Reset before trying, so a caller reading it afterwards sees the result of this call
        ' only.
        mvarRegistrato = False
        Try
            connIMPORTAZIONI.Open()
            cmdToExecute.ExecuteNonQuery()
            mvarRegistrato = True
        Catch ex As Exception
            ' The error is shown to the user and swallowed; callers learn of it only through
            ' mvarRegistrato.
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        Finally
            connIMPORTAZIONI.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads vId and confirms it by comparing the loaded ID with the one asked for. With vId = 0
    ''' and no row 0, mvarID stays 0, which equals vId, so the result is True while SELEZIONATO is
    ''' False.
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
    ''' Inserts the current field values under Vid, taking a new id from xSys.GetNextTicket(0) when
    ''' Vid is 0; returns that id on success and 0 on failure. SELEZIONATO is not changed.
    ''' </summary>
    Friend Function Inserisci(Optional Vid As Long = 0) As Long
        If Vid = 0 Then
            Vid = xSys.GetNextTicket(0)
        End If

        Dim strSql As String = String.Empty
        strSql = strSql & "INSERT INTO " & mvarTableName.ToString & " ([ID], [ID_AZIENDA], [ID_TEMPLATE], [DATA], [DESCRIZIONE], [CE], [SP], [CE_ELABORABILE], [SP_ELABORABILE], [CE_ELABORATO], [SP_ELABORATO], [SP_QUADRATO], [IDCODE]) "
        strSql = strSql & " VALUES (@colID, @colID_AZIENDA, @colID_TEMPLATE, @colDATA, @colDESCRIZIONE, @colCE, @colSP, @colCE_ELABORABILE, @colSP_ELABORABILE, @colCE_ELABORATO, @colSP_ELABORATO, @colSP_QUADRATO, @colIDCODE) "

        Dim cmdToExecute As SqlCommand = New SqlCommand()
        cmdToExecute.Connection = connIMPORTAZIONI
        cmdToExecute.CommandType = System.Data.CommandType.Text
        cmdToExecute.CommandText = strSql
        With cmdToExecute
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colID_TEMPLATE", mvarID_TEMPLATE)
            .Parameters.AddWithValue("@colDATA", mvarDATA)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colCE", mvarCE)
            .Parameters.AddWithValue("@colSP", mvarSP)
            .Parameters.AddWithValue("@colCE_ELABORABILE", mvarCE_ELABORABILE)
            .Parameters.AddWithValue("@colSP_ELABORABILE", mvarSP_ELABORABILE)
            .Parameters.AddWithValue("@colCE_ELABORATO", mvarCE_ELABORATO)
            .Parameters.AddWithValue("@colSP_ELABORATO", mvarSP_ELABORATO)
            .Parameters.AddWithValue("@colSP_QUADRATO", mvarSP_QUADRATO)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
        End With
        Try
            connIMPORTAZIONI.Open()
            cmdToExecute.ExecuteNonQuery()
            connIMPORTAZIONI.Close()
            ' mvarID takes the new id only after the insert succeeded, so a failed insert leaves
            ' the previous ID in place.
            mvarID = Vid
            Inserisci = mvarID
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
            ' Zero is the failure signal Nuovo tests for; the message has already been shown.
            Inserisci = 0
        Finally
            connIMPORTAZIONI.Close()
        End Try

    End Function

    ''' <summary>
    ''' A zero id does nothing; otherwise the row is deleted by table name and id and the fields are
    ''' emptied.
    ''' </summary>
    Public Sub Elimina(xid As Long)
        'PROCEDURA PER L'ELIMINAZIONE DI UN RECORD
        CurrentId = xid
        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If
    End Sub

    ''' <summary>
    ''' Shows the selection form, limited to one company when vIdAzienda is positive, and loads the
    ''' chosen Id only when the form's Tag is "C".
    ''' </summary>
    Public Sub Seleziona(Optional vIdAzienda As Long = 0)
        Using fAl As New frmSelezionaImportazione
        If vIdAzienda > 0 Then
            fAl.ID_AZIENDA = vIdAzienda
        End If
        fAl.ShowDialog()
        ' Is compares object identity, so this matches when the form assigns the string literal
        ' "C", since equal literals are interned to one object.
        If fAl.Tag Is "C" Then
            ConnettiDati(fAl.Id)
        Else
            mvarSelezionato = False
        End If
        End Using
    End Sub

    ''' <summary>
    ''' With cId &gt; 0 the row is located first; with 0 the already loaded row is used and
    ''' SELEZIONATO must be True. Returns True only when the user confirms and the UPDATE succeeds.
    ''' </summary>
    Friend Function Edit(Optional cId As Long = 0) As Boolean
        If cId > 0 Then
            If Not Locate(cId) Then Return False
        Else
            If mvarSelezionato = False Then
                Return False
            End If
        End If

        Using Ae As New frmEditImportazione
            Ae.CE = mvarCE
            Ae.SP = mvarSP
            Ae.CE_ELABORABILE = mvarCE_ELABORABILE
            Ae.SP_ELABORABILE = mvarSP_ELABORABILE
            Ae.CE_ELABORATO = mvarCE_ELABORATO
            Ae.SP_ELABORATO = mvarSP_ELABORATO
            Ae.SP_QUADRATO = mvarSP_QUADRATO
            Ae.ID_IMPORTAZIONE = mvarID
            Ae.ID_AZIENDA = mvarID_AZIENDA
            Ae.ID_TEMPLATE = mvarID_TEMPLATE
            Ae.DATA = mvarDATA
            Ae.DESCRIZIONE = mvarDESCRIZIONE
            Ae.SimpleButton4.Enabled = False
            Ae.ShowDialog()
            If Ae.Tag Is "C" Then
                ' Reloads the row from the table before copying the form values in, so ID_AZIENDA
                ' and IDCODE are saved with their stored values and any unsaved property changes
                ' on this object are dropped.
                Locate(mvarID)
                With Ae
                    mvarID_TEMPLATE = .ID_TEMPLATE
                    mvarDATA = .DATA
                    mvarDESCRIZIONE = .DESCRIZIONE
                    mvarCE = .CE
                    mvarSP = .SP
                    mvarCE_ELABORABILE = .CE_ELABORABILE
                    mvarSP_ELABORABILE = .SP_ELABORABILE
                    mvarCE_ELABORATO = .CE_ELABORATO
                    mvarSP_ELABORATO = .SP_ELABORATO
                    mvarSP_QUADRATO = .SP_QUADRATO
                End With
                Registra()
                ' A failed UPDATE stops here, so the elaboration record is not touched.
                If Not mvarRegistrato Then Return False
                'CERCO LE ELABORAZIONI
                Dim cEla As New clsELABORAZIONI
                ' Locates the clsELABORAZIONI record by this import's ID; only when one is found
                ' are its description and date overwritten and saved.
                cEla.Locate(mvarID)
                If cEla.SELEZIONATO Then
                    cEla.DESCRIZIONE = mvarDESCRIZIONE
                    cEla.DATA = mvarDATA
                    cEla.Registra()
                End If
                Edit = True
            Else
                Edit = False
            End If
        End Using
    End Function

    ''' <summary>
    ''' Reserves a new id before opening the form so the form can work under ID_IMPORTAZIONE;
    ''' returns that id if the row is inserted, otherwise 0.
    ''' </summary>
    Friend Function Nuovo(vIdAzienda As Long) As Long
        Dim vId As Long = xSys.GetNextTicket(0)
        Using Ae As New frmEditImportazione
            Ae.ID_IMPORTAZIONE = vId
            Ae.ID_AZIENDA = vIdAzienda
            Ae.ShowDialog()
            If Ae.Tag Is "C" Then
                With Ae
                    mvarID_AZIENDA = .ID_AZIENDA
                    mvarID_TEMPLATE = .ID_TEMPLATE
                    mvarDATA = .DATA
                    mvarDESCRIZIONE = .DESCRIZIONE
                    mvarCE = .CE
                    mvarSP = .SP
                    mvarCE_ELABORABILE = .CE_ELABORABILE
                    mvarSP_ELABORABILE = .SP_ELABORABILE
                    mvarCE_ELABORATO = .CE_ELABORATO
                    mvarSP_ELABORATO = .SP_ELABORATO
                    mvarSP_QUADRATO = .SP_QUADRATO
                    ' IDCODE comes from xAppIDCODE, not from the form.
                    mvarIDCODE = xAppIDCODE
                End With
                If Inserisci(vId) = 0 Then
                    ' After a failed insert, rows in IMPORTAZIONI_RIGHE and TEMPLATE_RIGHE
                    ' carrying the reserved id are deleted, the same cleanup as on cancel.
                    EseguiSql("DELETE FROM IMPORTAZIONI_RIGHE WHERE ID_IMPORTAZIONE=" & vId.ToString)
                    EseguiSql("DELETE FROM TEMPLATE_RIGHE WHERE ID_IMPORTAZIONE=" & vId.ToString)
                    vId = 0
                End If
            Else
                EseguiSql("DELETE FROM IMPORTAZIONI_RIGHE WHERE ID_IMPORTAZIONE=" & vId.ToString)
                EseguiSql("DELETE FROM TEMPLATE_RIGHE WHERE ID_IMPORTAZIONE=" & vId.ToString)
                vId = 0
            End If

        End Using
        ' Either the id of the inserted row or 0 after a cancel or a failed insert; SELEZIONATO is
        ' not set in either case.
        Return vId
    End Function


End Class
