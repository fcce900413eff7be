' Loads, edits and saves single rows of the TEMPLATE_RIGHE table over one class-level SQL Server
' connection, which each method opens and closes around its own command. Column values sit in
' private mvar fields exposed through properties. ConnettiDati and ConnettiDatiConto fill these
' fields from a row found by ID or by CONTO plus ID_TEMPLATE, and Registra and Inserisci write
' them back. Locate and LocateConto wrap those reads, check the loaded key and clear the fields on
' a miss. Aggiorna chains LocateConto with Registra or Inserisci, so a row can be upserted by
' account and template.
Imports System.Data.SqlClient

Public Class clsTEMPLATE_RIGHE

    ''' <summary>
    ''' Table name concatenated into every SQL text built here; Elimina also passes it to
    ''' EliminaRecord.
    ''' </summary>
    Dim mvarTableName As String = "TEMPLATE_RIGHE"
    ''' <summary>
    ''' Set by Locate, LocateConto and Elimina; 0 marks that no row is located.
    ''' </summary>
    Dim CurrentId As Long = 0

    ''' <summary>
    ''' Shared by every method, each opening it before its command and closing it in Finally, so
    ''' calls must not overlap: opening a SqlConnection that is already open throws.
    ''' </summary>
    Dim connTEMPLATE_RIGHE As New SqlClient.SqlConnection(FileConfig)

#Region "Metodo di ricerca dati in connessione"
    ''' <summary>
    ''' Fields are cleared first, so when no row has this id everything stays at its default and
    ''' SELEZIONATO is False. Open sits outside the Try, so a connection failure propagates to the
    ''' caller; a failing ExecuteReader also propagates, but the connection is still closed in
    ''' Finally.
    ''' </summary>
    Sub ConnettiDati(ByVal vData As Long)
        Dim XconnTEMPLATE_RIGHE As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connTEMPLATE_RIGHE)

        SvuotaCampi()

        connTEMPLATE_RIGHE.Open()
        Try
        Using xOBJ As SqlClient.SqlDataReader = XconnTEMPLATE_RIGHE.ExecuteReader(CommandBehavior.SingleRow)
            Try
                Do While xOBJ.Read
                    ' ID is copied without a NULL check; each nullable column keeps the default
                    ' set by SvuotaCampi when it is NULL.
                    mvarID = xOBJ("ID")
                    If Not IsDBNull(xOBJ("ID_TEMPLATE")) Then mvarID_TEMPLATE = xOBJ("ID_TEMPLATE")
                    If Not IsDBNull(xOBJ("CONTO")) Then mvarCONTO = xOBJ("CONTO")
                    If Not IsDBNull(xOBJ("DESCRIZIONE")) Then mvarDESCRIZIONE = xOBJ("DESCRIZIONE")
                    If Not IsDBNull(xOBJ("ID_PC_BPEXCEL")) Then mvarID_PC_BPEXCEL = xOBJ("ID_PC_BPEXCEL")
                    If Not IsDBNull(xOBJ("NOTE")) Then mvarNOTE = xOBJ("NOTE")
                    If Not IsDBNull(xOBJ("INVERTI_SEGNO")) Then mvarINVERTI_SEGNO = xOBJ("INVERTI_SEGNO")
                    If Not IsDBNull(xOBJ("ID_IMPORTAZIONE")) Then mvarID_IMPORTAZIONE = xOBJ("ID_IMPORTAZIONE")

                    ' Set only after every column copied without error; the Catch below resets it
                    ' together with the fields.
                    mvarSelezionato = True
                Loop
            Catch ex As Exception
                SvuotaCampi()

                mvarSelezionato = False
            End Try
        End Using
        Finally
            connTEMPLATE_RIGHE.Close()
        End Try

    End Sub
#End Region

#Region "Definizione Variabili/Proprieta"
    ''' <summary>
    ''' True only while the fields hold a row just read from the table.
    ''' </summary>
    Dim mvarSelezionato As Boolean = False
    Dim mvarID As Long = 0
    Dim mvarID_TEMPLATE As Long = 0
    Dim mvarCONTO As String = ""
    Dim mvarDESCRIZIONE As String = ""
    Dim mvarID_PC_BPEXCEL As Long = 0
    Dim mvarNOTE As String = ""
    Dim mvarINVERTI_SEGNO As Boolean = False
    Dim mvarID_IMPORTAZIONE As Long = 0

    ReadOnly Property SELEZIONATO() As Boolean
        Get
            SELEZIONATO = mvarSelezionato
        End Get
    End Property
    Property ID() As Long
        Get
            ID = mvarID

        End Get
        Set(ByVal Value As Long)
            mvarID = Value
        End Set
    End Property
    Property ID_TEMPLATE() As Long
        Get
            ID_TEMPLATE = mvarID_TEMPLATE

        End Get
        Set(ByVal Value As Long)
            mvarID_TEMPLATE = Value
        End Set
    End Property
    Property CONTO() As String
        Get
            CONTO = mvarCONTO

        End Get
        Set(ByVal Value As String)
            mvarCONTO = Value
        End Set
    End Property
    Property DESCRIZIONE() As String
        Get
            DESCRIZIONE = mvarDESCRIZIONE

        End Get
        Set(ByVal Value As String)
            mvarDESCRIZIONE = Value
        End Set
    End Property
    Property ID_PC_BPEXCEL() As Long
        Get
            ID_PC_BPEXCEL = mvarID_PC_BPEXCEL

        End Get
        Set(ByVal Value As Long)
            mvarID_PC_BPEXCEL = Value
        End Set
    End Property
    Property NOTE() As String
        Get
            NOTE = mvarNOTE

        End Get
        Set(ByVal Value As String)
            mvarNOTE = Value
        End Set
    End Property
    Property INVERTI_SEGNO() As Boolean
        Get
            INVERTI_SEGNO = mvarINVERTI_SEGNO

        End Get
        Set(ByVal Value As Boolean)
            mvarINVERTI_SEGNO = Value
        End Set
    End Property
    Property ID_IMPORTAZIONE() As Long
        Get
            ID_IMPORTAZIONE = mvarID_IMPORTAZIONE

        End Get
        Set(ByVal Value As Long)
            mvarID_IMPORTAZIONE = Value
        End Set
    End Property

    ''' <summary>
    ''' Called before every read and on every miss, so values from a previously loaded row never mix
    ''' with a new one.
    ''' </summary>
    Sub SvuotaCampi()
        mvarID = 0
        mvarID_TEMPLATE = 0
        mvarCONTO = ""
        mvarDESCRIZIONE = ""
        mvarID_PC_BPEXCEL = 0
        mvarNOTE = ""
        mvarINVERTI_SEGNO = False
        mvarID_IMPORTAZIONE = 0

        mvarSelezionato = False
    End Sub

#End Region

    ''' <summary>
    ''' Writes all fields except ID to the row whose ID equals mvarID. If no row has that ID,
    ''' nothing is updated and no error is raised. Database errors are shown in a message box and
    ''' are not rethrown.
    ''' </summary>
    Sub Registra()
        Dim aqquery As String = String.Empty

        'update 
        aqquery = "UPDATE  "
        aqquery = aqquery & mvarTableName.ToString & " SET "
        aqquery = aqquery & "ID_TEMPLATE=@colID_TEMPLATE, "
        aqquery = aqquery & "CONTO=@colCONTO, "
        aqquery = aqquery & "DESCRIZIONE=@colDESCRIZIONE, "
        aqquery = aqquery & "ID_PC_BPEXCEL=@colID_PC_BPEXCEL, "
        aqquery = aqquery & "NOTE=@colNOTE, "
        aqquery = aqquery & "INVERTI_SEGNO=@colINVERTI_SEGNO, "
        aqquery = aqquery & "ID_IMPORTAZIONE=@colID_IMPORTAZIONE "
        ' The ID goes into the text directly, while every SET value is a parameter, so mvarID must
        ' be loaded or assigned before calling.
        aqquery = aqquery & " WHERE ID=" & mvarID.ToString


        Dim updateCmd As New SqlClient.SqlCommand()

        updateCmd.Connection = connTEMPLATE_RIGHE
        updateCmd.CommandType = CommandType.Text
        updateCmd.CommandText = aqquery



        With updateCmd

            .Parameters.AddWithValue("@colID_TEMPLATE", mvarID_TEMPLATE)
            .Parameters.AddWithValue("@colCONTO", mvarCONTO)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colID_PC_BPEXCEL", mvarID_PC_BPEXCEL)
            .Parameters.AddWithValue("@colNOTE", mvarNOTE)
            .Parameters.AddWithValue("@colINVERTI_SEGNO", mvarINVERTI_SEGNO)
            .Parameters.AddWithValue("@colID_IMPORTAZIONE", mvarID_IMPORTAZIONE)

        End With

        Try
            connTEMPLATE_RIGHE.Open()
            updateCmd.ExecuteNonQuery()
            ' The Finally block closes the connection again, which has no effect on an already
            ' closed SqlConnection.
            connTEMPLATE_RIGHE.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        Finally
            connTEMPLATE_RIGHE.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Succeeds only when the ID just loaded equals vId. With vId 0 it returns True even though no
    ''' row is read, because the cleared mvarID is also 0.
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
    ''' With Vid 0 a new id comes from xSys.GetNextTicket. Every other column is taken from the
    ''' current fields, so these must be set first, as Aggiorna does. Returns the inserted ID, or 0
    ''' after a message box on failure.
    ''' </summary>
    Friend Function Inserisci(Optional Vid As Long = 0) As Long

        If Vid = 0 Then
            Vid = xSys.GetNextTicket(ItemHistoryTicket.CreaEnumerazione)
        End If
        Dim aqquery As String = String.Empty

        aqquery = "INSERT INTO " & mvarTableName.ToString & " ([ID], [ID_TEMPLATE], [CONTO], [DESCRIZIONE], [ID_PC_BPEXCEL], [NOTE], [INVERTI_SEGNO], [ID_IMPORTAZIONE]) "
        aqquery = aqquery & " VALUES (@colID, @colID_TEMPLATE, @colCONTO, @colDESCRIZIONE, @colID_PC_BPEXCEL, @colNOTE, @colINVERTI_SEGNO, @colID_IMPORTAZIONE) "


        Dim insertCmd As New SqlClient.SqlCommand()

        insertCmd.Connection = connTEMPLATE_RIGHE
        insertCmd.CommandType = CommandType.Text
        insertCmd.CommandText = aqquery

        With insertCmd

            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colID_TEMPLATE", mvarID_TEMPLATE)
            .Parameters.AddWithValue("@colCONTO", mvarCONTO)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colID_PC_BPEXCEL", mvarID_PC_BPEXCEL)
            .Parameters.AddWithValue("@colNOTE", mvarNOTE)
            .Parameters.AddWithValue("@colINVERTI_SEGNO", mvarINVERTI_SEGNO)
            .Parameters.AddWithValue("@colID_IMPORTAZIONE", mvarID_IMPORTAZIONE)

        End With

        Try
            connTEMPLATE_RIGHE.Open()
            insertCmd.ExecuteNonQuery()
            connTEMPLATE_RIGHE.Close()
            ' mvarID changes only after the insert succeeds, so on failure the object keeps its
            ' previous ID.
            mvarID = Vid
            Inserisci = mvarID
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Inserisci = 0
        Finally
            connTEMPLATE_RIGHE.Close()
        End Try

    End Function

    ''' <summary>
    ''' With xid 0 nothing is deleted, although CurrentId is still set to 0. Otherwise EliminaRecord
    ''' receives the table name and id, and the fields are then cleared.
    ''' </summary>
    Public Sub Elimina(xid As Long)
        CurrentId = xid
        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If
    End Sub

    ''' <summary>
    ''' Upsert keyed on vConto and vIdTemplate. For an existing row only ID_PC_BPEXCEL is compared
    ''' and rewritten; vDescrizione and vIdImportazione are not written. Example: the row for "C1"
    ''' and template 5 holds ID_PC_BPEXCEL 3 and vIdBPE is 7, so the field becomes 7, Registra runs
    ''' and the row ID is returned. A missing row is inserted with a ticket id.
    ''' </summary>
    Friend Function Aggiorna(vConto As String, vDescrizione As String, vIdTemplate As Long, vIdBPE As Long, vIdImportazione As Long) As Long
        Call LocateConto(vConto, vIdTemplate)
        If mvarSelezionato Then
            If mvarID_PC_BPEXCEL <> vIdBPE Then
                mvarID_PC_BPEXCEL = vIdBPE
                Call Registra()
                Aggiorna = mvarID
            End If
        Else
            ' Clearing first makes NOTE and INVERTI_SEGNO of the new row start at "" and False.
            Call SvuotaCampi()
            mvarCONTO = vConto
            mvarDESCRIZIONE = vDescrizione
            mvarID_PC_BPEXCEL = vIdBPE
            mvarID_TEMPLATE = vIdTemplate
            mvarID_IMPORTAZIONE = vIdImportazione
            Call Inserisci()
            Aggiorna = mvarID
        End If
    End Function

    ''' <summary>
    ''' vCE and vSP pass through to restrict the match by the linked BPE_PC flags. The match is
    ''' confirmed by comparing the loaded CONTO and ID_TEMPLATE with the arguments. With an empty or
    ''' Nothing vConto and vIdTemplate 0 this also returns True after a miss, because the cleared
    ''' fields hold "" and 0.
    ''' </summary>
    Friend Function LocateConto(vConto As String, vIdTemplate As Long, Optional vCE As Boolean = False, Optional vSP As Boolean = False) As Boolean
        'ricerca per chioave primaria senza inserimento
        Call ConnettiDatiConto(vConto, vIdTemplate, vCE, vSP)

        If mvarCONTO = vConto And mvarID_TEMPLATE = vIdTemplate Then
            CurrentId = mvarID
            LocateConto = True
        Else
            CurrentId = 0
            Call SvuotaCampi()
            mvarSelezionato = False
            LocateConto = False
        End If
    End Function

    ''' <summary>
    ''' When either flag is True, BPE_PC is joined through ID_PC_BPEXCEL and CE=1 or SP=1 is
    ''' required. If both are True, SP wins because its assignment comes second. With neither flag,
    ''' only TEMPLATE_RIGHE is queried.
    ''' </summary>
    Sub ConnettiDatiConto(ByVal vConto As String, ByVal vIdTemplate As Long, Optional ByVal vCe As Boolean = False, Optional ByVal vSp As Boolean = False)
        Dim vQuery As String = ""
        If vCe = True Or vSp = True Then
            Dim voption As String = ""
            If vCe = True Then voption = " AND CE=1"
            If vSp = True Then voption = " AND SP=1"

            vQuery = "SELECT        dbo.TEMPLATE_RIGHE.*, dbo.BPE_PC.CE, dbo.BPE_PC.SP
FROM            dbo.TEMPLATE_RIGHE LEFT OUTER JOIN
                         dbo.BPE_PC ON dbo.TEMPLATE_RIGHE.ID_PC_BPEXCEL = dbo.BPE_PC.ID 
                where TEMPLATE_RIGHE.CONTO=@colCONTO AND ID_TEMPLATE=" & vIdTemplate.ToString & voption
        Else
            vQuery = "Select * from " & mvarTableName & " where CONTO=@colCONTO AND ID_TEMPLATE=" & vIdTemplate.ToString
        End If
        Dim XconnTEMPLATE_RIGHE As New SqlClient.SqlCommand(vQuery, connTEMPLATE_RIGHE)
        ' A Nothing vConto is replaced by "" so the parameter always carries a value.
        XconnTEMPLATE_RIGHE.Parameters.AddWithValue("@colCONTO", If(vConto, ""))

        SvuotaCampi()

        connTEMPLATE_RIGHE.Open()
        Try
        ' SingleRow limits the read to one row: if several rows share CONTO and ID_TEMPLATE, only
        ' the first one returned is loaded.
        Using xOBJ As SqlClient.SqlDataReader = XconnTEMPLATE_RIGHE.ExecuteReader(CommandBehavior.SingleRow)
            Try
                Do While xOBJ.Read
                    ' ID, ID_TEMPLATE and CONTO are read without IsDBNull checks; the WHERE clause
                    ' already excludes NULL in them. A NULL in another column keeps its default.
                    mvarID = xOBJ("ID")
                    mvarID_TEMPLATE = xOBJ("ID_TEMPLATE")
                    mvarCONTO = xOBJ("CONTO")
                    If Not IsDBNull(xOBJ("DESCRIZIONE")) Then mvarDESCRIZIONE = xOBJ("DESCRIZIONE")
                    If Not IsDBNull(xOBJ("ID_PC_BPEXCEL")) Then mvarID_PC_BPEXCEL = xOBJ("ID_PC_BPEXCEL")
                    If Not IsDBNull(xOBJ("NOTE")) Then mvarNOTE = xOBJ("NOTE")
                    If Not IsDBNull(xOBJ("INVERTI_SEGNO")) Then mvarINVERTI_SEGNO = xOBJ("INVERTI_SEGNO")
                    If Not IsDBNull(xOBJ("ID_IMPORTAZIONE")) Then mvarID_IMPORTAZIONE = xOBJ("ID_IMPORTAZIONE")

                    mvarSelezionato = True
                Loop
            Catch ex As Exception
                SvuotaCampi()

                mvarSelezionato = False
            End Try
        End Using
        Finally
            connTEMPLATE_RIGHE.Close()
        End Try

    End Sub

End Class
