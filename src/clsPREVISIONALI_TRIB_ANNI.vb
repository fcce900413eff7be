' Keeps one PREVISIONALI_TRIB_ANNI row, a year of a PREVISIONALI_TRIB record with two decimal
' totals, in private fields. ConnettiDati and Locate load a row, and Inserisci and Registra write
' the fields back. Elimina also removes the PREVISIONALI_TRIB_DATI rows of the same parent and
' year. clsPREVISIONALI_TRIB creates and copies year rows through this class, and each command
' here opens the instance's connection and closes it in a Finally block.
Imports System.Data.SqlClient

Public Class clsPREVISIONALI_TRIB_ANNI
    ''' <summary>
    ''' Names the table in the SELECT, INSERT and UPDATE and is passed to EliminaRecord.
    ''' </summary>
    Private mvarTableName As String = "PREVISIONALI_TRIB_ANNI"
    Private CurrentId As Long = 0
    ''' <summary>
    ''' Each method opens it for one command and closes it in Finally, whether or not the command
    ''' fails.
    ''' </summary>
    Private connPREVISIONALI_TRIB_ANNI As SqlConnection = New SqlConnection(FileConfig)
    'local variable(s) to hold property value(s)
    Private mvarSelezionato As Boolean = False 'local copy
    'local variable(s) to hold property value(s)
    Private mvarID As Long = 0 'local copy
    'local variable(s) to hold property value(s)
    Private mvarID_PREVISIONALI_TRIB As Long = 0 'local copy
    'local variable(s) to hold property value(s)
    Private mvarID_AZIENDA As Long = 0 'local copy
    'local variable(s) to hold property value(s)
    Private mvarANNO As Short = 0 'local copy
    'local variable(s) to hold property value(s)
    Private mvarIDCODE As String = "" 'local copy
    'local variable(s) to hold property value(s)
    Private mvarTOT_QUOTA_CAPITALE As Decimal = 0 'local copy
    'local variable(s) to hold property value(s)
    Private mvarTOT_SAN_INT As Decimal = 0 'local copy
    ''' <summary>
    ''' Clears the fields before reading, so an unknown ID leaves the defaults and SELEZIONATO
    ''' False. Exceptions from Open or ExecuteReader propagate after Finally closes the connection.
    ''' </summary>
    Public Sub ConnettiDati(ByVal vData As Long)
        Dim MyCmd As SqlCommand = New SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connPREVISIONALI_TRIB_ANNI)
        SvuotaCampi()
        Try
        connPREVISIONALI_TRIB_ANNI.Open()
        Using MyReader As SqlDataReader = MyCmd.ExecuteReader(CommandBehavior.SingleRow)
            Try
                ' With SingleRow the loop runs at most once.
                While MyReader.Read
                    mvarID = MyReader("ID")
                    mvarID_PREVISIONALI_TRIB = MyReader("ID_PREVISIONALI_TRIB")
                    mvarID_AZIENDA = MyReader("ID_AZIENDA")
                    ' ANNO goes into a Short field and the totals into Decimal fields. A NULL in
                    ' any of them throws, and the catch below discards the partial load.
                    mvarANNO = MyReader("ANNO")
                    mvarIDCODE = MyReader("IDCODE")
                    mvarTOT_QUOTA_CAPITALE = MyReader("TOT_QUOTA_CAPITALE")
                    mvarTOT_SAN_INT = MyReader("TOT_SAN_INT")
                    mvarSelezionato = True
                End While
            Catch ex As Exception
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using ' chiude e dealloca il datareader
        Finally
            connPREVISIONALI_TRIB_ANNI.Close()
        End Try
    End Sub
    ''' <summary>
    ''' True only after ConnettiDati reads a row, and only until SvuotaCampi runs.
    ''' </summary>
    Public ReadOnly Property SELEZIONATO() As Boolean
        Get
            SELEZIONATO = mvarSelezionato
        End Get
    End Property

    Public Property ID() As Long
        Get
            ID = mvarID
        End Get
        Set
            mvarID = Value
        End Set
    End Property

    Public Property ID_PREVISIONALI_TRIB() As Long
        Get
            ID_PREVISIONALI_TRIB = mvarID_PREVISIONALI_TRIB
        End Get
        Set(value As Long)
            mvarID_PREVISIONALI_TRIB = value
        End Set
    End Property

    Public Property ID_AZIENDA() As Long
        Get
            ID_AZIENDA = mvarID_AZIENDA
        End Get
        Set(value As Long)
            mvarID_AZIENDA = value
        End Set
    End Property

    Public Property ANNO() As Short
        Get
            ANNO = mvarANNO
        End Get
        Set(value As Short)
            mvarANNO = value
        End Set
    End Property

    Public Property IDCODE() As String
        Get
            IDCODE = mvarIDCODE
        End Get
        Set(value As String)
            mvarIDCODE = value
        End Set
    End Property

    Public Property TOT_QUOTA_CAPITALE() As Decimal
        Get
            TOT_QUOTA_CAPITALE = mvarTOT_QUOTA_CAPITALE
        End Get
        Set(value As Decimal)
            mvarTOT_QUOTA_CAPITALE = value
        End Set
    End Property

    Public Property TOT_SAN_INT() As Decimal
        Get
            TOT_SAN_INT = mvarTOT_SAN_INT
        End Get
        Set(value As Decimal)
            mvarTOT_SAN_INT = value
        End Set
    End Property
    ''' <summary>
    ''' Also zeroes both totals, so clsPREVISIONALI_TRIB.GeneraAnni inserts new years with totals of
    ''' 0.
    ''' </summary>
    Public Sub SvuotaCampi()
        mvarID = 0
        mvarID_PREVISIONALI_TRIB = 0
        mvarID_AZIENDA = 0
        mvarANNO = 0
        mvarIDCODE = ""
        mvarTOT_QUOTA_CAPITALE = 0
        mvarTOT_SAN_INT = 0
        mvarSelezionato = False
    End Sub
    ''' <summary>
    ''' Rewrites every data column of the row with ID mvarID from the fields, and an ID with no row
    ''' updates nothing. Errors only show a message box.
    ''' </summary>
    Public Sub Registra()
        Dim myUpd As String = String.Empty
        myUpd = myUpd & "UPDATE  " & mvarTableName.ToString & " SET "
        myUpd = myUpd & "ID_PREVISIONALI_TRIB=@colID_PREVISIONALI_TRIB, "
        myUpd = myUpd & "ID_AZIENDA=@colID_AZIENDA, "
        myUpd = myUpd & "ANNO=@colANNO, "
        myUpd = myUpd & "IDCODE=@colIDCODE, "
        myUpd = myUpd & "TOT_QUOTA_CAPITALE=@colTOT_QUOTA_CAPITALE, "
        myUpd = myUpd & "TOT_SAN_INT=@colTOT_SAN_INT "
        myUpd = myUpd & "WHERE ID=" & mvarID.ToString
        Dim MyCmd As New SqlCommand
        MyCmd.Connection = connPREVISIONALI_TRIB_ANNI
        MyCmd.CommandType = CommandType.Text
        MyCmd.CommandText = myUpd
        With MyCmd
            .Parameters.AddWithValue("@colID_PREVISIONALI_TRIB", mvarID_PREVISIONALI_TRIB)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colANNO", mvarANNO)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colTOT_QUOTA_CAPITALE", mvarTOT_QUOTA_CAPITALE)
            .Parameters.AddWithValue("@colTOT_SAN_INT", mvarTOT_SAN_INT)
        End With
        Try
            connPREVISIONALI_TRIB_ANNI.Open()
            MyCmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        Finally
            connPREVISIONALI_TRIB_ANNI.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when the loaded ID equals vId. Otherwise CurrentId becomes 0 and the fields are
    ''' cleared.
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
    ''' With Vid 0 a new ID comes from xSys.GetNextTicket(0). mvarID is set to the new ID only after
    ''' the INSERT succeeds, and on failure 0 is returned.
    ''' </summary>
    Friend Function Inserisci(Optional Vid As Long = 0) As Long
        If Vid = 0 Then Vid = xSys.GetNextTicket(0)
        Dim Inst As String = String.Empty
        Inst = Inst & "INSERT INTO " & mvarTableName.ToString & " ("
        Inst = Inst & "[ID], "
        Inst = Inst & "[ID_PREVISIONALI_TRIB], "
        Inst = Inst & "[ID_AZIENDA], "
        Inst = Inst & "[ANNO], "
        Inst = Inst & "[IDCODE], "
        Inst = Inst & "[TOT_QUOTA_CAPITALE], "
        Inst = Inst & "[TOT_SAN_INT]) "
        Inst = Inst & " VALUES (@colID, @colID_PREVISIONALI_TRIB, @colID_AZIENDA, @colANNO, @colIDCODE, @colTOT_QUOTA_CAPITALE, @colTOT_SAN_INT) "
        Dim MyCmd As New SqlCommand
        MyCmd.Connection = connPREVISIONALI_TRIB_ANNI
        MyCmd.CommandType = CommandType.Text
        MyCmd.CommandText = Inst
        With MyCmd
            ' Vid is the resolved ID, drawn from the ticket when 0 was passed.
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colID_PREVISIONALI_TRIB", mvarID_PREVISIONALI_TRIB)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colANNO", mvarANNO)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colTOT_QUOTA_CAPITALE", mvarTOT_QUOTA_CAPITALE)
            .Parameters.AddWithValue("@colTOT_SAN_INT", mvarTOT_SAN_INT)
        End With
        Try
            connPREVISIONALI_TRIB_ANNI.Open()
            MyCmd.ExecuteNonQuery()
            mvarID = Vid
            Inserisci = mvarID
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Inserisci = 0
        Finally
            connPREVISIONALI_TRIB_ANNI.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads the row first so its year and parent survive the delete; they select the
    ''' PREVISIONALI_TRIB_DATI rows to remove. Nothing happens for xid 0. If xid is not found, both
    ''' values stay 0, so the data delete targets parent 0 and year 0.
    ''' </summary>
    Public Sub Elimina(xid As Long)
        CurrentId = xid   ' assegno il valore al currentId
        Dim myAnno As Short
        Dim myId_Prev As Long
        If CurrentId <> 0 Then
            Me.Locate(xid)
            ' Copied before EliminaRecord and SvuotaCampi, which zero the fields.
            myAnno = Me.mvarANNO
            myId_Prev = Me.mvarID_PREVISIONALI_TRIB
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
            EseguiSql("DELETE FROM PREVISIONALI_TRIB_DATI WHERE ID_PREVISIONALE_TRIB=" & myId_Prev.ToString & " AND ANNO=" & myAnno.ToString)
        End If
    End Sub
    ''' <summary>
    ''' The form receives only the year-row ID. On confirmation the row is reloaded and Registra
    ''' writes the reloaded values back, so this method sets no column itself. Returns True when
    ''' confirmed and False otherwise.
    ''' </summary>
    Friend Function Edit(vIdAnno As Long) As Boolean
        Me.Locate(vIdAnno)
        Using ModuloEdit As New frmEditRigaTributario
            ModuloEdit.ID_ANNO = vIdAnno
            ModuloEdit.ShowDialog()
            ' Confirmation means the form's Tag is "C".
            If ModuloEdit.Tag Is "C" Then

                Me.Locate(mvarID)
                Me.Registra()
                Edit = True
            Else
                Edit = False
            End If
        End Using
    End Function

End Class
