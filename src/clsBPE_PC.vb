' Keeps one BPE_PC row of 21 columns in private fields and moves it between the database, the
' selection and edit dialogs, and callers. ConnettiDati and Locate fill the fields by ID and set
' SELEZIONATO. Registra writes every column except ID back by ID and records success in
' mvarRegistrato, while Inserisci adds the fields as a new row and reloads it. Seleziona, Edit and
' Nuovo wrap these steps around frmSelezionaPC and frmEditPC, and act only on Tag "C". The dialogs
' carry only some of the columns, so the others keep whatever the instance already holds.
Imports System.Data.SqlClient

Public Class clsBPE_PC

    ''' <summary>
    ''' Table name concatenated into the SELECT, UPDATE and INSERT text and passed to EliminaRecord;
    ''' GetNextOrdine writes the name out itself, so a rename must change both.
    ''' </summary>
    Private mvarTableName As String = "BPE_PC"

    ''' <summary>
    ''' Last ID set by Locate or Elimina; Locate sets it to 0 when the row is missing.
    ''' </summary>
    Private CurrentId As Long = 0

    ''' <summary>
    ''' One connection per instance, built from FileConfig; each method opens it just before its
    ''' SqlCommand runs and closes it afterwards.
    ''' </summary>
    Private connBPE_PC As New SqlConnection(FileConfig)

    ''' <summary>
    ''' True only while the fields hold a row read by ConnettiDati; SvuotaCampi and a cancelled
    ''' Seleziona reset it, and Edit without an ID refuses to run while it is False.
    ''' </summary>
    Private mvarSelezionato As Boolean = False

    ''' <summary>
    ''' Result of the last Registra: set False before the update and True only once ExecuteNonQuery
    ''' returns without error. It is True even when no row matched, and SvuotaCampi leaves it alone.
    ''' </summary>
    Private mvarRegistrato As Boolean = False

    ''' <summary>
    ''' Fields are cleared before the query, so a missing ID leaves ID at 0 and SELEZIONATO False,
    ''' which Locate uses to detect the miss.
    ''' </summary>
    Public Sub ConnettiDati(vData As Long)
        Dim cmdBPE_PC As New SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connBPE_PC)
        SvuotaCampi()
        connBPE_PC.Open()
        Try

        ' SingleRow returns at most one row, so the loop body runs at most once.
        Using readBPE_PC As SqlDataReader = cmdBPE_PC.ExecuteReader(CommandBehavior.SingleRow)
            Try
                While readBPE_PC.Read()

                    mvarID = readBPE_PC("ID")
                    mvarCONTO = readBPE_PC("CONTO")
                    mvarDESCRIZIONE = readBPE_PC("DESCRIZIONE")
                    ' Each value is converted to its field's type on assignment; a NULL in a
                    ' Boolean, numeric or Decimal column throws into the Catch below.
                    mvarTIPO = readBPE_PC("TIPO")
                    mvarID_CAT = readBPE_PC("ID_CAT")
                    mvarCE = readBPE_PC("CE")
                    mvarSP = readBPE_PC("SP")
                    mvarIMPORTO = readBPE_PC("IMPORTO")
                    mvarBUDGET = readBPE_PC("BUDGET")
                    mvarFLG01 = readBPE_PC("FLG01")
                    mvarFLG02 = readBPE_PC("FLG02")
                    mvarFLG03 = readBPE_PC("FLG03")
                    mvarFLG04 = readBPE_PC("FLG04")
                    mvarFLG05 = readBPE_PC("FLG05")
                    mvarID01 = readBPE_PC("ID01")
                    mvarID02 = readBPE_PC("ID02")
                    mvarID03 = readBPE_PC("ID03")
                    mvarID_BPE_VER = readBPE_PC("ID_BPE_VER")
                    mvarORDINE = readBPE_PC("ORDINE")
                    ' A column added to the table needs matching lines here, in SvuotaCampi, in
                    ' both SQL texts and in both parameter lists.
                    mvarPREVISIONALE = readBPE_PC("PREVISIONALE")
                    mvarRIC4DIR = readBPE_PC("RIC4DIR")
                    mvarSelezionato = True
                End While
            Catch ex As Exception
                ' A partial read would mix stored and default values, so everything is cleared and
                ' the record counts as not selected.
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            ' Runs whether or not reading failed; an error from ExecuteReader itself is not caught
            ' and still reaches the caller after the close.
            connBPE_PC.Close()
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
        Set(ByVal value As Long)
            mvarID = value
        End Set
    End Property
    ''' <summary>
    ''' Key of the loaded row; 0 means none is loaded, which Locate and Inserisci both rely on.
    ''' </summary>
    Private mvarID As Long = 0
    Public Property RIC4DIR() As String
        Get
            RIC4DIR = mvarRIC4DIR
        End Get
        Set(ByVal value As String)
            mvarRIC4DIR = value
        End Set
    End Property
    Private mvarRIC4DIR As String = ""

    Public Property CONTO() As String
        Get
            CONTO = mvarCONTO
        End Get
        Set(ByVal value As String)
            mvarCONTO = value
        End Set
    End Property
    Private mvarCONTO As String = ""

    Public Property DESCRIZIONE() As String
        Get
            DESCRIZIONE = mvarDESCRIZIONE
        End Get
        Set(ByVal value As String)
            mvarDESCRIZIONE = value
        End Set
    End Property
    Private mvarDESCRIZIONE As String = ""

    Public Property TIPO() As String
        Get
            TIPO = mvarTIPO
        End Get
        Set(ByVal value As String)
            mvarTIPO = value
        End Set
    End Property
    Private mvarTIPO As String = ""

    Public Property ID_CAT() As Long
        Get
            ID_CAT = mvarID_CAT
        End Get
        Set(ByVal value As Long)
            mvarID_CAT = value
        End Set
    End Property
    Private mvarID_CAT As Long = 0

    Public Property CE() As Boolean
        Get
            CE = mvarCE
        End Get
        Set(ByVal value As Boolean)
            mvarCE = value
        End Set
    End Property
    Private mvarCE As Boolean = False

    Public Property SP() As Boolean
        Get
            SP = mvarSP
        End Get
        Set(ByVal value As Boolean)
            mvarSP = value
        End Set
    End Property
    Private mvarSP As Boolean = False

    Public Property IMPORTO() As Decimal
        Get
            IMPORTO = mvarIMPORTO
        End Get
        Set(ByVal value As Decimal)
            mvarIMPORTO = value
        End Set
    End Property
    ''' <summary>
    ''' Read, bound and written as Decimal with no floating-point step. Neither dialog carries it,
    ''' so Edit keeps the stored amount and Nuovo keeps whatever the instance already holds.
    ''' </summary>
    Private mvarIMPORTO As Decimal = 0

    Public Property BUDGET() As Boolean
        Get
            BUDGET = mvarBUDGET
        End Get
        Set(ByVal value As Boolean)
            mvarBUDGET = value
        End Set
    End Property
    Private mvarBUDGET As Boolean = False

    Public Property FLG01() As Boolean
        Get
            FLG01 = mvarFLG01
        End Get
        Set(ByVal value As Boolean)
            mvarFLG01 = value
        End Set
    End Property
    Private mvarFLG01 As Boolean = False

    Public Property FLG02() As Boolean
        Get
            FLG02 = mvarFLG02
        End Get
        Set(ByVal value As Boolean)
            mvarFLG02 = value
        End Set
    End Property
    ''' <summary>
    ''' FLG02 to FLG05 and ID01 to ID03 are loaded, saved and inserted but never passed through
    ''' frmEditPC, so they change only through their properties.
    ''' </summary>
    Private mvarFLG02 As Boolean = False

    Public Property FLG03() As Boolean
        Get
            FLG03 = mvarFLG03
        End Get
        Set(ByVal value As Boolean)
            mvarFLG03 = value
        End Set
    End Property
    Private mvarFLG03 As Boolean = False

    Public Property FLG04() As Boolean
        Get
            FLG04 = mvarFLG04
        End Get
        Set(ByVal value As Boolean)
            mvarFLG04 = value
        End Set
    End Property
    Private mvarFLG04 As Boolean = False

    Public Property FLG05() As Boolean
        Get
            FLG05 = mvarFLG05
        End Get
        Set(ByVal value As Boolean)
            mvarFLG05 = value
        End Set
    End Property
    Private mvarFLG05 As Boolean = False

    Public Property ID01() As Long
        Get
            ID01 = mvarID01
        End Get
        Set(ByVal value As Long)
            mvarID01 = value
        End Set
    End Property
    Private mvarID01 As Long = 0

    Public Property ID02() As Long
        Get
            ID02 = mvarID02
        End Get
        Set(ByVal value As Long)
            mvarID02 = value
        End Set
    End Property
    Private mvarID02 As Long = 0

    Public Property ID03() As Long
        Get
            ID03 = mvarID03
        End Get
        Set(ByVal value As Long)
            mvarID03 = value
        End Set
    End Property
    Private mvarID03 As Long = 0

    Public Property ID_BPE_VER() As Long
        Get
            ID_BPE_VER = mvarID_BPE_VER
        End Get
        Set(ByVal value As Long)
            mvarID_BPE_VER = value
        End Set
    End Property
    Private mvarID_BPE_VER As Long = 0

    Public Property ORDINE() As Integer
        Get
            ORDINE = mvarORDINE
        End Get
        Set(ByVal value As Integer)
            mvarORDINE = value
        End Set
    End Property
    Private mvarORDINE As Integer = 0

    Public Property PREVISIONALE() As Boolean
        Get
            PREVISIONALE = mvarPREVISIONALE
        End Get
        Set(ByVal value As Boolean)
            mvarPREVISIONALE = value
        End Set
    End Property
    Private mvarPREVISIONALE As Boolean = False

    ''' <summary>
    ''' Resets all 21 column fields and SELEZIONATO to their declared defaults; mvarRegistrato is
    ''' left as it was.
    ''' </summary>
    Public Sub SvuotaCampi()

        mvarID = 0
        mvarCONTO = ""
        mvarDESCRIZIONE = ""
        mvarTIPO = ""
        mvarID_CAT = 0
        mvarCE = False
        mvarSP = False
        mvarIMPORTO = 0
        mvarBUDGET = False
        mvarFLG01 = False
        mvarFLG02 = False
        mvarFLG03 = False
        mvarFLG04 = False
        mvarFLG05 = False
        mvarID01 = 0
        mvarID02 = 0
        mvarID03 = 0
        mvarID_BPE_VER = 0
        mvarORDINE = 0
        mvarSelezionato = False
        mvarPREVISIONALE = False
        mvarRIC4DIR = ""

    End Sub

    ''' <summary>
    ''' Writes the fields to the row whose ID is mvarID. Failures show a message box instead of
    ''' throwing, so callers must check mvarRegistrato through Edit's result.
    ''' </summary>
    Public Sub Registra()
        Dim StringaSql As String = String.Empty

        ' Sets twenty columns, all except ID, which comes from mvarID in the WHERE clause; each
        ' @col name here must match one AddWithValue below.
        StringaSql &= "UPDATE  " & mvarTableName.ToString & " SET CONTO=@colCONTO, DESCRIZIONE=@colDESCRIZIONE, TIPO=@colTIPO, ID_CAT=@colID_CAT, CE=@colCE, SP=@colSP, IMPORTO=@colIMPORTO, BUDGET=@colBUDGET, FLG01=@colFLG01, FLG02=@colFLG02, FLG03=@colFLG03, FLG04=@colFLG04, FLG05=@colFLG05, ID01=@colID01, ID02=@colID02, ID03=@colID03, ID_BPE_VER=@colID_BPE_VER, ORDINE=@colORDINE, PREVISIONALE=@colPREVISIONALE, RIC4DIR=@colRIC4DIR WHERE ID=" & mvarId.ToString

        Dim MyCommand As New SqlCommand()
        MyCommand.Connection = connBPE_PC
        MyCommand.CommandType = CommandType.Text
        MyCommand.CommandText = StringaSql

        With MyCommand
            .Parameters.AddWithValue("@colCONTO", mvarCONTO)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colTIPO", mvarTIPO)
            .Parameters.AddWithValue("@colID_CAT", mvarID_CAT)
            .Parameters.AddWithValue("@colCE", mvarCE)
            .Parameters.AddWithValue("@colSP", mvarSP)
            .Parameters.AddWithValue("@colIMPORTO", mvarIMPORTO)
            .Parameters.AddWithValue("@colBUDGET", mvarBUDGET)
            .Parameters.AddWithValue("@colFLG01", mvarFLG01)
            .Parameters.AddWithValue("@colFLG02", mvarFLG02)
            .Parameters.AddWithValue("@colFLG03", mvarFLG03)
            .Parameters.AddWithValue("@colFLG04", mvarFLG04)
            .Parameters.AddWithValue("@colFLG05", mvarFLG05)
            .Parameters.AddWithValue("@colID01", mvarID01)
            .Parameters.AddWithValue("@colID02", mvarID02)
            .Parameters.AddWithValue("@colID03", mvarID03)
            .Parameters.AddWithValue("@colID_BPE_VER", mvarID_BPE_VER)
            .Parameters.AddWithValue("@colORDINE", mvarORDINE)
            .Parameters.AddWithValue("@colPREVISIONALE", mvarPREVISIONALE)
            .Parameters.AddWithValue("@colRIC4DIR", mvarRIC4DIR)
        End With

        mvarRegistrato = False
        Try
            connBPE_PC.Open()
            MyCommand.ExecuteNonQuery()
            mvarRegistrato = True
            connBPE_PC.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        Finally
            ' Closing an already closed SqlConnection has no effect, so this matters only when the
            ' update threw before the first Close.
            connBPE_PC.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Found is decided by comparing the loaded ID with the requested one: Locate(42) on a missing
    ''' row leaves ID at 0 and returns False.
    ''' </summary>
    Friend Function Locate(vId As Long) As Boolean

        ConnettiDati(vId)
        If mvarId = vId Then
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
    ''' A Vid of 0 takes the ID from xSys.GetNextTicket(0), and any other value is used as given;
    ''' returns the new ID, or 0 after showing the error.
    ''' </summary>
    Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long

        If Vid = 0 Then
            Vid = xSys.GetNextTicket(0)
        End If

        Dim StringaSql As String = String.Empty
        ' The column list must match the VALUES list position by position; SqlClient binds the
        ' parameters themselves by name, so the AddWithValue order does not matter.
        StringaSql &= "INSERT INTO " & mvarTableName.ToString & " ([ID], [CONTO], [DESCRIZIONE], [TIPO], [ID_CAT], [CE], [SP], [IMPORTO], [BUDGET], [FLG01], [FLG02], [FLG03], [FLG04], [FLG05], [ID01], [ID02], [ID03], [ID_BPE_VER], [ORDINE], [PREVISIONALE], [RIC4DIR]) "
        StringaSql &= " VALUES (@colID, @colCONTO, @colDESCRIZIONE, @colTIPO, @colID_CAT, @colCE, @colSP, @colIMPORTO, @colBUDGET, @colFLG01, @colFLG02, @colFLG03, @colFLG04, @colFLG05, @colID01, @colID02, @colID03, @colID_BPE_VER, @colORDINE, @colPREVISIONALE, @colRIC4DIR) "

        Dim MyCommand As New SqlCommand()
        MyCommand.Connection = connBPE_PC
        MyCommand.CommandType = CommandType.Text
        MyCommand.CommandText = StringaSql

        With MyCommand
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colCONTO", mvarCONTO)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colTIPO", mvarTIPO)
            .Parameters.AddWithValue("@colID_CAT", mvarID_CAT)
            .Parameters.AddWithValue("@colCE", mvarCE)
            .Parameters.AddWithValue("@colSP", mvarSP)
            .Parameters.AddWithValue("@colIMPORTO", mvarIMPORTO)
            .Parameters.AddWithValue("@colBUDGET", mvarBUDGET)
            .Parameters.AddWithValue("@colFLG01", mvarFLG01)
            .Parameters.AddWithValue("@colFLG02", mvarFLG02)
            .Parameters.AddWithValue("@colFLG03", mvarFLG03)
            .Parameters.AddWithValue("@colFLG04", mvarFLG04)
            .Parameters.AddWithValue("@colFLG05", mvarFLG05)
            .Parameters.AddWithValue("@colID01", mvarID01)
            .Parameters.AddWithValue("@colID02", mvarID02)
            .Parameters.AddWithValue("@colID03", mvarID03)
            .Parameters.AddWithValue("@colID_BPE_VER", mvarID_BPE_VER)
            .Parameters.AddWithValue("@colORDINE", mvarORDINE)
            .Parameters.AddWithValue("@colPREVISIONALE", mvarPREVISIONALE)
            .Parameters.AddWithValue("@colRIC4DIR", mvarRIC4DIR)
        End With

        Try
            connBPE_PC.Open()
            MyCommand.ExecuteNonQuery()
            connBPE_PC.Close()
            ' Reloading makes the fields and SELEZIONATO match the stored row, and the returned
            ' value is the ID read back rather than Vid.
            ConnettiDati(Vid)
            Return mvarid
        Catch ex As Exception
            ' The connection is closed before the message box, so it is not held open while the
            ' box waits for the user.
            connBPE_PC.Close()
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' An xid of 0 only resets CurrentId; otherwise the row goes through EliminaRecord and the
    ''' fields are cleared.
    ''' </summary>
    Public Sub Elimina(ByVal xid As Long)
        CurrentId = xid
        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the category picker, vCE and vSP are passed on independently, so both flags can reach
    ''' the dialog at once.
    ''' </summary>
    Public Sub Seleziona(vIdPdC As Long, Optional vCE As Boolean = False, Optional vSP As Boolean = False)

        Dim frmS As New frmSelezionaPC
        frmS.Text = "Seleziona piano dei conti"
        frmS.ID_PDC = vIdPdC
        If vCe = True Then
            frmS.CE = True
        End If
        If vSp = True Then
            frmS.SP = True
        End If
        frmS.ShowDialog()
        ' On anything but Tag "C", only SELEZIONATO is cleared and the fields keep their previous
        ' values.
        If frmS.Tag Is "C" Then
            ConnettiDati(frmS.IdPc)
        Else
            mvarSelezionato = False
        End If
        ' Forms shown with ShowDialog are not disposed on close, so it is disposed after its
        ' choice has been read.
        frmS.Dispose()

    End Sub

    ''' <summary>
    ''' With cId above 0 the row is first loaded by Locate, and Edit returns False if it is missing;
    ''' with 0 it works on the record already selected.
    ''' </summary>
    Friend Function Edit(Optional ByVal cId As Long = 0) As Boolean
        If cId > 0 Then
            If Not Locate(cid) Then Return False
        ElseIf mvarSelezionato = False Then
            Return False
        End If
        'chiamo la form di edit
        Using frmE As New frmEditPC
            ' The dialog gets the record's ID_BPE_VER as ID_PDC; IMPORTO, FLG02 to FLG05 and ID01
            ' to ID03 are not given to it.
            frmE.ID_PDC = mvarID_BPE_VER
            frmE.CONTO = mvarCONTO
            frmE.DESCRIZIONE = mvarDESCRIZIONE
            frmE.TIPO = mvarTIPO
            frmE.ID_CAT = mvarID_CAT
            frmE.CE = mvarCE
            frmE.SP = mvarSP
            frmE.BUDGET = mvarBUDGET
            frmE.FLG01 = mvarFLG01
            frmE.ORDINE = mvarORDINE
            frmE.PREVISIONALE = mvarPREVISIONALE
            frmE.RIC4DIR = mvarRIC4DIR
            frmE.ShowDialog()
            If frmE.Tag Is "C" Then
                'Ricarico il record
                Locate(mvarId)
                'e lo modifico
                With frmE
                    ' Locate has refreshed every column, so these eleven dialog values replace
                    ' fresh ones, while IMPORTO, FLG02 to FLG05, ID01 to ID03 and ID_BPE_VER keep
                    ' what the database holds.
                    mvarCONTO = .CONTO
                    mvarDESCRIZIONE = .DESCRIZIONE
                    mvarTIPO = .TIPO
                    mvarID_CAT = .ID_CAT
                    mvarCE = .CE
                    mvarSP = .SP
                    mvarBUDGET = .BUDGET
                    mvarFLG01 = .FLG01
                    mvarORDINE = .ORDINE
                    mvarPREVISIONALE = .PREVISIONALE
                    mvarRIC4DIR = .RIC4DIR
                End With
                'Registro le modifiche
                Registra()

                ' True only if Registra's update ran without an error.
                Return mvarRegistrato
            Else
                Return False
            End If
        End Using
    End Function

    ''' <summary>
    ''' A top ORDINE of 700 in version vId gives 800, so new accounts sort last; when there are no
    ''' rows or the query fails it gives 100.
    ''' </summary>
    Private Function GetNextOrdine(vId As Long) As Integer

        Dim aRet As Integer = 100

        Dim xSql As String
        xSql = "Select TOP(1) ORDINE From BPE_PC WHERE ID_BPE_VER=" & vId.ToString & " ORDER BY ORDINE DESC"
        Dim bTable As New DataTable
        Try
            RiempiDataTable(bTable, xSql)
            If bTable.Rows.Count > 0 Then
                aRet = CInt(bTable.Rows(0).Item("ORDINE")) + 100
            End If
        Catch ex As Exception

        End Try

        Return aRet

    End Function

    ''' <summary>
    ''' Returns the new ID from Inserisci, or 0 when the dialog is cancelled or the insert fails.
    ''' </summary>
    Friend Function Nuovo(vIdPdC As Long) As Long
        'Chiamo la form per inserire il nuovo cat
        Dim aOrdine As Integer = GetNextOrdine(vIdPdC)

        Using frmN As New frmEditPC
            frmN.ID_PDC = vIdPdC
            frmN.ORDINE = aOrdine
            frmN.ShowDialog()
            If frmN.Tag Is "C" Then
                'compilo i campi
                With frmN
                    mvarCONTO = .CONTO
                    mvarDESCRIZIONE = .DESCRIZIONE
                    mvarTIPO = .TIPO
                    mvarID_CAT = .ID_CAT
                    mvarCE = .CE
                    mvarSP = .SP
                    mvarBUDGET = .BUDGET
                    mvarFLG01 = .FLG01
                    ' ID_BPE_VER comes from the argument and ID from Inserisci(0). IMPORTO, FLG02
                    ' to FLG05 and ID01 to ID03 are not set here, so after an earlier Locate the
                    ' new row inherits that record's values.
                    mvarID_BPE_VER = vIdPdC
                    mvarORDINE = .ORDINE
                    mvarPREVISIONALE = .PREVISIONALE
                    mvarRIC4DIR = .RIC4DIR
                End With
                'registro
                Return Inserisci(0)
            Else
                Return 0
            End If
        End Using

    End Function

End Class
