''' <summary>
''' Holds one row of the MODELLI table in private fields and moves it between the database and modal
''' edit forms. ConnettiDati and Locate load a row by id, Registra updates the row keyed by the
''' current ID, Inserisci inserts the fields under a given id and Elimina deletes by id. Seleziona,
''' Edit and Nuovo show forms and treat a Tag of "C" as confirmation. On confirmation Edit reloads
''' the row, copies the form's values back and calls Registra, while Nuovo copies them and calls
''' Inserisci. Each database method opens and closes one shared connection, so calls on an instance
''' must run one at a time.
''' </summary>
Public Class clsMODELLI
    Dim mvarTableName As String = "MODELLI"
    Dim CurrentId As String = ""

    ''' <summary>
    ''' Shared by ConnettiDati, Registra and Inserisci; each opens it and closes it before
    ''' returning.
    ''' </summary>
    Dim connMODELLI As New SqlClient.SqlConnection(Variabili.FileConfig)

    Dim mvarSelezionato As Boolean = False
    Dim mvarID As String = ""
    ''' <summary>
    ''' Restored by SvuotaCampi and kept when the DATA column is NULL; Registra and Inserisci write
    ''' it to the database as is.
    ''' </summary>
    Dim mvarDATA As Date = #1/1/1900#
    Dim mvarDESCRIZIONE As String = ""

    Dim mvarVERSIONE As String = ""
    Dim mvarNOME_FILE As String = ""
    Dim mvarTIPOLOGIA As String = ""
    Dim mvarALIMENTABILE As Boolean = False
    Dim mvarSTATO As Boolean = False
    Dim mvarTIPOLOGIA_MODELLO As Long = 0
    Dim mvarEXCEL As Boolean = False
    Dim mvarOPZIONE As String = ""
    Dim mvarID_VERSIONE As Long = 0

    ''' <summary>
    ''' Loads the row by id into the fields. A NULL in any column except ID leaves that field at its
    ''' SvuotaCampi default instead of failing the whole read.
    ''' </summary>
    Public Sub ConnettiDati(vData As String)
        Dim cmd As New SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=@id", connMODELLI)
        cmd.Parameters.AddWithValue("@id", vData.ToString)
        Dim myReader As SqlClient.SqlDataReader

        ' Clearing first means a missing id leaves every field at its default and SELEZIONATO
        ' False.
        SvuotaCampi()
        connMODELLI.Open()
        Try

            myReader = cmd.ExecuteReader(CommandBehavior.SingleRow)

            Using (myReader)
                Try
                    ' SingleRow limits this loop to one iteration.
                    Do While myReader.Read()
                        mvarID = myReader("ID")
                        If Not IsDBNull(myReader("DATA")) Then mvarDATA = myReader("DATA")
                        If Not IsDBNull(myReader("DESCRIZIONE")) Then mvarDESCRIZIONE = myReader("DESCRIZIONE")

                        If Not IsDBNull(myReader("VERSIONE")) Then mvarVERSIONE = myReader("VERSIONE")
                        If Not IsDBNull(myReader("NOME_FILE")) Then mvarNOME_FILE = myReader("NOME_FILE")
                        If Not IsDBNull(myReader("TIPOLOGIA")) Then mvarTIPOLOGIA = myReader("TIPOLOGIA")
                        If Not IsDBNull(myReader("ALIMENTABILE")) Then mvarALIMENTABILE = myReader("ALIMENTABILE")
                        If Not IsDBNull(myReader("STATO")) Then mvarSTATO = myReader("STATO")
                        If Not IsDBNull(myReader("TIPOLOGIA_MODELLO")) Then mvarTIPOLOGIA_MODELLO = myReader("TIPOLOGIA_MODELLO")
                        If Not IsDBNull(myReader("EXCEL")) Then mvarEXCEL = myReader("EXCEL")
                        If Not IsDBNull(myReader("OPZIONE")) Then mvarOPZIONE = myReader("OPZIONE")
                        If Not IsDBNull(myReader("ID_VERSIONE")) Then mvarID_VERSIONE = myReader("ID_VERSIONE")
                        mvarSelezionato = True
                    Loop
                Catch ex As Exception
                    ' A cast failure, such as a NULL ID or a column of an unexpected type, clears
                    ' every field rather than leaving a partial record.
                    SvuotaCampi()
                    mvarSelezionato = False
                End Try
            End Using
        Finally
            ' Runs even when ExecuteReader throws; that exception still reaches the caller after
            ' the connection is closed.
            connMODELLI.Close()
        End Try

    End Sub

    Public ReadOnly Property SELEZIONATO As Boolean
        Get
            SELEZIONATO = mvarSelezionato
        End Get
    End Property

    Public Property ID As String
        Get
            ID = mvarID
        End Get
        Set(value As String)
            mvarID = value
        End Set
    End Property

    Public Property DATA As Date
        Get
            DATA = mvarDATA
        End Get
        Set(value As Date)
            mvarDATA = value
        End Set
    End Property

    Public Property DESCRIZIONE As String
        Get
            DESCRIZIONE = mvarDESCRIZIONE
        End Get
        Set(value As String)
            mvarDESCRIZIONE = value
        End Set
    End Property

    Public Property VERSIONE As String
        Get
            VERSIONE = mvarVERSIONE
        End Get
        Set(value As String)
            mvarVERSIONE = value
        End Set
    End Property

    Public Property NOME_FILE As String
        Get
            NOME_FILE = mvarNOME_FILE
        End Get
        Set(value As String)
            mvarNOME_FILE = value
        End Set
    End Property

    Public Property TIPOLOGIA As String
        Get
            TIPOLOGIA = mvarTIPOLOGIA
        End Get
        Set(value As String)
            mvarTIPOLOGIA = value
        End Set
    End Property

    Public Property ALIMENTABILE As Boolean
        Get
            ALIMENTABILE = mvarALIMENTABILE
        End Get
        Set(value As Boolean)
            mvarALIMENTABILE = value
        End Set
    End Property

    Public Property STATO As Boolean
        Get
            STATO = mvarSTATO
        End Get
        Set(value As Boolean)
            mvarSTATO = value
        End Set
    End Property

    Public Property TIPOLOGIA_MODELLO As Long
        Get
            TIPOLOGIA_MODELLO = mvarTIPOLOGIA_MODELLO
        End Get
        Set(value As Long)
            mvarTIPOLOGIA_MODELLO = value
        End Set
    End Property

    Public Property EXCEL As Boolean
        Get
            EXCEL = mvarEXCEL
        End Get
        Set(value As Boolean)
            mvarEXCEL = value
        End Set
    End Property

    Public Property OPZIONE As String
        Get
            OPZIONE = mvarOPZIONE
        End Get
        Set(value As String)
            mvarOPZIONE = value
        End Set
    End Property

    Public Property ID_VERSIONE As Long
        Get
            ID_VERSIONE = mvarID_VERSIONE
        End Get
        Set(value As Long)
            mvarID_VERSIONE = value
        End Set
    End Property

    ''' <summary>
    ''' Restores every field to its declared default, including DATA to 1/1/1900, and marks the
    ''' instance unselected.
    ''' </summary>
    Public Sub SvuotaCampi()

        mvarID = ""
        mvarDATA = #1/1/1900#
        mvarDESCRIZIONE = ""

        mvarVERSIONE = ""
        mvarNOME_FILE = ""
        mvarTIPOLOGIA = ""
        mvarALIMENTABILE = False
        mvarSTATO = False
        mvarTIPOLOGIA_MODELLO = 0
        mvarEXCEL = False
        mvarOPZIONE = ""
        mvarID_VERSIONE = 0

        mvarSelezionato = False

    End Sub

    ''' <summary>
    ''' Writes every field to the row whose ID is mvarID. If no row has that ID, the statement
    ''' changes nothing and raises no error. Errors are shown in a message box and not rethrown, so
    ''' the caller continues as if the write succeeded.
    ''' </summary>
    Public Sub Registra()

        Dim sql As String
        sql = String.Empty
        sql = sql & "UPDATE  " & mvarTableName.ToString & " SET DATA=@colDATA, DESCRIZIONE=@colDESCRIZIONE, VERSIONE=@colVERSIONE, NOME_FILE=@colNOME_FILE, TIPOLOGIA=@colTIPOLOGIA, ALIMENTABILE=@colALIMENTABILE, STATO=@colSTATO, TIPOLOGIA_MODELLO=@colTIPOLOGIA_MODELLO, EXCEL=@colEXCEL, OPZIONE=@colOPZIONE, ID_VERSIONE=@colID_VERSIONE WHERE ID=@colID"

        Dim comm As New SqlClient.SqlCommand
        comm.Connection = connMODELLI
        comm.CommandType = CommandType.Text
        comm.CommandText = sql

        With comm
            .Parameters.AddWithValue("@colDATA", mvarDATA)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colVERSIONE", mvarVERSIONE)
            .Parameters.AddWithValue("@colNOME_FILE", mvarNOME_FILE)
            .Parameters.AddWithValue("@colTIPOLOGIA", mvarTIPOLOGIA)
            .Parameters.AddWithValue("@colALIMENTABILE", mvarALIMENTABILE)
            .Parameters.AddWithValue("@colSTATO", mvarSTATO)
            .Parameters.AddWithValue("@colTIPOLOGIA_MODELLO", mvarTIPOLOGIA_MODELLO)
            .Parameters.AddWithValue("@colEXCEL", mvarEXCEL)
            .Parameters.AddWithValue("@colOPZIONE", mvarOPZIONE)
            .Parameters.AddWithValue("@colID_VERSIONE", mvarID_VERSIONE)
            .Parameters.AddWithValue("@colID", mvarID.ToString)
        End With

        Try
            connMODELLI.Open()
            comm.ExecuteNonQuery()
            connMODELLI.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Messag")
            ' Closes only when open, since the failure may have come from Open itself.
            If connMODELLI.State = ConnectionState.Open Then connMODELLI.Close()
        End Try

    End Sub

    Friend Function Locate(ByVal vId As String) As Boolean

        ConnettiDati(vId)
        ' Success means the ID read back equals vId as a string; otherwise the fields are cleared.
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
    ''' Inserts the current fields with Vid as the key; mvarID changes to Vid only after the insert
    ''' succeeds. Returns Vid on success. On failure, 0 is converted to the String "0", so callers
    ''' must check for "0" as well as for the id.
    ''' </summary>
    Friend Function Inserisci(ByVal Vid As String) As String

        Dim SQL As String
        SQL = String.Empty
        SQL = SQL & "INSERT INTO " & mvarTableName.ToString & " ([ID], [DATA], [DESCRIZIONE], [VERSIONE], [NOME_FILE], [TIPOLOGIA], [ALIMENTABILE], [STATO], [TIPOLOGIA_MODELLO], [EXCEL], [OPZIONE], [ID_VERSIONE]) "
        SQL = SQL & " VALUES (@colID, @colDATA, @colDESCRIZIONE, @colVERSIONE, @colNOME_FILE, @colTIPOLOGIA, @colALIMENTABILE, @colSTATO, @colTIPOLOGIA_MODELLO, @colEXCEL, @colOPZIONE, @colID_VERSIONE) "

        Dim comm As New SqlClient.SqlCommand
        comm.Connection = connMODELLI
        comm.CommandType = CommandType.Text
        comm.CommandText = SQL

        With comm
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colDATA", mvarDATA)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colVERSIONE", mvarVERSIONE)
            .Parameters.AddWithValue("@colNOME_FILE", mvarNOME_FILE)
            .Parameters.AddWithValue("@colTIPOLOGIA", mvarTIPOLOGIA)
            .Parameters.AddWithValue("@colALIMENTABILE", mvarALIMENTABILE)
            .Parameters.AddWithValue("@colSTATO", mvarSTATO)
            .Parameters.AddWithValue("@colTIPOLOGIA_MODELLO", mvarTIPOLOGIA_MODELLO)
            .Parameters.AddWithValue("@colEXCEL", mvarEXCEL)
            .Parameters.AddWithValue("@colOPZIONE", mvarOPZIONE)
            .Parameters.AddWithValue("@colID_VERSIONE", mvarID_VERSIONE)
        End With

        Try
            connMODELLI.Open()
            comm.ExecuteNonQuery()
            mvarID = Vid
            Inserisci = mvarID
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Inserisci = 0
        Finally
            ' Closes the connection whether the insert succeeded or failed.
            connMODELLI.Close()
        End Try
    End Function

    Public Sub Elimina(xid As Long)
        CurrentId = xid
        ' A zero id returns early; otherwise the row is deleted through the shared helper and the
        ' fields are cleared.
        If CurrentId = 0 Then Exit Sub

        VariabiliDatabase.EliminaRecord(mvarTableName, CurrentId)
        SvuotaCampi()

    End Sub

    Public Sub Seleziona()
        Dim FRM As New frmSelezionaModelli
        FRM.ShowDialog()
        ' Only a Tag of "C" loads the chosen id. Any other result clears just the selected flag,
        ' so the fields keep whatever was loaded before.
        If CType(FRM, Form).Tag Is "C" Then
            ConnettiDati(FRM.Id)
        Else
            mvarSelezionato = False
        End If
        FRM.Dispose()
    End Sub

    Friend Function Edit(Optional ByVal cId As String = "") As Boolean

        ' With an id the row is loaded and the result of Locate is not checked. Without one, a
        ' record must already be loaded, or the method returns False before showing the form.
        If cId <> "" Then
            Locate(cId)
        Else
            If Not mvarSelezionato Then
                Return False
            End If
        End If

        Using FRM As New frmEdit_Modelli

            FRM.ID = mvarID
            FRM.DATA = mvarDATA
            FRM.DESCRIZIONE = mvarDESCRIZIONE
            FRM.VERSIONE = mvarVERSIONE
            FRM.NOME_FILE = mvarNOME_FILE
            FRM.TIPOLOGIA = mvarTIPOLOGIA
            FRM.ALIMENTABILE = mvarALIMENTABILE
            FRM.EXCEL = mvarEXCEL
            FRM.OPZIONE = mvarOPZIONE
            FRM.ID_TIPOLOGIA = mvarTIPOLOGIA_MODELLO
            FRM.ID_VERSIONE = mvarID_VERSIONE

            FRM.ShowDialog()

            If CType(FRM, Form).Tag Is "C" Then
                ' Reloads the row before the form values overwrite the fields. STATO is not copied
                ' from the form, so it keeps the reloaded value. The ID is also taken from the
                ' form, so Registra updates whichever ID the form returns.
                Locate(mvarID)
                With FRM
                    mvarID = .ID
                    mvarDATA = .DATA
                    mvarDESCRIZIONE = .DESCRIZIONE
                    mvarVERSIONE = .VERSIONE
                    mvarNOME_FILE = .NOME_FILE
                    mvarTIPOLOGIA = .TIPOLOGIA
                    mvarALIMENTABILE = .ALIMENTABILE
                    mvarEXCEL = .EXCEL
                    mvarOPZIONE = .OPZIONE
                    mvarTIPOLOGIA_MODELLO = .ID_TIPOLOGIA
                    mvarID_VERSIONE = .ID_VERSIONE
                End With
                ' Registra reports its own errors, and Edit returns True after confirmation either
                ' way.
                Registra()

                Edit = True
            Else
                Edit = False
            End If
        End Using

    End Function

    ''' <summary>
    ''' Returns the new id from Inserisci, "0" when the insert fails, or "" when the form is
    ''' cancelled.
    ''' </summary>
    Friend Function Nuovo() As String

        Using FRM As New frmEdit_Modelli
            ' STATO is not taken from the form, and the fields are not cleared here. It keeps
            ' whatever this instance held before.
            FRM.NUOVO = True
            FRM.ShowDialog()
            If CType(FRM, Form).Tag Is "C" Then
                With FRM
                    mvarID = .ID
                    mvarDATA = .DATA
                    mvarDESCRIZIONE = .DESCRIZIONE
                    mvarVERSIONE = .VERSIONE
                    mvarNOME_FILE = .NOME_FILE
                    mvarTIPOLOGIA = .TIPOLOGIA
                    mvarALIMENTABILE = .ALIMENTABILE
                    mvarEXCEL = .EXCEL
                    mvarOPZIONE = .OPZIONE
                    mvarTIPOLOGIA_MODELLO = .ID_TIPOLOGIA

                    ' E.g. " a.xlsx " sets STATO True, while an empty or all-space name leaves
                    ' STATO as it was.
                    If Len(Trim(mvarNOME_FILE)) > 0 Then mvarSTATO = True
                    mvarID_VERSIONE = .ID_VERSIONE
                End With
                ' The id passed is the one typed in the form, and Inserisci uses it as the key.
                Return Inserisci(mvarID)
            Else
                Return ""
            End If
        End Using

    End Function

End Class
