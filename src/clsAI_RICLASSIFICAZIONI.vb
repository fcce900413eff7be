' Maps one row of the AI_RICLASSIFICAZIONI table onto an object, and builds that table from
' matched import rows. ConnettiDati and Locate load a row by ID into the private fields, and the
' properties expose those fields. Registra, Inserisci and Elimina write the fields back, add a new
' row or remove one. Each instance keeps a single SqlConnection that every method opens and closes
' again before returning. ImportaRighe creates two helper instances of this class and uses them to
' insert or replace entries one import row at a time.
Imports System.Data.SqlClient

Public Class clsAI_RICLASSIFICAZIONI

    ''' <summary>
    ''' Every query that this class builds itself uses this table name.
    ''' </summary>
    Private mvarTableName As String = "AI_RICLASSIFICAZIONI"
    ''' <summary>
    ''' Set by Locate and Elimina. Only Elimina reads it back.
    ''' </summary>
    Private CurrentId As Long = 0
    ''' <summary>
    ''' One connection per instance, opened and closed inside each data method. Two calls on the
    ''' same instance must therefore not run at the same time.
    ''' </summary>
    Private connAI_RICLASSIFICAZIONI As New SqlConnection(FileConfig)
    ''' <summary>
    ''' True only after ConnettiDati has actually read a row. SvuotaCampi resets it.
    ''' </summary>
    Private mvarSelezionato As Boolean = False


    Private mvarID As Long = 0
    Private mvarID_RIGA_IMPORTAZIONE As Long = 0
    Private mvarVERIFICATO As Boolean = False
    Private mvarDESCRIZIONE As String = ""
    Private mvarID_PDC As Long = 0
    Private mvarID_BPE_PC As Long = 0
    Private mvarCE As Boolean = False
    Private mvarSP As Boolean = False
    Private mvarAI_POWERED As Boolean = False
    Private mvarCONTROLLARE As Boolean = False
    ''' <summary>
    ''' SvuotaCampi runs before the read, so an ID with no row leaves every field at its default and
    ''' SELEZIONATO False. SingleRow means the loop body runs at most once. A NULL column keeps the
    ''' default that was just cleared, for example 0 for ID_PDC.
    ''' </summary>
    Sub ConnettiDati(ByVal vData As Long)

        Dim cmd As New SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connAI_RICLASSIFICAZIONI)

        SvuotaCampi()

        connAI_RICLASSIFICAZIONI.Open()
        Try
        Using rs As SqlDataReader = cmd.ExecuteReader(CommandBehavior.SingleRow)

            Try
                While rs.Read
                    mvarID = rs.Item("ID")
                    If Not IsDBNull(rs.Item("ID_RIGA_IMPORTAZIONE")) Then mvarID_RIGA_IMPORTAZIONE = CLng(rs.Item("ID_RIGA_IMPORTAZIONE"))
                    If Not IsDBNull(rs.Item("VERIFICATO")) Then mvarVERIFICATO = CBool(rs.Item("VERIFICATO"))
                    If Not IsDBNull(rs.Item("DESCRIZIONE")) Then mvarDESCRIZIONE = CStr(rs.Item("DESCRIZIONE"))
                    If Not IsDBNull(rs.Item("ID_PDC")) Then mvarID_PDC = CLng(rs.Item("ID_PDC"))
                    If Not IsDBNull(rs.Item("ID_BPE_PC")) Then mvarID_BPE_PC = CLng(rs.Item("ID_BPE_PC"))
                    If Not IsDBNull(rs.Item("CE")) Then mvarCE = CBool(rs.Item("CE"))
                    If Not IsDBNull(rs.Item("SP")) Then mvarSP = CBool(rs.Item("SP"))
                    If Not IsDBNull(rs.Item("AI_POWERED")) Then mvarAI_POWERED = CBool(rs.Item("AI_POWERED"))
                    If Not IsDBNull(rs.Item("CONTROLLARE")) Then mvarCONTROLLARE = CBool(rs.Item("CONTROLLARE"))
                    mvarSelezionato = True
                End While
            Catch ex As Exception
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            connAI_RICLASSIFICAZIONI.Close()
        End Try
    End Sub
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
    Property ID_RIGA_IMPORTAZIONE() As Long
        Get
            ID_RIGA_IMPORTAZIONE = mvarID_RIGA_IMPORTAZIONE
        End Get
        Set(ByVal Value As Long)
            mvarID_RIGA_IMPORTAZIONE = Value
        End Set
    End Property
    Property VERIFICATO() As Boolean
        Get
            VERIFICATO = mvarVERIFICATO
        End Get
        Set(ByVal Value As Boolean)
            mvarVERIFICATO = Value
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
    Property ID_PDC() As Long
        Get
            ID_PDC = mvarID_PDC
        End Get
        Set(ByVal Value As Long)
            mvarID_PDC = Value
        End Set
    End Property
    Property ID_BPE_PC() As Long
        Get
            ID_BPE_PC = mvarID_BPE_PC
        End Get
        Set(ByVal Value As Long)
            mvarID_BPE_PC = Value
        End Set
    End Property
    Property CE() As Boolean
        Get
            CE = mvarCE
        End Get
        Set(ByVal Value As Boolean)
            mvarCE = Value
        End Set
    End Property
    Property SP() As Boolean
        Get
            SP = mvarSP
        End Get
        Set(ByVal Value As Boolean)
            mvarSP = Value
        End Set
    End Property
    Property AI_POWERED() As Boolean
        Get
            AI_POWERED = mvarAI_POWERED
        End Get
        Set(ByVal Value As Boolean)
            mvarAI_POWERED = Value
        End Set
    End Property
    Property CONTROLLARE() As Boolean
        Get
            CONTROLLARE = mvarCONTROLLARE
        End Get
        Set(ByVal Value As Boolean)
            mvarCONTROLLARE = Value
        End Set
    End Property
    ''' <summary>
    ''' Restores the defaults, which are 0, False and the empty string. Inserisci and Registra write
    ''' these defaults as they are, so callers clear first and then set only the fields they need.
    ''' </summary>
    Sub SvuotaCampi()

        mvarID = 0
        mvarID_RIGA_IMPORTAZIONE = 0
        mvarVERIFICATO = False
        mvarDESCRIZIONE = ""
        mvarID_PDC = 0
        mvarID_BPE_PC = 0
        mvarCE = False
        mvarSP = False
        mvarAI_POWERED = False
        mvarCONTROLLARE = False
        mvarSelezionato = False

    End Sub
    ''' <summary>
    ''' Overwrites all nine data columns of the row whose ID equals mvarID. If no row has that ID,
    ''' nothing changes and no error is raised. A database error shows a message box and is not
    ''' rethrown, so the caller cannot tell failure from success.
    ''' </summary>
    Sub Registra()

        Dim vSqlCmd As String = String.Empty
        vSqlCmd = "UPDATE  " & mvarTableName.ToString
        vSqlCmd += " SET ID_RIGA_IMPORTAZIONE=@colID_RIGA_IMPORTAZIONE, VERIFICATO=@colVERIFICATO, DESCRIZIONE=@colDESCRIZIONE, ID_PDC=@colID_PDC, ID_BPE_PC=@colID_BPE_PC, CE=@colCE, SP=@colSP, AI_POWERED=@colAI_POWERED, CONTROLLARE=@colCONTROLLARE"
        vSqlCmd += " WHERE ID=" & mvarID.ToString

        Dim cmd As New SqlCommand
        cmd.Connection = connAI_RICLASSIFICAZIONI
        cmd.CommandType = CommandType.Text
        cmd.CommandText = vSqlCmd
        With cmd
            .Parameters.AddWithValue("@colID_RIGA_IMPORTAZIONE", mvarID_RIGA_IMPORTAZIONE)
            .Parameters.AddWithValue("@colVERIFICATO", mvarVERIFICATO)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colID_PDC", mvarID_PDC)
            .Parameters.AddWithValue("@colID_BPE_PC", mvarID_BPE_PC)
            .Parameters.AddWithValue("@colCE", mvarCE)
            .Parameters.AddWithValue("@colSP", mvarSP)
            .Parameters.AddWithValue("@colAI_POWERED", mvarAI_POWERED)
            .Parameters.AddWithValue("@colCONTROLLARE", mvarCONTROLLARE)
        End With
        Try
            connAI_RICLASSIFICAZIONI.Open()
            cmd.ExecuteNonQuery()
            connAI_RICLASSIFICAZIONI.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        Finally
            connAI_RICLASSIFICAZIONI.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Success is judged by comparing the loaded ID with the one requested. A missing row leaves
    ''' mvarID at 0, so a request for 37 returns False. On failure the fields are cleared and
    ''' CurrentId is reset to 0.
    ''' </summary>
    Friend Function Locate(ByVal vId As Long) As Boolean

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
    ''' With Vid = 0, the new ID comes from xSys.GetNextTicket(0). Otherwise the caller's ID is used
    ''' as given. On success the ID is stored in mvarID and returned. On a database error a message
    ''' box is shown, 0 is returned and mvarID keeps its previous value.
    ''' </summary>
    Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long

        If Vid = 0 Then
            Vid = xSys.GetNextTicket(0)
        End If


        Dim vSqlCmd As String = String.Empty
        vSqlCmd = "INSERT INTO " & mvarTableName.ToString & " ([ID], [ID_RIGA_IMPORTAZIONE], [VERIFICATO], [DESCRIZIONE], [ID_PDC], [ID_BPE_PC], [CE], [SP], [AI_POWERED], [CONTROLLARE]) " _
         & " VALUES (@colID, @colID_RIGA_IMPORTAZIONE, @colVERIFICATO, @colDESCRIZIONE, @colID_PDC, @colID_BPE_PC, @colCE, @colSP, @colAI_POWERED, @colCONTROLLARE) "

        Dim cmd As New SqlCommand
        cmd.Connection = connAI_RICLASSIFICAZIONI
        cmd.CommandType = CommandType.Text
        cmd.CommandText = vSqlCmd
        With cmd
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colID_RIGA_IMPORTAZIONE", mvarID_RIGA_IMPORTAZIONE)
            .Parameters.AddWithValue("@colVERIFICATO", mvarVERIFICATO)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colID_PDC", mvarID_PDC)
            .Parameters.AddWithValue("@colID_BPE_PC", mvarID_BPE_PC)
            .Parameters.AddWithValue("@colCE", mvarCE)
            .Parameters.AddWithValue("@colSP", mvarSP)
            .Parameters.AddWithValue("@colAI_POWERED", mvarAI_POWERED)
            .Parameters.AddWithValue("@colCONTROLLARE", mvarCONTROLLARE)
        End With
        Try
            connAI_RICLASSIFICAZIONI.Open()
            cmd.ExecuteNonQuery()
            connAI_RICLASSIFICAZIONI.Close()
            mvarID = Vid
            Inserisci = mvarID
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Inserisci = 0
        Finally
            connAI_RICLASSIFICAZIONI.Close()
        End Try
    End Function
    ''' <summary>
    ''' An ID of 0 does nothing. Otherwise the row is handed to EliminaRecord with this table's
    ''' name, and the fields are cleared afterwards.
    ''' </summary>
    Sub Elimina(xid As Long)

        CurrentId = xid

        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If

    End Sub

    ''' <summary>
    ''' Copies matched import rows with an ID above vIdUltimaRiga into this table. For example, a
    ''' value of 500 takes only rows 501 and later. Existing entries are found by description plus
    ''' ID_PDC, and the table is filled in two passes. In the first pass, rows for the company with
    ''' the fixed IDCODE are inserted as verified. In the second, rows for all other companies are
    ''' inserted as unverified. The first pass runs first, so its entries are already present when
    ''' the second pass checks for duplicates.
    ''' </summary>
    Sub ImportaRighe(vIdUltimaRiga As Long)

        Dim vRsDett As New DataTable
        Dim vRsVerifica As New DataTable

        Dim vR As DataRow

        Dim vRighePassate As Integer = 0
        ' vATT is reused for every insert, and vPAS is used only to load and delete existing
        ' entries.
        Dim vATT As New clsAI_RICLASSIFICAZIONI
        Dim vPAS As New clsAI_RICLASSIFICAZIONI
        Dim vEsisteGia As Boolean = False

        Dim vSql As String = ""

        ' The IDCODE test sits in the WHERE clause. An import row with no matching company has a
        ' NULL IDCODE, which fails both "=" here and "<>" in the second query, so such rows are
        ' taken by neither pass.
        vSql = "SELECT        TOP (100) PERCENT dbo.IMPORTAZIONI_RIGHE.ID, dbo.IMPORTAZIONI_RIGHE.DESCRIZIONE, dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC, dbo.AZIENDE.ID_BPE_VER, dbo.IMPORTAZIONI_RIGHE.CE, 
                         dbo.IMPORTAZIONI_RIGHE.SP, dbo.IMPORTAZIONI_RIGHE.AI_POWERED
FROM            dbo.AZIENDE RIGHT OUTER JOIN
                         dbo.IMPORTAZIONI ON dbo.AZIENDE.ID = dbo.IMPORTAZIONI.ID_AZIENDA RIGHT OUTER JOIN
                         dbo.IMPORTAZIONI_RIGHE ON dbo.IMPORTAZIONI.ID = dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE
WHERE        (dbo.IMPORTAZIONI_RIGHE.ABBINATO = 1) AND (dbo.AZIENDE.IDCODE = 'G6O8R8U5N8') AND (dbo.IMPORTAZIONI_RIGHE.ID > " & vIdUltimaRiga.ToString & ")"
        vRsDett.Clear()
        RiempiDataTable(vRsDett, vSql)
        For Each vR In vRsDett.Rows
            vRsVerifica.Clear()
            vEsisteGia = False
            ' Single quotes are doubled so the description stays inside the N'...' literal. For
            ' example, L'utile becomes N'L''utile'. ID_PDC is matched against the company's
            ' ID_BPE_VER.
            vSql = "SELECT ID, VERIFICATO FROM dbo.AI_RICLASSIFICAZIONI WHERE DESCRIZIONE = N'" & vR.Item("DESCRIZIONE").ToString.Replace("'", "''") & "' AND ID_PDC=" & vR.Item("ID_BPE_VER").ToString
            RiempiDataTable(vRsVerifica, vSql)
            ' Only the first matching entry is checked. If it is unverified, it is deleted and
            ' replaced below by a verified copy. If it is already verified, it is kept and the
            ' import row is skipped.
            If vRsVerifica.Rows.Count > 0 Then
                vPAS.Locate(vRsVerifica.Rows(0).Item("ID"))
                If Not vPAS.VERIFICATO Then
                    vPAS.Elimina(vRsVerifica.Rows(0).Item("ID"))
                Else
                    vEsisteGia = True
                End If
            End If
            If Not vEsisteGia Then
                ' Clearing first keeps values from the previous iteration out of the new row.
                ' Inserisci(0) then assigns a fresh ID to each insert.
                vATT.SvuotaCampi()
                vATT.ID_RIGA_IMPORTAZIONE = vR.Item("ID")
                vATT.DESCRIZIONE = vR.Item("DESCRIZIONE")
                vATT.ID_BPE_PC = vR.Item("ID_BPE_PC")
                vATT.ID_PDC = vR.Item("ID_BPE_VER")
                vATT.CE = CBool(vR.Item("CE"))
                vATT.SP = CBool(vR.Item("SP"))
                vATT.AI_POWERED = CBool(vR.Item("AI_POWERED"))
                vATT.VERIFICATO = True
                vATT.CONTROLLARE = False
                vATT.Inserisci(0)
                vRighePassate += 1
            End If
        Next

        vSql = "SELECT        TOP (100) PERCENT dbo.IMPORTAZIONI_RIGHE.ID, dbo.IMPORTAZIONI_RIGHE.DESCRIZIONE, dbo.IMPORTAZIONI_RIGHE.ID_BPE_PC, dbo.AZIENDE.ID_BPE_VER, dbo.IMPORTAZIONI_RIGHE.CE, 
                         dbo.IMPORTAZIONI_RIGHE.SP, dbo.IMPORTAZIONI_RIGHE.AI_POWERED
FROM            dbo.AZIENDE RIGHT OUTER JOIN
                         dbo.IMPORTAZIONI ON dbo.AZIENDE.ID = dbo.IMPORTAZIONI.ID_AZIENDA RIGHT OUTER JOIN
                         dbo.IMPORTAZIONI_RIGHE ON dbo.IMPORTAZIONI.ID = dbo.IMPORTAZIONI_RIGHE.ID_IMPORTAZIONE
WHERE        (dbo.IMPORTAZIONI_RIGHE.ABBINATO = 1) AND (dbo.AZIENDE.IDCODE <> 'G6O8R8U5N8') AND (dbo.IMPORTAZIONI_RIGHE.ID > " & vIdUltimaRiga.ToString & ")"
        ' Reusing vRsDett requires Clear, so the first pass's rows are not read again.
        vRsDett.Clear()
        RiempiDataTable(vRsDett, vSql)
        For Each vR In vRsDett.Rows
            vRsVerifica.Clear()
            vEsisteGia = False
            vSql = "SELECT ID, VERIFICATO FROM dbo.AI_RICLASSIFICAZIONI WHERE DESCRIZIONE = N'" & vR.Item("DESCRIZIONE").ToString.Replace("'", "''") & "' AND ID_PDC=" & vR.Item("ID_BPE_VER").ToString
            RiempiDataTable(vRsVerifica, vSql)
            ' In this pass any existing entry, verified or not, blocks the insert. Nothing is
            ' deleted here, so the first pass's verified entries are never replaced.
            If vRsVerifica.Rows.Count > 0 Then
                vEsisteGia = True
            End If
            If Not vEsisteGia Then
                vATT.SvuotaCampi()
                vATT.ID_RIGA_IMPORTAZIONE = vR.Item("ID")
                vATT.DESCRIZIONE = vR.Item("DESCRIZIONE")
                vATT.ID_BPE_PC = vR.Item("ID_BPE_PC")
                vATT.ID_PDC = vR.Item("ID_BPE_VER")
                vATT.CE = CBool(vR.Item("CE"))
                vATT.SP = CBool(vR.Item("SP"))
                vATT.AI_POWERED = CBool(vR.Item("AI_POWERED"))
                ' Rows from other companies go in unverified. A later first pass that finds the
                ' same description and ID_PDC will delete them and insert verified copies.
                vATT.VERIFICATO = False
                vATT.CONTROLLARE = False
                vATT.Inserisci(0)
                vRighePassate += 1
            End If
        Next

    End Sub

End Class
