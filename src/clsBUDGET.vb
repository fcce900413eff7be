''' <summary>
''' Keeps one row of the BUDGET table in private fields exposed as properties, and moves it between
''' those fields and the database over one SqlConnection owned by the instance. ConnettiDati and
''' Locate load a row by ID. Registra writes the fields back over the row with the same ID,
''' Inserisci adds them as a new row and reads it back, and Elimina deletes by ID. SvuotaCampi runs
''' before each load, so a missing row leaves zeros rather than the previous budget's values. The
''' other methods open dialog forms and act only when the form's Tag check against "C" passes.
''' </summary>
Public Class clsBUDGET
    Dim mvarTableName As String = "BUDGET"
    ''' <summary>
    ''' Set by Locate to the found ID or 0, and by Elimina to the id it deletes; inside this class
    ''' only Elimina reads it back.
    ''' </summary>
    Dim CurrentId As Long = 0

    'inizio routines per gestione della connessione con il database
    Dim connBUDGET As New SqlClient.SqlConnection(Variabili.FileConfig)

    ''' <summary>
    ''' Loads the row whose ID equals vData, clearing every field first, so when no row matches all
    ''' properties read as defaults and SELEZIONATO stays False.
    ''' </summary>
    Public Sub ConnettiDati(vData As Long)
        Dim sqlSELECT As New SqlClient.SqlCommand("Select * from " + mvarTableName _
        + " where id=" + vData.ToString, connBUDGET)

        SvuotaCampi()
        ' Open sits outside the Try, so a failure to open reaches the caller with the fields
        ' already cleared and nothing to close.
        connBUDGET.Open()
        Try
            ' SingleRow returns at most one row, so the loop body runs once for an existing ID and
            ' not at all otherwise.
            Using sdrDATI As SqlClient.SqlDataReader = sqlSELECT.ExecuteReader(CommandBehavior.SingleRow)

                Try
                    While sdrDATI.Read()
                        ' A column that can't be converted to its field type, such as a NULL,
                        ' throws here; the Catch then discards the fields already copied, so the
                        ' row is loaded completely or not at all.
                        mvarID = sdrDATI("ID")
                        mvarID_AZIENDA = sdrDATI("ID_AZIENDA")
                        mvarANNO = sdrDATI("ANNO")
                        mvarFLG01 = sdrDATI("FLG01")
                        mvarFLG02 = sdrDATI("FLG02")
                        mvarID01 = sdrDATI("ID01")
                        mvarID02 = sdrDATI("ID02")
                        mvarIDCODE = sdrDATI("IDCODE")

                        mvarSelezionato = True
                    End While
                Catch ex As Exception
                    SvuotaCampi()
                    mvarSelezionato = False
                End Try

            End Using
        Finally
            ' The connection must end closed, because Registra, Inserisci and the next load each
            ' call Open on it.
            connBUDGET.Close()
        End Try

    End Sub

    'specifo riga di registrazione lettura dati
    Dim mvarSelezionato As Boolean = False
    ''' <summary>
    ''' True only after ConnettiDati has read a row; SvuotaCampi, a failed read or a failed
    ''' selection set it back to False.
    ''' </summary>
    ReadOnly Property SELEZIONATO() As Boolean
        Get
            Return mvarSelezionato
        End Get
    End Property

    Dim mvarID As Long = 0
    Public Property ID() As Long
        Get
            Return mvarID
        End Get
        Set(value As Long)
            mvarID = value
        End Set
    End Property

    Dim mvarID_AZIENDA As Long = 0
    Public Property ID_AZIENDA() As Long
        Get
            Return mvarID_AZIENDA
        End Get
        Set(value As Long)
            mvarID_AZIENDA = value
        End Set
    End Property

    Dim mvarANNO As Int16 = 0
    Public Property ANNO() As Int16
        Get
            Return mvarANNO
        End Get
        Set(value As Int16)
            mvarANNO = value
        End Set
    End Property

    Dim mvarFLG01 As Boolean = False
    Public Property FLG01() As Boolean
        Get
            Return mvarFLG01
        End Get
        Set(value As Boolean)
            mvarFLG01 = value
        End Set
    End Property

    Dim mvarFLG02 As Boolean = False
    Public Property FLG02() As Boolean
        Get
            Return mvarFLG02
        End Get
        Set(value As Boolean)
            mvarFLG02 = value
        End Set
    End Property

    Dim mvarID01 As Long = 0
    Public Property ID01() As Long
        Get
            Return mvarID01
        End Get
        Set(value As Long)
            mvarID01 = value
        End Set
    End Property

    Dim mvarID02 As Long = 0
    Public Property ID02() As Long
        Get
            Return mvarID02
        End Get
        Set(value As Long)
            mvarID02 = value
        End Set
    End Property

    Dim mvarIDCODE As String = ""
    Public Property IDCODE() As String
        Get
            Return mvarIDCODE
        End Get
        Set(value As String)
            mvarIDCODE = value
        End Set
    End Property

    ''' <summary>
    ''' Clears memory only, including SELEZIONATO but not CurrentId.
    ''' </summary>
    Sub SvuotaCampi()
        mvarID = 0
        mvarID_AZIENDA = 0
        mvarANNO = 0
        mvarFLG01 = False
        mvarFLG02 = False
        mvarID01 = 0
        mvarID02 = 0
        mvarIDCODE = ""

        mvarSelezionato = False
    End Sub

    ''' <summary>
    ''' Overwrites the row whose ID equals the current ID. With ID 0 or a deleted row the UPDATE
    ''' matches nothing and no message appears; a database error is shown in a message box and not
    ''' passed to the caller.
    ''' </summary>
    Public Sub Registra()
        Dim MyQuery As String = String.Empty

        MyQuery &= "UPDATE  " & mvarTableName.ToString _
        & " SET ID_AZIENDA=@colID_AZIENDA, ANNO=@colANNO, FLG01=@colFLG01, FLG02=@colFLG02" _
        & ", ID01=@colID01, ID02=@colID02, IDCODE=@colIDCODE WHERE ID=" & mvarID.ToString
        Dim mySCRITTURA As New SqlClient.SqlCommand
        With mySCRITTURA
            .Connection = connBUDGET
            .CommandType = CommandType.Text
            .CommandText = MyQuery
            With .Parameters
                .AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
                .AddWithValue("@colANNO", mvarANNO)
                .AddWithValue("@colFLG01", mvarFLG01)
                .AddWithValue("@colFLG02", mvarFLG02)
                .AddWithValue("@colID01", mvarID01)
                .AddWithValue("@colID02", mvarID02)
                .AddWithValue("@colIDCODE", mvarIDCODE)
            End With
        End With
        Try
            connBUDGET.Open()
            mySCRITTURA.ExecuteNonQuery()
        Catch myEX As Exception
            MessageBox.Show(myEX.Message.ToString, "Error Messag")
        Finally
            connBUDGET.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Because the fields are zeroed before loading, Locate(0) finds no row yet still returns True,
    ''' with ID 0 and SELEZIONATO False.
    ''' </summary>
    Friend Function Locate(vId As Long) As Boolean
        ConnettiDati(vId)
        If mvarID = vId Then
            CurrentId = vId
            Return True
        End If
        CurrentId = 0
        SvuotaCampi()
        mvarSelezionato = False
        Return False
    End Function

    ''' <summary>
    ''' With Vid = 0 the new id comes from xSys.GetNextTicket(0); any other value is used as the
    ''' row's ID.
    ''' </summary>
    Friend Function Inserisci(Optional Vid As Long = 0) As Long
        If Vid = 0 Then Vid = xSys.GetNextTicket(0)
        Dim MyQuery As String = String.Empty
        MyQuery &= "INSERT INTO " + mvarTableName.ToString _
        + " ([ID], [ID_AZIENDA], [ANNO], [FLG01], [FLG02], [ID01], [ID02], [IDCODE]) "
        MyQuery &= " VALUES (@colID, @colID_AZIENDA, @colANNO, @colFLG01, @colFLG02, @colID01, @colID02, @colIDCODE) "
        Dim mySCRITTURA As New SqlClient.SqlCommand
        With mySCRITTURA
            .Connection = connBUDGET
            .CommandType = CommandType.Text
            .CommandText = MyQuery
            With .Parameters
                .AddWithValue("@colID", Vid)
                .AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
                .AddWithValue("@colANNO", mvarANNO)
                .AddWithValue("@colFLG01", mvarFLG01)
                .AddWithValue("@colFLG02", mvarFLG02)
                .AddWithValue("@colID01", mvarID01)
                .AddWithValue("@colID02", mvarID02)
                .AddWithValue("@colIDCODE", mvarIDCODE)
            End With
        End With

        Try
            connBUDGET.Open()
            mySCRITTURA.ExecuteNonQuery()
            ' Closing here is required, because ConnettiDati opens the same connection again; the
            ' Close in Finally then does nothing.
            connBUDGET.Close()
            ' The result is the ID as read back, so it is 0 when the new row can't be loaded, and
            ' the fields now hold the stored values.
            ConnettiDati(Vid)
            Return mvarID
        Catch myEX As Exception
            MessageBox.Show(myEX.Message.ToString, "Error Message")
            Return 0
        Finally
            connBUDGET.Close()
        End Try
    End Function


    ''' <summary>
    ''' Id 0 does nothing; otherwise the row goes through EliminaRecord and memory is cleared, while
    ''' CurrentId keeps the deleted id.
    ''' </summary>
    Sub Elimina(xid As Long)
        CurrentId = xid
        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If
    End Sub

    ''' <summary>
    ''' Loads the budget chosen in a form filtered by company; on a failed Tag check the previous
    ''' field values stay readable.
    ''' </summary>
    Public Sub Seleziona(vIdAzienda As Long)
        With New frmSelezionaBudget
            .ID_AZIENDA = vIdAzienda

            .ShowDialog()

            If .Tag Is "C" Then
                ConnettiDati(.Id())
            Else
                'tento di disconettre i dati
                mvarSelezionato = False
            End If
        End With
    End Sub

    Public Sub SelezionaLimitato(vIdAzienda As Long)
        With New frmSelezionaBudgetAzienda
            .ID_AZIENDA = vIdAzienda

            .ShowDialog()

            If .Tag Is "C" Then
                ConnettiDati(.Id())
            Else
                'tento di disconettre i dati
                mvarSelezionato = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns True whatever happens in the form.
    ''' </summary>
    Friend Function Recupera(cId As Long) As Boolean
        With New frmGeneraEditBudget
            .ID_BUDGET = cId

            .ShowDialog()

            Return True
        End With
    End Function

    ''' <summary>
    ''' Any exception from EseguiStoredPulisciBudget becomes False instead of propagating.
    ''' </summary>
    Friend Function Pulisce(cId As Long) As Boolean
        Try
            EseguiStoredPulisciBudget(cId)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A positive cId is loaded first; without one a budget must already be loaded. The form gets
    ''' only company, ID and year, and this instance isn't reloaded after it closes.
    ''' </summary>
    Friend Function Edit(Optional cId As Long = 0) As Boolean
        If cId > 0 Then
            Locate(cId)
        ElseIf mvarSelezionato = False Then
            Return False
        End If
        Using myFC As New frmEditBudget
            myFC.ID_AZIENDA = mvarID_AZIENDA
            myFC.ID_BUDGET = mvarID
            myFC.ANNO = mvarANNO

            myFC.ShowDialog()

            If myFC.Tag Is "C" Then
                Return True
            End If
        End Using
        Return False
    End Function

    ''' <summary>
    ''' Only company, year and IDCODE are set; FLG01, FLG02, ID01 and ID02 start cleared. Line
    ''' generation opens with the returned id even when the insert gave 0.
    ''' </summary>
    Friend Function Nuovo(vIdAzienda As Long) As Long
        'utilizzato per aprire un nuovo budget
        Using myF As New frmNuovoBudget
            myF.ID_AZIENDA = vIdAzienda
            myF.ShowDialog()
            If myF.Tag Is "C" Then
                SvuotaCampi()
                With myF
                    mvarID_AZIENDA = vIdAzienda
                    mvarANNO = .intANNO.Value
                    mvarIDCODE = xAppIDCODE
                End With
                ' Called without an argument, so the id always comes from xSys.GetNextTicket(0).
                Dim aRis As Long = Inserisci()
                GeneraRigheBudget(aRis)
                Return aRis
            End If
            ' A failed Tag check inserts nothing.
            Return 0
        End Using
    End Function

    Public Sub GeneraRigheBudget(vIdBudget As Long)
        With New frmGeneraBudget
            .ID_BUDGET = vIdBudget
            .ShowDialog()
        End With
    End Sub

End Class
