' Maps one row of the BPE_VER table onto private fields and moves it between the database and the
' edit and selection forms. ConnettiDati loads a row by ID into the fields and the properties
' expose them. Registra writes the fields back as an UPDATE and Inserisci writes them as an
' INSERT. All three share one SqlConnection, and each opens and closes it itself. Locate, Edit,
' Nuovo and Seleziona build on these steps: they load a row or show a dialog, copy the form values
' into the fields and then save them, while NEXT_CE and NEXT_SP load a row, raise one order
' counter by 10 and save it again.
Imports System.Data.SqlClient

Public Class clsBPE_VER
    Dim mvarTableName As String = "BPE_VER"
    ''' <summary>
    ''' Set by Locate and by Elimina, and Elimina uses it to choose the row it deletes.
    ''' </summary>
    Dim CurrentId As Long = 0
    ''' <summary>
    ''' One connection serves every command of the instance. Each method opens it just before its
    ''' command and closes it in a Finally block, so calls made one after another never find it
    ''' already open.
    ''' </summary>
    Dim connBPE_VER As New SqlConnection(FileConfig)

    ''' <summary>
    ''' True only after ConnettiDati has read a row. Edit called without an ID relies on it to know
    ''' that a row is loaded.
    ''' </summary>
    Dim mvarSelezionato As Boolean = False
    Dim mvarID As Long = 0 'dichiarazione variabile privata
    Dim mvarDESCRIZIONE As String = "" 'dichiarazione variabile privata
    Dim mvarIDCODE As String = "" 'dichiarazione variabile privata
    Dim mvarPREDEFINITO As Boolean = False 'dichiarazione variabile privata
    Dim mvarORD_CE As Integer = 0 'dichiarazione variabile privata
    Dim mvarORD_SP As Integer = 0 'dichiarazione variabile privata
    Dim mvarSTANDARD As Boolean = False 'dichiarazione variabile privata
    ''' <summary>
    ''' Result of the last Registra. NEXT_CE and NEXT_SP read it to decide whether to report the new
    ''' order value or 0.
    ''' </summary>
    Dim mvarRegistrato As Boolean = False


    ''' <summary>
    ''' Clears the fields first, so if no row has the given ID the fields keep their defaults, with
    ''' ID 0 and SELEZIONATO False. A NULL column also keeps its cleared default. An exception from
    ''' Open is raised before the Try and reaches the caller.
    ''' </summary>
    Public Sub ConnettiDati(vData As Long)
        Dim sqlc As New SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connBPE_VER)
        SvuotaCampi()
        connBPE_VER.Open()
        Try
        ' SingleRow returns at most one row, so the loop body runs at most once.
        Using drf As SqlDataReader = sqlc.ExecuteReader(CommandBehavior.SingleRow)
            Try
                Do While drf.Read()
                    mvarID = drf.Item("ID")
                    If Not IsDBNull(drf.Item("DESCRIZIONE")) Then mvarDESCRIZIONE = drf.Item("DESCRIZIONE")
                    If Not IsDBNull(drf.Item("IDCODE")) Then mvarIDCODE = drf.Item("IDCODE")
                    If Not IsDBNull(drf.Item("PREDEFINITO")) Then mvarPREDEFINITO = drf.Item("PREDEFINITO")
                    If Not IsDBNull(drf.Item("ORD_CE")) Then mvarORD_CE = drf.Item("ORD_CE")
                    If Not IsDBNull(drf.Item("ORD_SP")) Then mvarORD_SP = drf.Item("ORD_SP")
                    If Not IsDBNull(drf.Item("STANDARD")) Then mvarSTANDARD = drf.Item("STANDARD")

                    mvarSelezionato = True
                Loop
            Catch ex As Exception
                ' A read or conversion error discards any values already copied, so a half-loaded
                ' row is never left marked as selected.
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            connBPE_VER.Close()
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

    Property DESCRIZIONE() As String
        Get
            DESCRIZIONE = mvarDESCRIZIONE
        End Get
        Set(ByVal Value As String)
            mvarDESCRIZIONE = Value
        End Set
    End Property

    Property IDCODE() As String
        Get
            IDCODE = mvarIDCODE
        End Get
        Set(ByVal Value As String)
            mvarIDCODE = Value
        End Set
    End Property

    Property [PREDEFINITO]() As Boolean
        Get
            [PREDEFINITO] = mvarPREDEFINITO
        End Get
        Set(ByVal Value As Boolean)
            mvarPREDEFINITO = Value
        End Set
    End Property

    Property ORD_CE() As Integer
        Get
            ORD_CE = mvarORD_CE
        End Get
        Set(ByVal Value As Integer)
            mvarORD_CE = Value
        End Set
    End Property

    Property ORD_SP() As Integer
        Get
            ORD_SP = mvarORD_SP
        End Get
        Set(ByVal Value As Integer)
            mvarORD_SP = Value
        End Set
    End Property

    Property [STANDARD]() As Boolean
        Get
            [STANDARD] = mvarSTANDARD
        End Get
        Set(ByVal Value As Boolean)
            mvarSTANDARD = Value
        End Set
    End Property

    ''' <summary>
    ''' Resets the same fields to their declared defaults. It leaves mvarRegistrato and CurrentId
    ''' unchanged.
    ''' </summary>
    Public Sub SvuotaCampi()
        mvarID = 0
        mvarDESCRIZIONE = ""
        mvarIDCODE = ""
        mvarPREDEFINITO = False
        mvarORD_CE = 0
        mvarORD_SP = 0
        mvarSTANDARD = False

        mvarSelezionato = False
    End Sub

    ''' <summary>
    ''' Updates the row whose ID equals mvarID. mvarRegistrato only reports that the command ran
    ''' without an exception, not how many rows it changed. Errors are shown in a message box and
    ''' are not rethrown.
    ''' </summary>
    Public Sub Registra()
        Dim strSql As String = String.Empty

        strSql = strSql & "UPDATE  " & mvarTableName.ToString & " SET DESCRIZIONE=@colDESCRIZIONE, IDCODE=@colIDCODE, PREDEFINITO=@colPREDEFINITO, ORD_CE=@colORD_CE, ORD_SP=@colORD_SP, STANDARD=@colSTANDARD WHERE ID=" & mvarID.ToString

        Dim comm As New SqlCommand()
        With comm
            .Connection = connBPE_VER
            .CommandType = CommandType.Text
            .CommandText = strSql
        End With

        With comm
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colPREDEFINITO", mvarPREDEFINITO)
            .Parameters.AddWithValue("@colORD_CE", mvarORD_CE)
            .Parameters.AddWithValue("@colORD_SP", mvarORD_SP)
            .Parameters.AddWithValue("@colSTANDARD", mvarSTANDARD)
        End With

        Try
            connBPE_VER.Open()
            comm.ExecuteNonQuery()
            mvarRegistrato = True
        Catch ex As Exception
            mvarRegistrato = False
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        Finally
            connBPE_VER.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Success is judged by comparing the ID loaded by ConnettiDati with the requested one. For
    ''' example, Locate(5) when row 5 is absent leaves mvarID at 0, so it returns False with the
    ''' fields cleared.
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
    ''' With Vid 0 a new number is taken from xSys.GetNextTicket(0). On success that ID is stored in
    ''' mvarID and returned. On failure it returns 0 and leaves mvarID as it was.
    ''' </summary>
    Friend Function Inserisci(Optional Vid As Long = 0) As Long
        If Vid = 0 Then Vid = xSys.GetNextTicket(0)
        Dim strSql As String = String.Empty

        strSql = strSql & "INSERT INTO " & mvarTableName.ToString & " ([ID], [DESCRIZIONE], [IDCODE], [PREDEFINITO], [ORD_CE], [ORD_SP], [STANDARD]) "
        strSql = strSql & " VALUES (@colID, @colDESCRIZIONE, @colIDCODE, @colPREDEFINITO, @colORD_CE, @colORD_SP, @colSTANDARD) "

        Dim comm As New SqlCommand()
        With comm
            .Connection = connBPE_VER
            .CommandType = CommandType.Text
            .CommandText = strSql
        End With

        With comm
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colPREDEFINITO", mvarPREDEFINITO)
            .Parameters.AddWithValue("@colORD_CE", mvarORD_CE)
            .Parameters.AddWithValue("@colORD_SP", mvarORD_SP)
            .Parameters.AddWithValue("@colSTANDARD", mvarSTANDARD)
        End With

        Try
            connBPE_VER.Open()
            comm.ExecuteNonQuery()
            mvarID = Vid
            Inserisci = mvarID
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Inserisci = 0
        Finally
            connBPE_VER.Close()
        End Try
    End Function

    ''' <summary>
    ''' An ID of 0 does nothing. Otherwise the row is removed through EliminaRecord and the fields
    ''' are cleared, whatever row they held.
    ''' </summary>
    Public Sub Elimina(xid As Long)
        CurrentId = xid
        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If
    End Sub

    ''' <summary>
    ''' A positive cId loads that row first. Without one, Edit needs a row already selected. Only
    ''' DESCRIZIONE and STANDARD are copied back from the form, and only when its Tag is "C".
    ''' </summary>
    Friend Function Edit(Optional ByVal cId As Long = 0) As Boolean
        If cId > 0 Then
            If Not Locate(cId) Then Return False
        ElseIf Not mvarSelezionato Then
            Return False
        End If

        Using frmEdit As New frmEditBPE_VER()
            With frmEdit
                .DESCRIZIONE = mvarDESCRIZIONE
                .ID = mvarID
                .IDCODE = mvarIDCODE
                .STANDARD = mvarSTANDARD
                .Nuovo = False
                .SimpleButton4.Enabled = False
                .ShowDialog()
                If .Tag Is "C" Then
                    ' Reloads the row before applying the two edited values, so the other columns
                    ' that Registra writes back match the database as it is now.
                    Locate(mvarID)
                    With frmEdit
                        mvarDESCRIZIONE = .DESCRIZIONE
                        mvarSTANDARD = .STANDARD
                    End With
                    Registra()
                    Edit = True
                    Exit Function
                End If
                Edit = False
            End With
        End Using
    End Function

    ''' <summary>
    ''' The ID is reserved before the dialog opens and is passed to the form, then used for the
    ''' INSERT. Returns the new ID, or 0 when the dialog is cancelled or the insert fails.
    ''' </summary>
    Friend Function Nuovo() As Long
        Dim vid As Long = xSys.GetNextTicket(0)
        Using frmEdit As New frmEditBPE_VER()
            With frmEdit
                .ID = vid
                .IDCODE = xAppIDCODE
                .ShowDialog()
                If .Tag Is "C" Then
                    With frmEdit
                        mvarDESCRIZIONE = .DESCRIZIONE
                        mvarIDCODE = .IDCODE
                        mvarPREDEFINITO = False
                        mvarSTANDARD = .STANDARD
                    End With
                    If Inserisci(vid) = 0 Then
                        ' When the insert fails, the BPE_PC and BPE_CAT rows already stored under
                        ' the reserved ID are removed, the same cleanup done on cancel.
                        EseguiSql("DELETE From BPE_PC WHERE ID_BPE_VER=" & vid.ToString)
                        EseguiSql("DELETE From BPE_CAT WHERE ID_BPE_VER=" & vid.ToString)
                        vid = 0
                    End If
                    Nuovo = vid
                Else
                    EseguiSql("DELETE From BPE_PC WHERE ID_BPE_VER=" & vid.ToString)
                    EseguiSql("DELETE From BPE_CAT WHERE ID_BPE_VER=" & vid.ToString)
                    Nuovo = 0
                End If
            End With
        End Using
    End Function

    ''' <summary>
    ''' When vSelezionaAzienda is True the form gets two extra filter flags. On cancel only
    ''' SELEZIONATO is reset, and the fields keep whatever they held before.
    ''' </summary>
    Public Sub Seleziona(Optional ByVal vSelezionaAzienda As Boolean = False)
        Dim frm As New frmBPEVersioni
        If vSelezionaAzienda = True Then
            frm.SelezioneAzienda = True
            frm.SelezionaSoloVersioniStandardBPExcel = True
        End If

        frm.AggiornaDati()
        frm.ShowDialog()

        If frm.Tag Is "C" Then
            ConnettiDati(frm.Id())
        Else
            mvarSelezionato = False
        End If
        frm.Dispose()
    End Sub


#Region "Order"
    ''' <summary>
    ''' Loads the row, raises ORD_CE by 10, saves it and returns the new value, or 0 if Registra
    ''' failed. For example, ORD_CE 30 becomes 40 in the database and 40 is returned.
    ''' </summary>
    Friend Function NEXT_CE(vIdPC) As Integer
        Locate(vIdPC)
        Dim ord As Integer = 0
        ord = mvarORD_CE + 10
        mvarORD_CE = ord
        Registra()
        If Not mvarRegistrato Then ord = 0
        NEXT_CE = ord
    End Function
    ''' <summary>
    ''' Same steps as NEXT_CE, applied to ORD_SP.
    ''' </summary>
    Friend Function NEXT_SP(vIdPC) As Integer
        Locate(vIdPC)
        Dim ord As Integer = 0
        ord = mvarORD_SP + 10
        mvarORD_SP = ord
        Registra()
        If Not mvarRegistrato Then ord = 0
        NEXT_SP = ord
    End Function
#End Region


End Class
