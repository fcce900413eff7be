''' <summary>
''' Keeps one row of the BUDGET_RIGHE table in private fields: a link to a budget through ID_BUDGET,
''' twelve Decimal values M01 to M12, a total IMPORTO, two flags and two further ids. Loading,
''' updating, inserting and deleting work as in clsBUDGET, over one SqlConnection per instance that
''' is opened and closed around each command, with the fields cleared before every load. Registra
''' records in mvarRegistrato whether its UPDATE ran without an exception, and Edit returns that
''' flag after writing the values entered in frmEditRigaBudget back to the row. The SvuotaCampi
''' overload taking an id zeroes a stored row's values in the table, while the parameterless one
''' only clears memory.
''' </summary>
Public Class clsBUDGET_RIGHE
    Dim mvarTableName As String = "BUDGET_RIGHE"
    ''' <summary>
    ''' Set by Locate and Elimina; only Elimina reads it back.
    ''' </summary>
    Dim CurrentId As Long = 0
    ''' <summary>
    ''' False at the start of each Registra and True once its UPDATE ran without an exception, even
    ''' if the UPDATE matched no row; Edit returns it.
    ''' </summary>
    Dim mvarRegistrato As Boolean = False

    'inizio routines per gestione della connessione con il database
    Dim connBUDGET_RIGHE As New SqlClient.SqlConnection(Variabili.FileConfig)

    ''' <summary>
    ''' Loads the row with ID vData after clearing every field, so a missing row leaves zeros and
    ''' SELEZIONATO False.
    ''' </summary>
    Public Sub ConnettiDati(vData As Long)
        Dim sqlSELECT As New SqlClient.SqlCommand("Select * from " + mvarTableName _
        + " where id=" + vData.ToString, connBUDGET_RIGHE)

        SvuotaCampi()
        ' Open is outside the Try, so if it throws the caller gets the exception with the fields
        ' already cleared.
        connBUDGET_RIGHE.Open()
        Try
        ' With SingleRow at most one row is returned, so the loop runs once for an existing ID.
        Using sdrDATI As SqlClient.SqlDataReader = sqlSELECT.ExecuteReader(CommandBehavior.SingleRow)

            Try
                While sdrDATI.Read()
                    ' A NULL or unconvertible column throws during these assignments; the Catch
                    ' then clears what was already copied, so a row is loaded completely or not at
                    ' all.
                    mvarID = sdrDATI("ID")
                    mvarID_BUDGET = sdrDATI("ID_BUDGET")
                    mvarID_BPE_PC = sdrDATI("ID_BPE_PC")
                    mvarM01 = sdrDATI("M01")
                    mvarM02 = sdrDATI("M02")
                    mvarM03 = sdrDATI("M03")
                    mvarM04 = sdrDATI("M04")
                    mvarM05 = sdrDATI("M05")
                    mvarM06 = sdrDATI("M06")
                    mvarM07 = sdrDATI("M07")
                    mvarM08 = sdrDATI("M08")
                    mvarM09 = sdrDATI("M09")
                    mvarM10 = sdrDATI("M10")
                    mvarM11 = sdrDATI("M11")
                    mvarM12 = sdrDATI("M12")
                    mvarIMPORTO = sdrDATI("IMPORTO")
                    mvarFL01 = sdrDATI("FL01")
                    mvarFL02 = sdrDATI("FL02")
                    mvarID01 = sdrDATI("ID01")
                    mvarID02 = sdrDATI("ID02")

                    mvarSelezionato = True
                End While
            Catch ex As Exception
                SvuotaCampi()
                mvarSelezionato = False
            End Try

        End Using
        Finally
            ' The connection must end closed, because Registra, Inserisci and Locate each open it
            ' again.
            connBUDGET_RIGHE.Close()
        End Try

    End Sub

    'specifo riga di registrazione lettura dati
    Dim mvarSelezionato As Boolean = False
    ''' <summary>
    ''' True only after a row has been read; SvuotaCampi and failed reads reset it.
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

    Dim mvarID_BUDGET As Long = 0
    Public Property ID_BUDGET() As Long
        Get
            Return mvarID_BUDGET
        End Get
        Set(value As Long)
            mvarID_BUDGET = value
        End Set
    End Property

    Dim mvarID_BPE_PC As Long = 0
    Public Property ID_BPE_PC() As Long
        Get
            Return mvarID_BPE_PC
        End Get
        Set(value As Long)
            mvarID_BPE_PC = value
        End Set
    End Property

    ''' <summary>
    ''' M01 to M12 travel as a group: every load, UPDATE, INSERT and the Edit form carry all twelve,
    ''' and SvuotaCampi(vId) zeroes them together with IMPORTO.
    ''' </summary>
    Dim mvarM01 As Decimal = 0
    Public Property M01() As Decimal
        Get
            Return mvarM01
        End Get
        Set(value As Decimal)
            mvarM01 = value
        End Set
    End Property

    Dim mvarM02 As Decimal = 0
    Public Property M02() As Decimal
        Get
            Return mvarM02
        End Get
        Set(value As Decimal)
            mvarM02 = value
        End Set
    End Property

    Dim mvarM03 As Decimal = 0
    Public Property M03() As Decimal
        Get
            Return mvarM03
        End Get
        Set(value As Decimal)
            mvarM03 = value
        End Set
    End Property

    Dim mvarM04 As Decimal = 0
    Public Property M04() As Decimal
        Get
            Return mvarM04
        End Get
        Set(value As Decimal)
            mvarM04 = value
        End Set
    End Property

    Dim mvarM05 As Decimal = 0
    Public Property M05() As Decimal
        Get
            Return mvarM05
        End Get
        Set(value As Decimal)
            mvarM05 = value
        End Set
    End Property

    Dim mvarM06 As Decimal = 0
    Public Property M06() As Decimal
        Get
            Return mvarM06
        End Get
        Set(value As Decimal)
            mvarM06 = value
        End Set
    End Property

    Dim mvarM07 As Decimal = 0
    Public Property M07() As Decimal
        Get
            Return mvarM07
        End Get
        Set(value As Decimal)
            mvarM07 = value
        End Set
    End Property

    Dim mvarM08 As Decimal = 0
    Public Property M08() As Decimal
        Get
            Return mvarM08
        End Get
        Set(value As Decimal)
            mvarM08 = value
        End Set
    End Property

    Dim mvarM09 As Decimal = 0
    Public Property M09() As Decimal
        Get
            Return mvarM09
        End Get
        Set(value As Decimal)
            mvarM09 = value
        End Set
    End Property

    Dim mvarM10 As Decimal = 0
    Public Property M10() As Decimal
        Get
            Return mvarM10
        End Get
        Set(value As Decimal)
            mvarM10 = value
        End Set
    End Property

    Dim mvarM11 As Decimal = 0
    Public Property M11() As Decimal
        Get
            Return mvarM11
        End Get
        Set(value As Decimal)
            mvarM11 = value
        End Set
    End Property

    Dim mvarM12 As Decimal = 0
    Public Property M12() As Decimal
        Get
            Return mvarM12
        End Get
        Set(value As Decimal)
            mvarM12 = value
        End Set
    End Property

    ''' <summary>
    ''' Stored on its own; nothing in this class computes it from M01 to M12, and Edit takes it from
    ''' the form's IMPORTO.
    ''' </summary>
    Dim mvarIMPORTO As Decimal = 0
    Public Property IMPORTO() As Decimal
        Get
            Return mvarIMPORTO
        End Get
        Set(value As Decimal)
            mvarIMPORTO = value
        End Set
    End Property

    ''' <summary>
    ''' Edit sets it from the form's ValoriInseriti and SvuotaCampi(vId) clears it, whereas FL02 is
    ''' only read and written back as stored.
    ''' </summary>
    Dim mvarFL01 As Boolean = False
    Public Property FL01() As Boolean
        Get
            Return mvarFL01
        End Get
        Set(value As Boolean)
            mvarFL01 = value
        End Set
    End Property

    Dim mvarFL02 As Boolean = False
    Public Property FL02() As Boolean
        Get
            Return mvarFL02
        End Get
        Set(value As Boolean)
            mvarFL02 = value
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


    ''' <summary>
    ''' Clears memory only: every field and SELEZIONATO, but neither CurrentId nor mvarRegistrato.
    ''' </summary>
    Sub SvuotaCampi()
        mvarID = 0
        mvarID_BUDGET = 0
        mvarID_BPE_PC = 0
        mvarM01 = 0
        mvarM02 = 0
        mvarM03 = 0
        mvarM04 = 0
        mvarM05 = 0
        mvarM06 = 0
        mvarM07 = 0
        mvarM08 = 0
        mvarM09 = 0
        mvarM10 = 0
        mvarM11 = 0
        mvarM12 = 0
        mvarIMPORTO = 0
        mvarFL01 = False
        mvarFL02 = False
        mvarID01 = 0
        mvarID02 = 0

        mvarSelezionato = False
    End Sub

    ''' <summary>
    ''' Overwrites the row with the current ID using every other field. A database error shows a
    ''' message box and leaves mvarRegistrato False instead of reaching the caller.
    ''' </summary>
    Public Sub Registra()
        Dim MyQuery As String = String.Empty
        mvarRegistrato = False

        MyQuery &= "UPDATE  " & mvarTableName.ToString _
        & " SET ID_BUDGET=@colID_BUDGET, ID_BPE_PC=@colID_BPE_PC, M01=@colM01, M02=@colM02, M03=@colM03" _
        & ", M04=@colM04, M05=@colM05, M06=@colM06, M07=@colM07, M08=@colM08, M09=@colM09, M10=@colM10" _
        & ", M11=@colM11, M12=@colM12, IMPORTO=@colIMPORTO, FL01=@colFL01, FL02=@colFL02, ID01=@colID01, ID02=@colID02" _
        & " WHERE ID=" & mvarID.ToString
        Dim mySCRITTURA As New SqlClient.SqlCommand
        With mySCRITTURA
            .Connection = connBUDGET_RIGHE
            .CommandType = CommandType.Text
            .CommandText = MyQuery
            With .Parameters
                .AddWithValue("@colID_BUDGET", mvarID_BUDGET)
                .AddWithValue("@colID_BPE_PC", mvarID_BPE_PC)
                .AddWithValue("@colM01", mvarM01)
                .AddWithValue("@colM02", mvarM02)
                .AddWithValue("@colM03", mvarM03)
                .AddWithValue("@colM04", mvarM04)
                .AddWithValue("@colM05", mvarM05)
                .AddWithValue("@colM06", mvarM06)
                .AddWithValue("@colM07", mvarM07)
                .AddWithValue("@colM08", mvarM08)
                .AddWithValue("@colM09", mvarM09)
                .AddWithValue("@colM10", mvarM10)
                .AddWithValue("@colM11", mvarM11)
                .AddWithValue("@colM12", mvarM12)
                .AddWithValue("@colIMPORTO", mvarIMPORTO)
                .AddWithValue("@colFL01", mvarFL01)
                .AddWithValue("@colFL02", mvarFL02)
                .AddWithValue("@colID01", mvarID01)
                .AddWithValue("@colID02", mvarID02)
            End With
        End With
        Try
            connBUDGET_RIGHE.Open()
            mySCRITTURA.ExecuteNonQuery()
            mvarRegistrato = True
            ' Finally repeats the Close, and closing an already closed SqlConnection does nothing.
            connBUDGET_RIGHE.Close()
        Catch myEX As Exception
            MessageBox.Show(myEX.Message.ToString, "Error Messag")
        Finally
            connBUDGET_RIGHE.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Since the fields are zeroed before loading, Locate(0) returns True with no row loaded and
    ''' SELEZIONATO False.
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
    ''' Inserts the current fields as a new row, taking xSys.GetNextTicket(0) when Vid is 0. Unlike
    ''' clsBUDGET.Inserisci it doesn't read the row back, so the fields keep exactly what was
    ''' written and SELEZIONATO keeps its previous value.
    ''' </summary>
    Friend Function Inserisci(Optional Vid As Long = 0) As Long
        If Vid = 0 Then Vid = xSys.GetNextTicket(0)
        Dim MyQuery As String = String.Empty
        MyQuery &= "INSERT INTO " + mvarTableName.ToString _
        + " ([ID], [ID_BUDGET], [ID_BPE_PC], [M01], [M02], [M03], [M04], [M05], [M06], [M07], [M08], [M09], [M10], [M11], [M12], [IMPORTO], [FL01], [FL02], [ID01], [ID02]) "
        MyQuery &= " VALUES (@colID, @colID_BUDGET, @colID_BPE_PC, @colM01, @colM02, @colM03, @colM04, @colM05, @colM06, @colM07, @colM08, @colM09, @colM10, @colM11, @colM12, @colIMPORTO, @colFL01, @colFL02, @colID01, @colID02) "
        Dim mySCRITTURA As New SqlClient.SqlCommand
        With mySCRITTURA
            .Connection = connBUDGET_RIGHE
            .CommandType = CommandType.Text
            .CommandText = MyQuery
            With .Parameters
                .AddWithValue("@colID", Vid)
                .AddWithValue("@colID_BUDGET", mvarID_BUDGET)
                .AddWithValue("@colID_BPE_PC", mvarID_BPE_PC)
                .AddWithValue("@colM01", mvarM01)
                .AddWithValue("@colM02", mvarM02)
                .AddWithValue("@colM03", mvarM03)
                .AddWithValue("@colM04", mvarM04)
                .AddWithValue("@colM05", mvarM05)
                .AddWithValue("@colM06", mvarM06)
                .AddWithValue("@colM07", mvarM07)
                .AddWithValue("@colM08", mvarM08)
                .AddWithValue("@colM09", mvarM09)
                .AddWithValue("@colM10", mvarM10)
                .AddWithValue("@colM11", mvarM11)
                .AddWithValue("@colM12", mvarM12)
                .AddWithValue("@colIMPORTO", mvarIMPORTO)
                .AddWithValue("@colFL01", mvarFL01)
                .AddWithValue("@colFL02", mvarFL02)
                .AddWithValue("@colID01", mvarID01)
                .AddWithValue("@colID02", mvarID02)
            End With
        End With

        Try
            connBUDGET_RIGHE.Open()
            mySCRITTURA.ExecuteNonQuery()
            connBUDGET_RIGHE.Close()
            ' Setting ID to the new id lets a following Registra update the row just inserted.
            mvarID = Vid
            Return mvarID
        Catch myEX As Exception
            MessageBox.Show(myEX.Message.ToString, "Error Message")
            ' On failure ID keeps its previous value.
            Return 0
        Finally
            connBUDGET_RIGHE.Close()
        End Try
    End Function


    ''' <summary>
    ''' Zeroes a stored row's values. A missing id returns False without writing; 0 is one, because
    ''' no row sets SELEZIONATO. M01 to M12, IMPORTO and FL01 are cleared, while ID_BUDGET,
    ''' ID_BPE_PC, FL02, ID01 and ID02 keep their stored values. The result is True once the row was
    ''' found, whatever Registra then does.
    ''' </summary>
    Friend Function SvuotaCampi(vId As Long) As Boolean
        Locate(vId)
        If mvarSelezionato = False Then
            Return False
        End If
        mvarM01 = 0
        mvarM02 = 0
        mvarM03 = 0
        mvarM04 = 0
        mvarM05 = 0
        mvarM06 = 0
        mvarM07 = 0
        mvarM08 = 0
        mvarM09 = 0
        mvarM10 = 0
        mvarM11 = 0
        mvarM12 = 0
        mvarIMPORTO = 0
        mvarFL01 = False
        Registra()
        Return True
    End Function


    ''' <summary>
    ''' A positive cId is loaded first; without one a row must already be loaded, or False is
    ''' returned. The form receives ID_BPE_PC and the twelve values but not IMPORTO or the flags.
    ''' </summary>
    Friend Function Edit(Optional cId As Long = 0) As Boolean
        If cId > 0 Then
            Locate(cId)
        ElseIf mvarSelezionato = False Then
            Return False
        End If
        Using myF As New frmEditRigaBudget
            myF.ID_BPE_PC = mvarID_BPE_PC
            myF.vM01 = mvarM01
            myF.vM02 = mvarM02
            myF.vM03 = mvarM03
            myF.vM04 = mvarM04
            myF.vM05 = mvarM05
            myF.vM06 = mvarM06
            myF.vM07 = mvarM07
            myF.vM08 = mvarM08
            myF.vM09 = mvarM09
            myF.vM10 = mvarM10
            myF.vM11 = mvarM11
            myF.vM12 = mvarM12

            myF.ShowDialog()

            If myF.Tag Is "C" Then
                ' Reloading before applying the form's values means every column the form doesn't
                ' return is written back as currently stored in the table, not as held in memory.
                Locate(mvarID)
                With myF
                    mvarM01 = .vM01
                    mvarM02 = .vM02
                    mvarM03 = .vM03
                    mvarM04 = .vM04
                    mvarM05 = .vM05
                    mvarM06 = .vM06
                    mvarM07 = .vM07
                    mvarM08 = .vM08
                    mvarM09 = .vM09
                    mvarM10 = .vM10
                    mvarM11 = .vM11
                    mvarM12 = .vM12
                    mvarIMPORTO = .IMPORTO
                    mvarFL01 = .ValoriInseriti
                End With
                Registra()
                ' True only when the UPDATE ran without an exception; a form that fails the Tag
                ' check falls through to False.
                Return mvarRegistrato
            End If
        End Using
        Return False
    End Function

    ''' <summary>
    ''' Id 0 is ignored; otherwise the row goes through EliminaRecord and memory is cleared, with
    ''' CurrentId keeping the deleted id.
    ''' </summary>
    Sub Elimina(xid As Long)
        CurrentId = xid
        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If
    End Sub

End Class
