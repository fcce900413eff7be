' Loads, edits, inserts and deletes single rows of the TEMPLATE table, holding one row at a time
' in private fields that the public properties expose. Every database method shares the one
' connTEMPLATE connection, opening it just for its own command and closing it afterwards, so calls
' must not overlap. ConnettiDati fills the fields and sets SELEZIONATO, and Locate, Seleziona and
' Edit build on it. Edit and Nuovo show an edit dialog, copy the confirmed values into the fields,
' then save them through Registra or Inserisci.
Imports System
Imports System.Data
Imports System.Data.SqlClient

Public Class clsTEMPLATE

    Private mvarTableName As String = "TEMPLATE"
    ''' <summary>
    ''' Id last set by Locate or Elimina; Locate sets it to 0 when the row is not found.
    ''' </summary>
    Private CurrentId As Long = 0
    Dim connTEMPLATE As New SqlConnection(Variabili.FileConfig)
    ''' <summary>
    ''' True only after ConnettiDati has read a row; SvuotaCampi and any failure reset it.
    ''' </summary>
    Private mvarSelezionato As Boolean = False
    Private mvarID As Long = 0
    Private mvarDESCRIZIONE As String = ""
    Private mvarGENERALE As Boolean = False
    Private mvarAZIENDALE As Boolean = False
    Private mvarID_AZIENDA As Long = 0
    Private mvarAC As Boolean = False
    Private mvarIDCODE As String = ""
    Private mvarMASTER As Boolean = False

    Public Sub ConnettiDati(ByVal vData As Long)
        ' The id is a Long, so the concatenated text can only be a number.
        Dim SQL As String = "Select * from " & mvarTableName & " where id=" & vData.ToString
        Dim cmdTEMPLATE As New SqlCommand(SQL, connTEMPLATE)
        ' Fields are cleared first, so if no row matches, ID stays 0 and SELEZIONATO stays False.
        SvuotaCampi()
        connTEMPLATE.Open()
        Try
        Using drTEMPLATE As SqlDataReader = cmdTEMPLATE.ExecuteReader(CommandBehavior.SingleRow)
            Try
                ' CommandBehavior.SingleRow limits the read to at most one row, so this loop runs
                ' once or not at all.
                Do While drTEMPLATE.Read
                    mvarID = drTEMPLATE("ID")
                    mvarDESCRIZIONE = drTEMPLATE("DESCRIZIONE")
                    mvarGENERALE = drTEMPLATE("GENERALE")
                    mvarAZIENDALE = drTEMPLATE("AZIENDALE")
                    mvarID_AZIENDA = drTEMPLATE("ID_AZIENDA")
                    mvarAC = drTEMPLATE("AC")
                    mvarIDCODE = drTEMPLATE("IDCODE")
                    mvarMASTER = drTEMPLATE("MASTER")
                    mvarSelezionato = True
                Loop
            Catch ex As Exception
                ' A column that will not convert to its field type (for example a DBNull in a
                ' String field) lands here and leaves the object empty rather than half-filled.
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            connTEMPLATE.Close()
        End Try
    End Sub

    Public ReadOnly Property SELEZIONATO() As Boolean
        Get
            Return mvarSelezionato
        End Get
    End Property

    Public Property ID() As Long
        Get
            Return mvarID
        End Get
        Set(value As Long)
            mvarID = value
        End Set
    End Property
    Public Property DESCRIZIONE() As String
        Get
            Return mvarDESCRIZIONE
        End Get
        Set(value As String)
            mvarDESCRIZIONE = value
        End Set
    End Property
    Public Property GENERALE() As Boolean
        Get
            Return mvarGENERALE
        End Get
        Set(value As Boolean)
            mvarGENERALE = value
        End Set
    End Property
    Public Property AZIENDALE() As Boolean
        Get
            Return mvarAZIENDALE
        End Get
        Set(value As Boolean)
            mvarAZIENDALE = value
        End Set
    End Property
    Public Property ID_AZIENDA() As Long
        Get
            Return mvarID_AZIENDA
        End Get
        Set(value As Long)
            mvarID_AZIENDA = value
        End Set
    End Property
    Public Property AC() As Boolean
        Get
            Return mvarAC
        End Get
        Set(value As Boolean)
            mvarAC = value
        End Set
    End Property
    Public Property IDCODE() As String
        Get
            Return mvarIDCODE
        End Get
        Set(value As String)
            mvarIDCODE = value
        End Set
    End Property
    Public Property MASTER() As Boolean
        Get
            Return mvarMASTER
        End Get
        Set(value As Boolean)
            mvarMASTER = value
        End Set
    End Property

    Public Sub SvuotaCampi()

        mvarID = 0
        mvarDESCRIZIONE = ""
        mvarGENERALE = False
        mvarAZIENDALE = False
        mvarID_AZIENDA = 0
        mvarAC = False
        mvarIDCODE = ""
        mvarMASTER = False

        mvarSelezionato = False
    End Sub

    ''' <summary>
    ''' Writes every field except ID back to the row whose ID equals mvarID. If mvarID is 0 the
    ''' WHERE clause is unlikely to match any row, so nothing is changed. Errors are shown in a
    ''' message box and not passed on to the caller.
    ''' </summary>
    Public Sub Registra()
        Dim SqlCmd As String = String.Empty
        SqlCmd = SqlCmd & "UPDATE  " & mvarTableName.ToString & " SET "
        SqlCmd = SqlCmd & "DESCRIZIONE=@colDESCRIZIONE, GENERALE=@colGENERALE, AZIENDALE=@colAZIENDALE, ID_AZIENDA=@colID_AZIENDA, AC=@colAC, IDCODE=@colIDCODE, MASTER=@colMASTER "
        SqlCmd = SqlCmd & "WHERE ID=" & mvarID.ToString

        Dim cmdTEMPLATE = New SqlCommand

        cmdTEMPLATE.Connection = connTEMPLATE
        cmdTEMPLATE.CommandType = CommandType.Text
        cmdTEMPLATE.CommandText = SqlCmd

        With cmdTEMPLATE
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colGENERALE", mvarGENERALE)
            .Parameters.AddWithValue("@colAZIENDALE", mvarAZIENDALE)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colAC", mvarAC)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colMASTER", mvarMASTER)
        End With

        Try
            connTEMPLATE.Open()
            cmdTEMPLATE.ExecuteNonQuery()
            connTEMPLATE.Close()

        Catch ex As Exception
            Dim ErrorMessage As String = ex.Message.ToString
            Dim ErrorTitle As String = "Error Messag"
            connTEMPLATE.Close()
            MessageBox.Show(ErrorMessage, ErrorTitle)

        End Try

    End Sub

    ''' <summary>
    ''' Loads the row and reports whether it was found by comparing the loaded ID with vId. For
    ''' example, Locate(5) with no row 5 leaves mvarID at 0, so it returns False. Locate(0) returns
    ''' True with all fields empty, because the cleared ID also equals 0.
    ''' </summary>
    Friend Function Locate(ByVal vId As Long) As Boolean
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
    ''' Inserts the current field values as a new row. When Vid is 0, the id comes from
    ''' Variabili.xSys.GetNextTicket. It returns the new id and stores it in mvarID only after the
    ''' insert succeeds. It returns 0 after showing the error if the insert fails.
    ''' </summary>
    Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
        If Vid = 0 Then
            Vid = Variabili.xSys.GetNextTicket(0)
        End If

        Dim SqlCmd As String = String.Empty
        SqlCmd = SqlCmd & "INSERT INTO " & mvarTableName.ToString & " "
        SqlCmd = SqlCmd & "([ID], [DESCRIZIONE], [GENERALE], [AZIENDALE], [ID_AZIENDA], [AC], [IDCODE], [MASTER]) "
        SqlCmd = SqlCmd & " VALUES (@colID, @colDESCRIZIONE, @colGENERALE, @colAZIENDALE, @colID_AZIENDA, @colAC, @colIDCODE, @colMASTER) "


        Dim cmdTEMPLATE As New SqlCommand
        cmdTEMPLATE.Connection = connTEMPLATE
        cmdTEMPLATE.CommandType = CommandType.Text
        cmdTEMPLATE.CommandText = SqlCmd

        With cmdTEMPLATE
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colGENERALE", mvarGENERALE)
            .Parameters.AddWithValue("@colAZIENDALE", mvarAZIENDALE)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colAC", mvarAC)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colMASTER", mvarMASTER)
        End With
        Try

            connTEMPLATE.Open()
            cmdTEMPLATE.ExecuteNonQuery()
            connTEMPLATE.Close()
            mvarID = Vid

            Return Me.mvarID

        Catch ex As Exception
            Dim ErrorMessage As String = ex.Message.ToString
            Dim ErrorTitle As String = "Error Message"
            connTEMPLATE.Close()
            MessageBox.Show(ErrorMessage, ErrorTitle)
            Return 0
        End Try

    End Function
    Public Sub Elimina(ByVal xid As Long)
        CurrentId = xid
        If CurrentId = 0 Then Exit Sub

        ' Child rows in TEMPLATE_RIGHE are removed before the template itself, so none are left
        ' pointing at a deleted template.
        EseguiSql("DELETE FROM dbo.TEMPLATE_RIGHE WHERE ID_TEMPLATE=" & xid.ToString)

        EliminaRecord(mvarTableName, Me.CurrentId)

        SvuotaCampi()
    End Sub
    ''' <summary>
    ''' Shows the template picker; vSoloGenerico disables its company checkbox and vSoloAzienda
    ''' passes vIdAzienda to the form. On confirmation the chosen row is loaded; otherwise
    ''' SELEZIONATO becomes False and the fields are not cleared.
    ''' </summary>
    Public Sub Seleziona(Optional ByVal vSoloGenerico As Boolean = False, Optional ByVal vSoloAzienda As Boolean = False, Optional ByVal vIdAzienda As Long = 0)
        Using frmS As New frmSelezionaTemplate
        If vSoloGenerico Then
            frmS.chkAzienda.Enabled = False
        End If
        If vSoloAzienda Then
            frmS.ID_AZIENDA = vIdAzienda
        End If
        frmS.ShowDialog()

        ' The dialog marks confirmation with a Tag of "C".
        If frmS.Tag Is "C" Then
            ConnettiDati(frmS.Id())
        Else
            mvarSelezionato = False
        End If
        End Using

    End Sub
    ''' <summary>
    ''' Edits the row cId, or the row already loaded when cId is 0 (it returns False if none is
    ''' loaded). It returns True only when the dialog is confirmed and Registra has run.
    ''' </summary>
    Friend Function Edit(Optional ByVal cId As Long = 0) As Boolean
        If cId > 0 Then
            Locate(cId)
        ElseIf Not mvarSelezionato Then
            Return False
        End If
        Using frmEdit As New frmEditTemplate

            frmEdit.DESCRIZIONE = mvarDESCRIZIONE
            frmEdit.GENERALE = mvarGENERALE
            frmEdit.AZIENDALE = mvarAZIENDALE
            frmEdit.ID_AZIENDA = mvarID_AZIENDA
            frmEdit.MASTER = mvarMASTER
            ' This receives cId as passed, so it is 0 when editing the row that was already
            ' loaded.
            frmEdit.ID_TEMPLATE = cId
            frmEdit.ShowDialog()
            If frmEdit.Tag Is "C" Then
                ' Reloading first refreshes AC and IDCODE from the database, because the dialog
                ' does not return them and Registra writes all columns.
                Locate(mvarID)
                With frmEdit
                    mvarDESCRIZIONE = .DESCRIZIONE
                    mvarGENERALE = .GENERALE
                    mvarAZIENDALE = .AZIENDALE
                    mvarID_AZIENDA = .ID_AZIENDA
                    mvarMASTER = .MASTER
                End With
                Call Me.Registra()
                Return True
            Else
                Return False
            End If
        End Using
    End Function
    ''' <summary>
    ''' Creates a row from a blank edit dialog and returns its new id, or 0 if the dialog is
    ''' cancelled or the insert fails. MASTER and AC keep whatever values this instance already
    ''' holds.
    ''' </summary>
    Friend Function Nuovo() As Long
        Using frmNew As New frmEditTemplate
            frmNew.ShowDialog()
            If frmNew.Tag Is "C" Then
                With frmNew
                    mvarDESCRIZIONE = .DESCRIZIONE
                    mvarGENERALE = .GENERALE
                    mvarAZIENDALE = .AZIENDALE
                    mvarID_AZIENDA = .ID_AZIENDA
                    mvarIDCODE = Variabili.xAppIDCODE
                End With
                Return Me.Inserisci()
            Else
                Return 0
            End If
        End Using
    End Function
End Class
