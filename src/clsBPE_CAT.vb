' Keeps one BPE_CAT row in private fields and moves it between the database, the selection and
' edit dialogs, and callers. ConnettiDati and Locate fill the fields from a row by ID and set
' SELEZIONATO. Registra writes the fields back by ID, while Inserisci adds them as a new row and
' then reloads it. Seleziona, Edit and Nuovo wrap these steps around frmSelezionaCAT and
' frmEditCat, and act only when the dialog comes back with Tag "C". Every SqlCommand built here
' uses the instance's own connection, opened just before it runs and closed after.
Imports System.Data.SqlClient

Public Class clsBPE_CAT

    ''' <summary>
    ''' Table name concatenated into the SELECT, UPDATE and INSERT text and passed to EliminaRecord;
    ''' GetNextOrdine spells the name out itself, so a rename must change both.
    ''' </summary>
    Private mvarTableName As String = "BPE_CAT"

    ''' <summary>
    ''' Last ID set by Locate or Elimina; Locate sets it to 0 when the row is not found.
    ''' </summary>
    Private CurrentId As Long = 0

    ''' <summary>
    ''' One connection per instance, built from FileConfig; each method opens it right before its
    ''' command and closes it afterwards, so it is closed between calls.
    ''' </summary>
    Private connBPE_CAT As New SqlConnection(FileConfig)

    ''' <summary>
    ''' True only while the fields hold a row read by ConnettiDati; SvuotaCampi and a cancelled
    ''' Seleziona reset it, and Edit does nothing while it is False.
    ''' </summary>
    Private mvarSelezionato As Boolean = False

    ''' <summary>
    ''' Fields are cleared before the query, so when no row matches they stay at their defaults:
    ''' ConnettiDati(999) on a missing ID leaves ID at 0 and SELEZIONATO False.
    ''' </summary>
    Public Sub ConnettiDati(vData As Long)
        Dim cmdBPE_CAT As New SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connBPE_CAT)
        SvuotaCampi()
        connBPE_CAT.Open()
        Try

        ' SingleRow returns at most one row, so the loop body runs at most once.
        Using readBPE_CAT As SqlDataReader = cmdBPE_CAT.ExecuteReader(CommandBehavior.SingleRow)
            Try
                While readBPE_CAT.Read()

                    mvarID = readBPE_CAT("ID")
                    mvarCATEGORIA = readBPE_CAT("CATEGORIA")
                    ' Values are converted to the field types as they are assigned; a NULL column
                    ' cannot become a Boolean or number and throws into the Catch below.
                    mvarCE = readBPE_CAT("CE")
                    mvarSP = readBPE_CAT("SP")
                    mvarID_BPE_VER = readBPE_CAT("ID_BPE_VER")
                    mvarORDINE = readBPE_CAT("ORDINE")
                    mvarSelezionato = True
                End While
            Catch ex As Exception
                ' A failure partway through the row would leave a mix of stored and default
                ' values, so all fields are cleared and the record counts as not selected.
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            ' Runs whether or not reading failed; an error from ExecuteReader itself is not caught
            ' and still reaches the caller after the connection is closed.
            connBPE_CAT.Close()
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
    Private mvarID As Long = 0

    Public Property CATEGORIA() As String
        Get
            CATEGORIA = mvarCATEGORIA
        End Get
        Set(ByVal value As String)
            mvarCATEGORIA = value
        End Set
    End Property
    Private mvarCATEGORIA As String = ""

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

    ''' <summary>
    ''' Puts every field back to the value its declaration gives it and clears SELEZIONATO;
    ''' ConnettiDati relies on this to represent a missing row.
    ''' </summary>
    Public Sub SvuotaCampi()

        mvarID = 0
        mvarCATEGORIA = ""
        mvarCE = False
        mvarSP = False
        mvarID_BPE_VER = 0
        mvarORDINE = 0
        mvarSelezionato = False

    End Sub

    ''' <summary>
    ''' Writes the five non-key columns to the row whose ID is mvarID. Errors are only shown in a
    ''' message box and not rethrown, and an ID that matches no row updates nothing without any
    ''' error.
    ''' </summary>
    Public Sub Registra()
        Dim StringaSql As String = String.Empty

        StringaSql &= "UPDATE  " & mvarTableName.ToString & " SET CATEGORIA=@colCATEGORIA, CE=@colCE, SP=@colSP, ID_BPE_VER=@colID_BPE_VER, ORDINE=@colORDINE WHERE ID=" & mvarID.ToString

        Dim MyCommand As New SqlCommand()
        MyCommand.Connection = connBPE_CAT
        MyCommand.CommandType = CommandType.Text
        MyCommand.CommandText = StringaSql

        With MyCommand
            .Parameters.AddWithValue("@colCATEGORIA", mvarCATEGORIA)
            .Parameters.AddWithValue("@colCE", mvarCE)
            .Parameters.AddWithValue("@colSP", mvarSP)
            .Parameters.AddWithValue("@colID_BPE_VER", mvarID_BPE_VER)
            .Parameters.AddWithValue("@colORDINE", mvarORDINE)
        End With

        Try
            connBPE_CAT.Open()
            MyCommand.ExecuteNonQuery()
            connBPE_CAT.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        Finally
            ' Closing an already closed SqlConnection has no effect, so this call matters only
            ' when the update threw before the Close inside the Try.
            connBPE_CAT.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Found is decided by comparing the loaded ID with the requested one: ConnettiDati leaves ID
    ''' at 0 when no row matches, so Locate(42) on a missing row returns False.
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
    ''' A Vid of 0 takes the ID from xSys.GetNextTicket(0), and any other value is used as given.
    ''' Returns the new ID, or 0 after showing the error.
    ''' </summary>
    Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long

        If Vid = 0 Then
            Vid = xSys.GetNextTicket(0)
        End If

        Dim StringaSql As String = String.Empty
        StringaSql &= "INSERT INTO " & mvarTableName.ToString & " ([ID], [CATEGORIA], [CE], [SP], [ID_BPE_VER], [ORDINE]) "
        StringaSql &= " VALUES (@colID, @colCATEGORIA, @colCE, @colSP, @colID_BPE_VER, @colORDINE) "

        Dim MyCommand As New SqlCommand()
        MyCommand.Connection = connBPE_CAT
        MyCommand.CommandType = CommandType.Text
        MyCommand.CommandText = StringaSql

        With MyCommand
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colCATEGORIA", mvarCATEGORIA)
            .Parameters.AddWithValue("@colCE", mvarCE)
            .Parameters.AddWithValue("@colSP", mvarSP)
            .Parameters.AddWithValue("@colID_BPE_VER", mvarID_BPE_VER)
            .Parameters.AddWithValue("@colORDINE", mvarORDINE)
        End With

        Try
            connBPE_CAT.Open()
            MyCommand.ExecuteNonQuery()
            connBPE_CAT.Close()
            ' Reloading makes the fields and SELEZIONATO match the stored row, and the value
            ' returned is the ID read back, not Vid.
            ConnettiDati(Vid)
            Return mvarid
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
            connBPE_CAT.Close()
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' An xid of 0 only resets CurrentId and deletes nothing; otherwise the row is removed through
    ''' EliminaRecord and the fields are cleared.
    ''' </summary>
    Public Sub Elimina(ByVal xid As Long)
        CurrentId = xid
        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If
    End Sub

    ''' <summary>
    ''' vCe wins over vSP when both are True, because only one of the two flags is passed to the
    ''' dialog; vEdit unlocks the dialog through Sblocca.
    ''' </summary>
    Public Sub Seleziona(vIdPdC As Long, Optional vCe As Boolean = False, Optional vSP As Boolean = False, Optional vEdit As Boolean = False)

        Dim frmS As frmSelezionaCAT = New frmSelezionaCAT
        frmS.ID_PDC = vIdPdC
        If vCe = True Then
            frmS.CE = True
        ElseIf vSP = True Then
            frmS.SP = True
        End If
        If vEdit Then
            frmS.Sblocca()
        End If
        frmS.ShowDialog()
        ' On any outcome other than Tag "C", only SELEZIONATO is cleared and the fields keep their
        ' previous values.
        If frmS.Tag Is "C" Then
            ConnettiDati(frmS.IdCategoria)
        Else
            mvarSelezionato = False
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after its choice has been read.
        frmS.Dispose()

    End Sub

    ''' <summary>
    ''' Returns False when nothing is selected or the dialog is cancelled. Once confirmed it returns
    ''' True, because Registra reports failures only through its message box.
    ''' </summary>
    Friend Function Edit() As Boolean
        If mvarSelezionato = False Then Return False
        'chiamo la form di edit
        Using frmE As New frmEditCat
            frmE.CATEGORIA = mvarCATEGORIA
            frmE.CE = mvarCE
            frmE.SP = mvarSP
            frmE.ORDINE = mvarORDINE
            frmE.ShowDialog()
            If frmE.Tag Is "C" Then
                'Ricarico il record
                Locate(mvarId)
                'e lo modifico
                With frmE
                    ' Locate has just refreshed every column, so only the four dialog fields are
                    ' overwritten and ID_BPE_VER keeps its stored value.
                    mvarCATEGORIA = .CATEGORIA
                    mvarCE = .CE
                    mvarSP = .SP
                    mvarORDINE = .ORDINE
                End With
                'Registro le modifiche
                Registra()

                Return True
            Else
                Return False
            End If
        End Using
    End Function

    ''' <summary>
    ''' A top ORDINE of 300 in version vId gives 400, so new rows sort last; when there are no rows
    ''' or the query fails it gives 100.
    ''' </summary>
    Private Function GetNextOrdine(vId As Long) As Integer

        Dim aRet As Integer = 100

        Dim xSql As String
        xSql = "Select TOP(1) ORDINE From BPE_CAT WHERE ID_BPE_VER=" & vId.ToString & " ORDER BY ORDINE DESC"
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

    Friend Function Nuovo(vIdPdC As Long) As Long
        'Chiamo la form per inserire il nuovo cat
        Dim aOrdine As Integer = GetNextOrdine(vIdPdC)

        Using frmN As New frmEditCat
            frmN.ORDINE = aOrdine
            frmN.ShowDialog()
            If frmN.Tag Is "C" Then
                'compilo i campi
                With frmN
                    mvarCATEGORIA = .CATEGORIA
                    mvarCE = .CE
                    mvarSP = .SP
                    ' ID_BPE_VER comes from the argument because the dialog does not carry it; ID
                    ' is left to Inserisci(0) to assign.
                    mvarID_BPE_VER = vIdPdC
                    mvarORDINE = .ORDINE
                End With
                'registro
                Return Inserisci(0)
            Else
                Return 0
            End If
        End Using

    End Function

End Class
