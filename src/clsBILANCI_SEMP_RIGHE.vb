' Keeps one row of BILANCI_SEMP_RIGHE in private fields: a line with ID, the owning ID_BILANCIO,
' RIGA, DESCRIZIONE, two decimal amounts CORRENTE and PRECEDENTE, NOTE and TAG_XBRL. ConnettiDati
' loads a row by ID, Registra updates it by the loaded ID, Inserisci adds a row and reloads it,
' and Elimina removes one through EliminaRecord. The three database methods share one connection
' field, which each opens and closes again before returning.
Imports System.Data.SqlClient

Public Class clsBILANCI_SEMP_RIGHE
    Private mvarTableName As String = "BILANCI_SEMP_RIGHE"
    ''' <summary>
    ''' Set by Locate to the found ID, or to 0 on a miss, and by Elimina to the ID it deletes.
    ''' </summary>
    Private CurrentId As Long = 0
    ''' <summary>
    ''' One connection per instance, built from FileConfig; every method must leave it closed, or
    ''' the next Open throws.
    ''' </summary>
    Private connBILANCI_SEMP_RIGHE As SqlClient.SqlConnection = New SqlConnection(FileConfig)

    Public Sub ConnettiDati(ByVal vData As Long)
        ' Clearing the fields before the query means a missing ID leaves ID at 0 and SELEZIONATO
        ' False.
        Dim cmd As SqlClient.SqlCommand = New SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connBILANCI_SEMP_RIGHE)
        SvuotaCampi()

        connBILANCI_SEMP_RIGHE.Open()
        Try
        ' SingleRow returns at most one row, so the loop assigns the fields once at most.
        Using dr As SqlClient.SqlDataReader = cmd.ExecuteReader(CommandBehavior.SingleRow)
            Try

                ' Always call Read before accessing data.
                While dr.Read()
                    mvarID = dr("ID")
                    mvarID_BILANCIO = dr("ID_BILANCIO")
                    ' A value outside Short's range, or a DBNull in any of these columns, raises
                    ' an exception; the catch then clears every field rather than leaving a
                    ' half-loaded line.
                    mvarRIGA = dr("RIGA")
                    mvarDESCRIZIONE = dr("DESCRIZIONE")
                    mvarCORRENTE = dr("CORRENTE")
                    mvarPRECEDENTE = dr("PRECEDENTE")
                    mvarNOTE = dr("NOTE")
                    mvarTAG_XBRL = dr("TAG_XBRL")
                    mvarSelezionato = True
                End While
            Catch ex As Exception
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            ' Runs whether or not the read succeeded, so the shared connection is never left open.
            connBILANCI_SEMP_RIGHE.Close()
        End Try
    End Sub

    ''' <summary>
    ''' True only after a row was actually read.
    ''' </summary>
    Private mvarSelezionato As Boolean = False
    Public ReadOnly Property SELEZIONATO As Boolean
        Get
            SELEZIONATO = mvarSelezionato
        End Get
    End Property

    Private mvarID As Long = 0
    Public Property ID() As Long
        Get
            ID = mvarID
        End Get
        Set(value As Long)
            mvarID = value
        End Set
    End Property

    ''' <summary>
    ''' Links the line to its header row; Nuovo in clsBILANCI_SEMP deletes lines by this column when
    ''' no header is saved.
    ''' </summary>
    Private mvarID_BILANCIO As Long = 0
    Public Property ID_BILANCIO() As Long
        Get
            ID_BILANCIO = mvarID_BILANCIO
        End Get
        Set(value As Long)
            mvarID_BILANCIO = value
        End Set
    End Property

    ''' <summary>
    ''' Short limits RIGA to -32768..32767; the same type is sent as the parameter on update and
    ''' insert.
    ''' </summary>
    Private mvarRIGA As Short = 0
    Public Property RIGA() As Short
        Get
            RIGA = mvarRIGA
        End Get
        Set(value As Short)
            mvarRIGA = value
        End Set
    End Property

    Private mvarDESCRIZIONE As String = ""
    Public Property DESCRIZIONE() As String
        Get
            DESCRIZIONE = mvarDESCRIZIONE
        End Get
        Set(value As String)
            mvarDESCRIZIONE = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal keeps amounts exact; 0.0 here and in SvuotaCampi means no value loaded.
    ''' </summary>
    Private mvarCORRENTE As Decimal = 0.0
    Public Property CORRENTE() As Decimal
        Get
            CORRENTE = mvarCORRENTE
        End Get
        Set(value As Decimal)
            mvarCORRENTE = value
        End Set
    End Property

    Private mvarPRECEDENTE As Decimal = 0.0
    Public Property PRECEDENTE() As Decimal
        Get
            PRECEDENTE = mvarPRECEDENTE
        End Get
        Set(value As Decimal)
            mvarPRECEDENTE = value
        End Set
    End Property

    Private mvarNOTE As String = ""
    Public Property NOTE() As String
        Get
            NOTE = mvarNOTE
        End Get
        Set(value As String)
            mvarNOTE = value
        End Set
    End Property

    Private mvarTAG_XBRL As String = ""
    Public Property TAG_XBRL() As String
        Get
            TAG_XBRL = mvarTAG_XBRL
        End Get
        Set(value As String)
            mvarTAG_XBRL = value
        End Set
    End Property


    ''' <summary>
    ''' Returns every field to its declared default, giving the same empty state after a miss, a
    ''' failed read or a delete.
    ''' </summary>
    Public Sub SvuotaCampi()
        mvarID = 0
        mvarID_BILANCIO = 0
        mvarRIGA = 0
        mvarDESCRIZIONE = ""
        mvarCORRENTE = 0.0
        mvarPRECEDENTE = 0.0
        mvarNOTE = ""
        mvarTAG_XBRL = ""
        mvarSelezionato = False
    End Sub

    ''' <summary>
    ''' The WHERE uses mvarID, so only the loaded line is updated. An ID of 0 updates nothing
    ''' without any message, and errors are only shown, not rethrown.
    ''' </summary>
    Public Sub Registra()
        Dim sql As String = String.Empty
        sql += "UPDATE  " & mvarTableName.ToString
        sql += " SET ID_BILANCIO=@colID_BILANCIO, RIGA=@colRIGA, DESCRIZIONE=@colDESCRIZIONE, CORRENTE=@colCORRENTE, PRECEDENTE=@colPRECEDENTE, NOTE=@colNOTE, TAG_XBRL=@colTAG_XBRL WHERE ID=" & mvarID.ToString

        Dim cmd As New SqlCommand With {
            .Connection = connBILANCI_SEMP_RIGHE,
            .CommandType = CommandType.Text,
            .CommandText = sql
        }
        With cmd
            .Parameters.AddWithValue("@colID_BILANCIO", mvarID_BILANCIO)
            .Parameters.AddWithValue("@colRIGA", mvarRIGA)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colCORRENTE", mvarCORRENTE)
            .Parameters.AddWithValue("@colPRECEDENTE", mvarPRECEDENTE)
            .Parameters.AddWithValue("@colNOTE", mvarNOTE)
            .Parameters.AddWithValue("@colTAG_XBRL", mvarTAG_XBRL)
            Try
                connBILANCI_SEMP_RIGHE.Open()
                cmd.ExecuteNonQuery()
                connBILANCI_SEMP_RIGHE.Close()
            Catch e As Exception
                MessageBox.Show(e.Message.ToString(), "Error Messag")
            Finally
                connBILANCI_SEMP_RIGHE.Close()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' A miss clears the fields, so mvarID becomes 0 and the comparison fails. Locate(7) with no
    ''' row returns False, while Locate(0) returns True with empty fields.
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
    ''' Vid 0 draws a new ID from xSys.GetNextTicket(0). The line is stored under Vid, reloaded, and
    ''' that reloaded ID is returned; 0 signals that the insert or the reload failed.
    ''' </summary>
    Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
        If Vid = 0 Then
            Vid = xSys.GetNextTicket(0)
        End If
        Dim sql As String = String.Empty
        sql += "INSERT INTO " & mvarTableName.ToString
        sql += " ([ID], [ID_BILANCIO], [RIGA], [DESCRIZIONE], [CORRENTE], [PRECEDENTE], [NOTE], [TAG_XBRL]) "
        sql += " VALUES (@colID, @colID_BILANCIO, @colRIGA, @colDESCRIZIONE, @colCORRENTE, @colPRECEDENTE, @colNOTE, @colTAG_XBRL) "

        Dim cmd As New SqlCommand With {
            .Connection = connBILANCI_SEMP_RIGHE,
            .CommandType = CommandType.Text,
            .CommandText = sql
        }
        With cmd
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colID_BILANCIO", mvarID_BILANCIO)
            .Parameters.AddWithValue("@colRIGA", mvarRIGA)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colCORRENTE", mvarCORRENTE)
            .Parameters.AddWithValue("@colPRECEDENTE", mvarPRECEDENTE)
            .Parameters.AddWithValue("@colNOTE", mvarNOTE)
            .Parameters.AddWithValue("@colTAG_XBRL", mvarTAG_XBRL)
            Try
                connBILANCI_SEMP_RIGHE.Open()
                cmd.ExecuteNonQuery()
                connBILANCI_SEMP_RIGHE.Close()
                ConnettiDati(Vid)
                Inserisci = mvarID
            Catch e As Exception
                MessageBox.Show(e.Message.ToString(), "Error Message")
                Inserisci = 0
            Finally
                connBILANCI_SEMP_RIGHE.Close()
            End Try
        End With
    End Function

    ''' <summary>
    ''' An ID of 0 does nothing. Otherwise the fields are cleared after the delete, whichever line
    ''' was loaded.
    ''' </summary>
    Public Sub Elimina(ByVal xid As Long)
        CurrentId = xid
        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If
    End Sub

End Class
