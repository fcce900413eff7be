' Maps rows of two SQL Server tables, a header table of economic forecasts and its detail table of
' amounts, onto two classes that each hold one row in private fields. A caller fills the fields
' through properties and calls Inserisci or Registra to write them, or calls Locate or
' ConnettiDati to read a row by ID back into the same fields. SvuotaCampi resets the fields
' between these steps, and SELEZIONATO reports whether the last read found a row. Each instance
' owns its own connection, which every method opens just before its command and closes afterwards.
' The header class also opens modal forms for editing, generating and loading forecast rows, and
' removes zero-amount detail rows linked to a header through ID_PREVISIONALE.
Imports System.Data.SqlClient
Imports Treeks.FunzionidiBase
Imports Treeks.Constants
Imports DevExpress.XtraEditors.Mask.MaskSettings
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors
Imports System.Windows.Forms


''' <summary>
''' Holds one row of PREVISIONALI_ECONOMICI, keyed by ID, with per-year consuntivo, previsionale,
''' total and deviation figures for a company and an ID_BPE_PC value, plus helpers that open the
''' forecast forms.
''' </summary>
Public Class clsPREVISIONALI
    ''' <summary>
    ''' The table name is concatenated into every SELECT, UPDATE and INSERT this class builds and is
    ''' also handed to EliminaRecord, so changing it redirects all of them at once.
    ''' </summary>
    Dim mvarTableName As String = "PREVISIONALI_ECONOMICI"
    ''' <summary>
    ''' Set by Locate to the found ID (0 when not found) and by Elimina to the ID passed in; only
    ''' Elimina's zero check reads it.
    ''' </summary>
    Dim CurrentId As Long = 0
    ''' <summary>
    ''' One connection per instance, built from the configured connection string; methods open and
    ''' close it around each command, so calls on the same instance must not overlap, since opening
    ''' an already open SqlConnection throws.
    ''' </summary>
    Dim connPREVISIONALI As New System.Data.SqlClient.SqlConnection(Variabili.FileConfig)
    ''' <summary>
    ''' True only after ConnettiDati has read a row; every call to SvuotaCampi resets it to False.
    ''' </summary>
    Private mvarSelezionato As Boolean = False
    Private mvarID As Long = 0
    Private mvarID_AZIENDA As Long = 0
    Private mvarID_BPE_PC As Long = 0
    Private mvarANNO As Short = 0
    Private mvarCONSUNTIVO As Decimal = 0
    Private mvarPREVISIONALE As Decimal = 0
    Private mvarTOTALE As Decimal = 0
    Private mvarSCOSTAMENTO As Decimal = 0
    Private mvarSCOSTAMENTO_P As Short = 0
    Private mvarID_ESPORTAZIONE As Long = 0
    ''' <summary>
    ''' 1 January 1900 is the starting value here and in SvuotaCampi, so a new record written
    ''' without setting DATA_ESPORTAZIONE stores that date.
    ''' </summary>
    Private mvarDATA_ESPORTAZIONE As Date = #1/1/1900#
    Private mvarIDCODE As String = ""
    Private mvarPREVISIONALE_TOTALE As Decimal = 0
    ''' <summary>
    ''' Caricamento Dati della Classe dal recordset
    ''' </summary>
    Public Sub ConnettiDati(ByVal vData As Long)
        ' The ID is a Long formatted into the query text, so vData 42 gives "Select * from
        ' PREVISIONALI_ECONOMICI where id=42".
        Dim sqlCom As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connPREVISIONALI)
        ' Clearing first means a missing row leaves every field at its empty value and SELEZIONATO
        ' False, which Locate relies on when it compares the ID.
        SvuotaCampi()
        ' Opened outside the Try, so a failed Open propagates to the caller with nothing to close;
        ' a failure in ExecuteReader also propagates, but only after the Finally closes the
        ' connection.
        connPREVISIONALI.Open()
        Try
        ' SingleRow asks for at most one row, so the loop body runs once or not at all.
        Using rset As SqlClient.SqlDataReader = sqlCom.ExecuteReader(CommandBehavior.SingleRow)
            Try
                Do While rset.Read()
                    ' Each column is converted implicitly to its field's type; a NULL or
                    ' unconvertible value throws, and the inner Catch turns that into a cleared,
                    ' unselected object rather than an error for the caller.
                    mvarID = rset("ID")
                    mvarID_AZIENDA = rset("ID_AZIENDA")
                    mvarID_BPE_PC = rset("ID_BPE_PC")
                    mvarANNO = rset("ANNO")
                    mvarCONSUNTIVO = rset("CONSUNTIVO")
                    mvarPREVISIONALE = rset("PREVISIONALE")
                    mvarTOTALE = rset("TOTALE")
                    mvarSCOSTAMENTO = rset("SCOSTAMENTO")
                    mvarSCOSTAMENTO_P = rset("SCOSTAMENTO_P")
                    mvarID_ESPORTAZIONE = rset("ID_ESPORTAZIONE")
                    mvarDATA_ESPORTAZIONE = rset("DATA_ESPORTAZIONE")
                    mvarIDCODE = rset("IDCODE")
                    mvarPREVISIONALE_TOTALE = rset("PREVISIONALE_TOTALE")
                    mvarSelezionato = True
                Loop
            Catch ex As Exception
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            connPREVISIONALI.Close()
        End Try
    End Sub
    Public ReadOnly Property SELEZIONATO() As Boolean
        Get
            Return mvarSelezionato
        End Get
    End Property
    Public Property ID() As Long
        Get
            ID = mvarID
        End Get
        Set(ByVal Value As Long)
            mvarID = Value
        End Set
    End Property
    Public Property ID_AZIENDA() As Long
        Get
            ID_AZIENDA = mvarID_AZIENDA
        End Get
        Set(ByVal Value As Long)
            mvarID_AZIENDA = Value
        End Set
    End Property
    Public Property ID_BPE_PC() As Long
        Get
            ID_BPE_PC = mvarID_BPE_PC
        End Get
        Set(ByVal Value As Long)
            mvarID_BPE_PC = Value
        End Set
    End Property
    Public Property ANNO() As Short
        Get
            ANNO = mvarANNO
        End Get
        Set(ByVal Value As Short)
            mvarANNO = Value
        End Set
    End Property
    Public Property CONSUNTIVO() As Decimal
        Get
            CONSUNTIVO = mvarCONSUNTIVO
        End Get
        Set(ByVal Value As Decimal)
            mvarCONSUNTIVO = Value
        End Set
    End Property
    Public Property PREVISIONALE() As Decimal
        Get
            PREVISIONALE = mvarPREVISIONALE
        End Get
        Set(ByVal Value As Decimal)
            mvarPREVISIONALE = Value
        End Set
    End Property
    Public Property TOTALE() As Decimal
        Get
            TOTALE = mvarTOTALE
        End Get
        Set(ByVal Value As Decimal)
            mvarTOTALE = Value
        End Set
    End Property
    Public Property SCOSTAMENTO() As Decimal
        Get
            SCOSTAMENTO = mvarSCOSTAMENTO
        End Get
        Set(ByVal Value As Decimal)
            mvarSCOSTAMENTO = Value
        End Set
    End Property
    Public Property SCOSTAMENTO_P() As Short
        Get
            SCOSTAMENTO_P = mvarSCOSTAMENTO_P
        End Get
        Set(ByVal Value As Short)
            mvarSCOSTAMENTO_P = Value
        End Set
    End Property
    Public Property ID_ESPORTAZIONE() As Long
        Get
            ID_ESPORTAZIONE = mvarID_ESPORTAZIONE
        End Get
        Set(ByVal Value As Long)
            mvarID_ESPORTAZIONE = Value
        End Set
    End Property
    Public Property DATA_ESPORTAZIONE() As Date
        Get
            DATA_ESPORTAZIONE = mvarDATA_ESPORTAZIONE
        End Get
        Set(ByVal Value As Date)
            mvarDATA_ESPORTAZIONE = Value
        End Set
    End Property
    Public Property IDCODE() As String
        Get
            IDCODE = mvarIDCODE
        End Get
        Set(ByVal Value As String)
            mvarIDCODE = Value
        End Set
    End Property
    Public Property PREVISIONALE_TOTALE() As Decimal
        Get
            PREVISIONALE_TOTALE = mvarPREVISIONALE_TOTALE
        End Get
        Set(ByVal Value As Decimal)
            mvarPREVISIONALE_TOTALE = Value
        End Set
    End Property
    ''' <summary>
    ''' Svuota tutti i campi della classe
    ''' </summary>
    Public Sub SvuotaCampi()
        ' Restores the same starting values the field declarations use, including the 1900 date,
        ' so a cleared object matches a new one; CurrentId is left as it was.
        mvarID = 0
        mvarID_AZIENDA = 0
        mvarID_BPE_PC = 0
        mvarANNO = 0
        mvarCONSUNTIVO = 0
        mvarPREVISIONALE = 0
        mvarTOTALE = 0
        mvarSCOSTAMENTO = 0
        mvarSCOSTAMENTO_P = 0
        mvarID_ESPORTAZIONE = 0
        mvarDATA_ESPORTAZIONE = #1/1/1900#
        mvarIDCODE = ""
        mvarSelezionato = False
        mvarPREVISIONALE_TOTALE = 0
    End Sub
    ''' <summary>
    ''' Aggiorna i dati correnti
    ''' </summary>
    Public Sub Registra()
        Dim strSQL As String = String.Empty
        ' Every column but ID is rewritten from the current fields, so a caller that loaded a row
        ' and changed one property writes the rest back unchanged; an object never loaded has
        ' mvarID 0, and the WHERE clause then targets ID 0.
        strSQL &= "UPDATE  " & mvarTableName.ToString & " SET "
        strSQL &= "ID_AZIENDA=@colID_AZIENDA, "
        strSQL &= "ID_BPE_PC=@colID_BPE_PC, "
        strSQL &= "ANNO=@colANNO, "
        strSQL &= "CONSUNTIVO=@colCONSUNTIVO, "
        strSQL &= "PREVISIONALE=@colPREVISIONALE, "
        strSQL &= "TOTALE=@colTOTALE, "
        strSQL &= "SCOSTAMENTO=@colSCOSTAMENTO, "
        strSQL &= "SCOSTAMENTO_P=@colSCOSTAMENTO_P, "
        strSQL &= "ID_ESPORTAZIONE=@colID_ESPORTAZIONE, "
        strSQL &= "DATA_ESPORTAZIONE=@colDATA_ESPORTAZIONE, "
        strSQL &= "IDCODE=@colIDCODE, "
        strSQL &= "PREVISIONALE_TOTALE=@colPREVISIONALE_TOTALE "
        strSQL &= "WHERE ID=" & mvarID.ToString
        Dim sqlSalva As New SqlClient.SqlCommand
        sqlSalva.Connection = connPREVISIONALI
        sqlSalva.CommandType = CommandType.Text
        sqlSalva.CommandText = strSQL
        With sqlSalva
            ' Parameter names must match the placeholders in the SQL text exactly; AddWithValue
            ' infers each SQL type from the field's .NET type (Long, Short, Decimal, Date,
            ' String).
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colID_BPE_PC", mvarID_BPE_PC)
            .Parameters.AddWithValue("@colANNO", mvarANNO)
            .Parameters.AddWithValue("@colCONSUNTIVO", mvarCONSUNTIVO)
            .Parameters.AddWithValue("@colPREVISIONALE", mvarPREVISIONALE)
            .Parameters.AddWithValue("@colTOTALE", mvarTOTALE)
            .Parameters.AddWithValue("@colSCOSTAMENTO", mvarSCOSTAMENTO)
            .Parameters.AddWithValue("@colSCOSTAMENTO_P", mvarSCOSTAMENTO_P)
            .Parameters.AddWithValue("@colID_ESPORTAZIONE", mvarID_ESPORTAZIONE)
            .Parameters.AddWithValue("@colDATA_ESPORTAZIONE", mvarDATA_ESPORTAZIONE)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colPREVISIONALE_TOTALE", mvarPREVISIONALE_TOTALE)
        End With
        ' Any failure, including Open, is reported in a message box and swallowed, so the caller
        ' gets neither a return value nor an exception telling it whether the row was saved; the
        ' connection is closed on both paths.
        Try
            connPREVISIONALI.Open()
            sqlSalva.ExecuteNonQuery()
            connPREVISIONALI.Close()
        Catch ex As Exception
            connPREVISIONALI.Close()
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        End Try
    End Sub
    ''' <summary>
    ''' Aggiorna i dati specificando l'ID
    ''' </summary>
    Friend Function Locate(ByVal vId As Long) As Boolean
        ' Success is decided by the reloaded ID equalling the requested one; since a missing row
        ' leaves mvarID at 0, Locate(0) returns True although nothing was read, while Locate(7)
        ' with no row 7 returns False.
        ConnettiDati(vId)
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
    ''' Inserisce i Datti che si trovano nella Classe
    ''' </summary>
    Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
        ' An ID of 0 means one is generated: the value returned by GetNextTicket(0) becomes the
        ' new row's ID; any other value is written as given.
        If Vid = 0 Then Vid = Variabili.xSys.GetNextTicket(0)
        Dim strSQL As String = String.Empty
        ' The column list and the VALUES list are matched by position and must stay in the same
        ' order; ID is written explicitly rather than left to the database.
        strSQL &= "INSERT INTO " & mvarTableName.ToString & " ([ID], [ID_AZIENDA], [ID_BPE_PC], [ANNO], [CONSUNTIVO], [PREVISIONALE], [TOTALE], [SCOSTAMENTO], [SCOSTAMENTO_P], [ID_ESPORTAZIONE], [DATA_ESPORTAZIONE], [IDCODE], [PREVISIONALE_TOTALE]) "
        strSQL &= " VALUES (@colID, @colID_AZIENDA, @colID_BPE_PC, @colANNO, @colCONSUNTIVO, @colPREVISIONALE, @colTOTALE, @colSCOSTAMENTO, @colSCOSTAMENTO_P, @colID_ESPORTAZIONE, @colDATA_ESPORTAZIONE, @colIDCODE, @colPREVISIONALE_TOTALE) "
        Dim sqlInserisce As New SqlClient.SqlCommand
        sqlInserisce.Connection = connPREVISIONALI
        sqlInserisce.CommandType = CommandType.Text
        sqlInserisce.CommandText = strSQL
        With sqlInserisce
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colID_BPE_PC", mvarID_BPE_PC)
            .Parameters.AddWithValue("@colANNO", mvarANNO)
            .Parameters.AddWithValue("@colCONSUNTIVO", mvarCONSUNTIVO)
            .Parameters.AddWithValue("@colPREVISIONALE", mvarPREVISIONALE)
            .Parameters.AddWithValue("@colTOTALE", mvarTOTALE)
            .Parameters.AddWithValue("@colSCOSTAMENTO", mvarSCOSTAMENTO)
            .Parameters.AddWithValue("@colSCOSTAMENTO_P", mvarSCOSTAMENTO_P)
            .Parameters.AddWithValue("@colID_ESPORTAZIONE", mvarID_ESPORTAZIONE)
            .Parameters.AddWithValue("@colDATA_ESPORTAZIONE", mvarDATA_ESPORTAZIONE)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colPREVISIONALE_TOTALE", mvarPREVISIONALE_TOTALE)
        End With
        Try
            connPREVISIONALI.Open()
            sqlInserisce.ExecuteNonQuery()
            connPREVISIONALI.Close()
            ' Reloading the row just written refreshes every field from the database and sets
            ' SELEZIONATO, so the returned value is Vid when the row can be read back and 0 when
            ' it cannot.
            ConnettiDati(Vid)
            Return mvarID
        Catch ex As Exception
            connPREVISIONALI.Close()
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Elimina il record con Id specificato
    ''' </summary>
    Public Sub Elimina(ByVal xid As Long)
        ' CurrentId takes the argument even when it is 0; an ID of 0 skips both the delete and the
        ' clearing, leaving the fields as they were.
        CurrentId = xid
        If Not CurrentId = 0 Then
            VariabiliDatabase.EliminaRecord(mvarTableName, CurrentId)
            ' The fields are cleared after deleting whatever ID was passed, even when it differs
            ' from the row currently held.
            SvuotaCampi()
        End If
    End Sub
    ''' <summary>
    ''' MODIFICA PREVISIONALE
    ''' </summary>
    Friend Function Edit(ByVal vIdAzienda As Long, ByVal vAnno As Short, vAzzeraConsuntivo As Boolean) As Boolean
        ' Passes the company, the year and the flag for resetting consuntivo values to the modal
        ' form; the function returns True whatever the dialog's outcome.
        Using frmModEdit As New frmEditPrevisionale

        frmModEdit.ID_AZIENDA = vIdAzienda
        frmModEdit.AZZERA_CONSUNTIVO = vAzzeraConsuntivo
        frmModEdit.ANNO = vAnno

        frmModEdit.ShowDialog()

        Dim cret As Object = frmModEdit.Tag
        End Using
        Return True
    End Function
    ''' <summary>
    ''' GENERA NUOVI ANNI PER GI SVILUPP ECONOMICI
    ''' </summary>
    Friend Function NuoviAnni(ByVal vIdAzienda As Long)
        ' Returns True only when the dialog ends with its Tag set to "C"; any other outcome
        ' returns False and generates nothing.
        Dim fRet As Boolean = False

        Using frmNA As New frmNuoviPrevisionali
            With frmNA
                ' The year control starts at the current calendar year, so the user changes it
                ' only to start from a different one.
                .intANNO.Value = Now.Year
                .ShowDialog()
                If .Tag Is "C" Then
                    ' The starting year and the number of years are read from the dialog and
                    ' passed on; the rows themselves are generated by the form that
                    ' GeneraRighePrevisionale opens.
                    Dim vAnno As Short = Convert.ToInt16(frmNA.intANNO.Value)
                    Dim vNumAnni As Short = frmNA.NumeroAnni.Value
                    GeneraRighePrevisionale(vIdAzienda, vAnno, vNumAnni)
                    fRet = True
                Else
                    fRet = False
                End If
            End With
        End Using

        Return fRet
    End Function
    Public Sub GeneraRighePrevisionale(ByVal vIdAzienda As Long, vAnno As Short, vNumeroAnni As Short)
        ' Hands the company, starting year and number of years to the modal generation form;
        ' nothing is returned, so the caller cannot tell from here what the form created.
        Using frmNA As New frmGeneraEditPrevisionali
            With frmNA
                .ID_AZIENDA = vIdAzienda
                .ANNO = vAnno
                .NUMEROANNI = vNumeroAnni
                .ShowDialog()
            End With
        End Using

    End Sub
    ''' <summary>
    ''' CARICA I BUDGET ALL'INTERNO DEL PREVISIONALE
    ''' </summary>
    Friend Function Recupera(ByVal cId As Long) As Boolean
        ' The ID is passed to the form as ID_BUDGET, and the function returns True whether or not
        ' anything was loaded.
        Using frmBdg As New frmGeneraEditBudget

        With frmBdg
            .ID_BUDGET = cId
            .ShowDialog()
        End With
        End Using
        Return True
    End Function
    ''' <summary>
    ''' Pilisce il previsionale dalle Linee che sono =0
    ''' </summary>
    Friend Function Pulisce(ByVal vIdPrevisionale As Long) As Boolean
        ' Removes only the detail rows of the given header whose IMPORTO is exactly 0, keeping the
        ' header row and all non-zero rows; an ID of 15 gives "... WHERE ID_PREVISIONALE=15 AND
        ' IMPORTO=0".
        EseguiSql("DELETE FROM PREVISIONALI_ECONOMICI_DATI WHERE ID_PREVISIONALE=" & vIdPrevisionale.ToString & " AND IMPORTO=0")
        Return True
    End Function

End Class
''' <summary>
'''DATI DELLE PREVISIONI ECONOMICHE PER SIGOLO BPE/PC
''' </summary>
Public Class clsPREVISIONALI_DATI
    ''' <summary>
    ''' Detail rows live in PREVISIONALI_ECONOMICI_DATI and point to their header through
    ''' ID_PREVISIONALE; the header class's Pulisce deletes from this same table.
    ''' </summary>
    Dim mvarTableName As String = "PREVISIONALI_ECONOMICI_DATI"
    Dim CurrentId As Long = 0
    ''' <summary>
    ''' Separate from the header class's connection, so a header object and a detail object each
    ''' open and close their own.
    ''' </summary>
    Dim connPREVISIONALI_DATI As New System.Data.SqlClient.SqlConnection(Variabili.FileConfig)
    Private mvarSelezionato As Boolean = False
    Private mvarID As Long = 0
    Private mvarID_PREVISIONALE As Long = 0
    Private mvarID_AZIENDA As Long = 0
    Private mvarID_BPE_PC As Long = 0
    Private mvarANNO As Short = 0
    Private mvarMESE As String = ""
    Private mvarDATA As Integer = 0
    Private mvarIMPORTO As Decimal = 0

    ''' <summary>
    ''' Caricamento Dati della Classe dal recordset
    ''' </summary>
    Public Sub ConnettiDati(ByVal vData As Long)
        ' Follows the same load pattern as the header class: clear, open, read at most one row,
        ' clear again on any conversion error, and close in every case.
        Dim sqlCom As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connPREVISIONALI_DATI)
        SvuotaCampi()
        connPREVISIONALI_DATI.Open()
        Try
        Using rset As SqlClient.SqlDataReader = sqlCom.ExecuteReader(CommandBehavior.SingleRow)
            Try
                Do While rset.Read()
                    ' A NULL in any column, MESE included, makes the conversion throw and leaves
                    ' the object cleared and unselected.
                    mvarID = rset("ID")
                    mvarID_PREVISIONALE = rset("ID_PREVISIONALE")
                    mvarID_AZIENDA = rset("ID_AZIENDA")
                    mvarID_BPE_PC = rset("ID_BPE_PC")
                    mvarANNO = rset("ANNO")
                    mvarMESE = rset("MESE")
                    mvarDATA = rset("DATA")
                    mvarIMPORTO = rset("IMPORTO")
                    mvarSelezionato = True
                Loop
            Catch ex As Exception
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            connPREVISIONALI_DATI.Close()
        End Try
    End Sub
    Public ReadOnly Property SELEZIONATO() As Boolean
        Get
            Return mvarSelezionato
        End Get
    End Property
    Public Property ID() As Long
        Get
            ID = mvarID
        End Get
        Set(ByVal Value As Long)
            mvarID = Value
        End Set
    End Property
    Public Property ID_PREVISIONALE() As Long
        Get
            ID_PREVISIONALE = mvarID_PREVISIONALE
        End Get
        Set(ByVal Value As Long)
            mvarID_PREVISIONALE = Value
        End Set
    End Property
    Public Property ID_AZIENDA() As Long
        Get
            ID_AZIENDA = mvarID_AZIENDA
        End Get
        Set(ByVal Value As Long)
            mvarID_AZIENDA = Value
        End Set
    End Property
    Public Property ID_BPE_PC() As Long
        Get
            ID_BPE_PC = mvarID_BPE_PC
        End Get
        Set(ByVal Value As Long)
            mvarID_BPE_PC = Value
        End Set
    End Property
    Public Property ANNO() As Short
        Get
            ANNO = mvarANNO
        End Get
        Set(ByVal Value As Short)
            mvarANNO = Value
        End Set
    End Property
    Public Property MESE() As String
        Get
            MESE = mvarMESE
        End Get
        Set(ByVal Value As String)
            mvarMESE = Value
        End Set
    End Property
    Public Property DATA() As Integer
        Get
            DATA = mvarDATA
        End Get
        Set(ByVal Value As Integer)
            mvarDATA = Value
        End Set
    End Property
    Public Property IMPORTO() As Decimal
        Get
            IMPORTO = mvarIMPORTO
        End Get
        Set(ByVal Value As Decimal)
            mvarIMPORTO = Value
        End Set
    End Property

    ''' <summary>
    ''' Svuota tutti i campi della classe
    ''' </summary>
    Public Sub SvuotaCampi()
        ' Restores the declaration defaults; CurrentId is not touched.
        mvarID = 0
        mvarID_PREVISIONALE = 0
        mvarID_AZIENDA = 0
        mvarID_BPE_PC = 0
        mvarANNO = 0
        mvarMESE = ""
        mvarDATA = 0
        mvarIMPORTO = 0
        mvarSelezionato = False
    End Sub
    ''' <summary>
    ''' Aggiorna i dati correnti
    ''' </summary>
    Public Sub Registra()
        Dim strSQL As String = String.Empty
        ' Rewrites every column except ID from the fields, targeting the row whose ID is held in
        ' mvarID; a failure only shows a message box.
        strSQL &= "UPDATE  " & mvarTableName.ToString & " SET "
        strSQL &= "ID_PREVISIONALE=@colID_PREVISIONALE, "
        strSQL &= "ID_AZIENDA=@colID_AZIENDA, "
        strSQL &= "ID_BPE_PC=@colID_BPE_PC, "
        strSQL &= "ANNO=@colANNO, "
        strSQL &= "MESE=@colMESE, "
        strSQL &= "DATA=@colDATA, "
        strSQL &= "IMPORTO=@colIMPORTO "
        strSQL &= "WHERE ID=" & mvarID.ToString
        Dim sqlSalva As New SqlClient.SqlCommand
        sqlSalva.Connection = connPREVISIONALI_DATI
        sqlSalva.CommandType = CommandType.Text
        sqlSalva.CommandText = strSQL
        With sqlSalva
            .Parameters.AddWithValue("@colID_PREVISIONALE", mvarID_PREVISIONALE)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colID_BPE_PC", mvarID_BPE_PC)
            .Parameters.AddWithValue("@colANNO", mvarANNO)
            .Parameters.AddWithValue("@colMESE", mvarMESE)
            .Parameters.AddWithValue("@colDATA", mvarDATA)
            .Parameters.AddWithValue("@colIMPORTO", mvarIMPORTO)
        End With
        Try
            connPREVISIONALI_DATI.Open()
            sqlSalva.ExecuteNonQuery()
            connPREVISIONALI_DATI.Close()
        Catch ex As Exception
            connPREVISIONALI_DATI.Close()
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        End Try
    End Sub
    ''' <summary>
    ''' Aggiorna i dati specificando l'ID
    ''' </summary>
    Friend Function Locate(ByVal vId As Long) As Boolean
        ConnettiDati(vId)
        ' The same test as in the header class: a missing row leaves mvarID at 0, so only a
        ' request for 0 can succeed without a row.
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
    ''' Inserisce i Datti che si trovano nella Classe
    ''' </summary>
    Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
        ' Follows the same ID rule as the header insert: 0 takes the new ID from GetNextTicket(0).
        If Vid = 0 Then Vid = Variabili.xSys.GetNextTicket(0)
        Dim strSQL As String = String.Empty
        strSQL &= "INSERT INTO " & mvarTableName.ToString & " ([ID], [ID_PREVISIONALE], [ID_AZIENDA], [ID_BPE_PC], [ANNO], [MESE], [DATA], [IMPORTO]) "
        strSQL &= " VALUES (@colID, @colID_PREVISIONALE, @colID_AZIENDA, @colID_BPE_PC, @colANNO, @colMESE, @colDATA, @colIMPORTO) "
        Dim sqlInserisce As New SqlClient.SqlCommand
        sqlInserisce.Connection = connPREVISIONALI_DATI
        sqlInserisce.CommandType = CommandType.Text
        sqlInserisce.CommandText = strSQL
        With sqlInserisce
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colID_PREVISIONALE", mvarID_PREVISIONALE)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colID_BPE_PC", mvarID_BPE_PC)
            .Parameters.AddWithValue("@colANNO", mvarANNO)
            .Parameters.AddWithValue("@colMESE", mvarMESE)
            .Parameters.AddWithValue("@colDATA", mvarDATA)
            .Parameters.AddWithValue("@colIMPORTO", mvarIMPORTO)
        End With
        Try
            connPREVISIONALI_DATI.Open()
            sqlInserisce.ExecuteNonQuery()
            connPREVISIONALI_DATI.Close()
            ' Reloads the new row, so the return value is Vid on success and 0 when the row cannot
            ' be read back or any step throws.
            ConnettiDati(Vid)
            Return mvarID
        Catch ex As Exception
            connPREVISIONALI_DATI.Close()
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Elimina il record con Id specificato
    ''' </summary>
    Public Sub Elimina(ByVal xid As Long)
        ' An ID of 0 is skipped; any other ID is deleted through EliminaRecord and the fields are
        ' cleared afterwards.
        CurrentId = xid
        If Not CurrentId = 0 Then
            VariabiliDatabase.EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If
    End Sub

End Class
