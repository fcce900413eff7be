' Keeps one row of the BILANCI_SEMP table in private fields and moves it between the database and
' two dialog forms. ConnettiDati loads a row by ID into the fields. Registra writes the fields
' back with an UPDATE keyed on the loaded ID, and Inserisci adds a row and then reloads it.
' Seleziona, Nuovo and Edit open frmSelezionaImportazioneXBRL or frmEditImportazioneXBRL and act
' only when the form's Tag is "C". ConnettiDati, Registra and Inserisci each open the one shared
' connection field and close it before returning.
Imports System.Data.SqlClient

Public Class clsBILANCI_SEMP
    Private ReadOnly mvarTableName As String = "BILANCI_SEMP"
    ''' <summary>
    ''' Locate sets this to the found ID, or to 0 on a miss, and Elimina sets it to the ID it
    ''' deletes.
    ''' </summary>
    Private CurrentId As Long = 0
    ''' <summary>
    ''' Built once per instance from FileConfig and reused by every query, so it has to be closed
    ''' between calls; opening a connection that is already open throws.
    ''' </summary>
    Private connBILANCI_SEMP As SqlClient.SqlConnection = New SqlConnection(FileConfig)

    Public Sub ConnettiDati(ByVal vData As Long)
        ' The fields are cleared first, so a missing row leaves every field at its default and
        ' SELEZIONATO False.
        Dim cmd As SqlClient.SqlCommand = New SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connBILANCI_SEMP)
        SvuotaCampi()

        connBILANCI_SEMP.Open()
        Try
        ' SingleRow limits the reader to at most one row, so the loop body runs at most once.
        Using dr As SqlClient.SqlDataReader = cmd.ExecuteReader(CommandBehavior.SingleRow)
            Try

                ' Always call Read before accessing data.
                While dr.Read()
                    ' Each column is converted implicitly to the field's type; a DBNull or a
                    ' failed conversion raises an exception that the catch below turns into a
                    ' fully cleared record.
                    mvarID = dr("ID")
                    mvarID_AZIENDA = dr("ID_AZIENDA")
                    mvarDATA = dr("DATA")
                    mvarANNO = dr("ANNO")
                    mvarIDCODE = dr("IDCODE")
                    mvarSelezionato = True
                End While
            Catch ex As Exception
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            ' The connection is closed here even when ExecuteReader itself throws.
            connBILANCI_SEMP.Close()
        End Try
    End Sub
    ''' <summary>
    ''' A positive vIdAzienda is passed to the form; 0 leaves the form's own value. On confirmation
    ''' the chosen Id is loaded; otherwise only SELEZIONATO is reset and the other fields keep their
    ''' previous values.
    ''' </summary>
    Public Sub Seleziona(Optional ByVal vIdAzienda As Long = 0)
        Dim frs As New frmSelezionaImportazioneXBRL
        If vIdAzienda > 0 Then frs.ID_AZIENDA = vIdAzienda
        frs.ShowDialog()
        If frs.Tag Is "C" Then
            ConnettiDati(frs.Id)
            frs.Dispose()
            Exit Sub
        End If
        mvarSelezionato = False
        frs.Dispose()
    End Sub


    ''' <summary>
    ''' True only after ConnettiDati has read a row; Edit with no ID refuses to run while this is
    ''' False.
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

    Private mvarID_AZIENDA As Long = 0
    Public Property ID_AZIENDA() As Long
        Get
            ID_AZIENDA = mvarID_AZIENDA
        End Get
        Set(value As Long)
            mvarID_AZIENDA = value
        End Set
    End Property

    ''' <summary>
    ''' Default used whenever no row is loaded; SvuotaCampi restores the same value.
    ''' </summary>
    Private mvarDATA As Date = #1/1/1900#
    Public Property DATA() As Date
        Get
            DATA = mvarDATA
        End Get
        Set(value As Date)
            mvarDATA = value
        End Set
    End Property

    Private mvarANNO As String = ""
    Public Property ANNO() As String
        Get
            ANNO = mvarANNO
        End Get
        Set(value As String)
            mvarANNO = value
        End Set
    End Property

    Private mvarIDCODE As String = ""
    Public Property IDCODE() As String
        Get
            IDCODE = mvarIDCODE
        End Get
        Set(value As String)
            mvarIDCODE = value
        End Set
    End Property


    ''' <summary>
    ''' Returns every field to the default given in its declaration, so that "no record" looks the
    ''' same after a failed load, a miss in Locate, or a delete.
    ''' </summary>
    Public Sub SvuotaCampi()
        mvarID = 0
        mvarID_AZIENDA = 0
        mvarDATA = #1/1/1900#
        mvarANNO = ""
        mvarIDCODE = ""
        mvarSelezionato = False
    End Sub

    ''' <summary>
    ''' Updates the row whose ID equals mvarID; the ID itself is never changed. With mvarID at 0 or
    ''' no matching row, the UPDATE affects nothing and no message appears. Errors are shown in a
    ''' message box and not rethrown.
    ''' </summary>
    Public Sub Registra()
        Dim sql As String = String.Empty
        sql += "UPDATE  " & mvarTableName.ToString
        sql += " SET ID_AZIENDA=@colID_AZIENDA, DATA=@colDATA, ANNO=@colANNO, IDCODE=@colIDCODE WHERE ID=" & mvarID.ToString

        Dim cmd As New SqlCommand With {
            .Connection = connBILANCI_SEMP,
            .CommandType = CommandType.Text,
            .CommandText = sql
        }
        With cmd
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colDATA", mvarDATA)
            .Parameters.AddWithValue("@colANNO", mvarANNO)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            Try
                connBILANCI_SEMP.Open()
                cmd.ExecuteNonQuery()
                connBILANCI_SEMP.Close()
            Catch e As Exception
                MessageBox.Show(e.Message.ToString(), "Error Messag")
            Finally
                connBILANCI_SEMP.Close()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' ConnettiDati clears the fields before reading, so a miss leaves mvarID at 0: Locate(42) with
    ''' no such row gives 0 ≠ 42 and returns False. Locate(0) returns True with empty fields,
    ''' because 0 = 0.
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
    ''' A Vid of 0 is replaced by xSys.GetNextTicket(0). The current field values are stored under
    ''' Vid, not under mvarID, and the row is then reloaded. The return value is the reloaded ID, or
    ''' 0 if the insert or the reload fails.
    ''' </summary>
    Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
        If Vid = 0 Then
            Vid = xSys.GetNextTicket(0)
        End If
        Dim sql As String = String.Empty
        sql += "INSERT INTO " & mvarTableName.ToString
        sql += " ([ID], [ID_AZIENDA], [DATA], [ANNO], [IDCODE]) "
        sql += " VALUES (@colID, @colID_AZIENDA, @colDATA, @colANNO, @colIDCODE) "

        Dim cmd As New SqlCommand With {
            .Connection = connBILANCI_SEMP,
            .CommandType = CommandType.Text,
            .CommandText = sql
        }
        With cmd
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colDATA", mvarDATA)
            .Parameters.AddWithValue("@colANNO", mvarANNO)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            Try
                connBILANCI_SEMP.Open()
                cmd.ExecuteNonQuery()
                connBILANCI_SEMP.Close()
                ConnettiDati(Vid)
                Inserisci = mvarID
            Catch e As Exception
                MessageBox.Show(e.Message.ToString(), "Error Message")
                Inserisci = 0
            Finally
                connBILANCI_SEMP.Close()
            End Try
        End With
    End Function

    ''' <summary>
    ''' An ID of 0 is ignored. After EliminaRecord the fields are cleared even when xid differs from
    ''' the loaded record.
    ''' </summary>
    Public Sub Elimina(ByVal xid As Long)
        CurrentId = xid
        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If
    End Sub

    ''' <summary>
    ''' The ID is taken before the dialog opens and handed to it as ID_BILANCIO. When the dialog is
    ''' cancelled, or the insert returns 0, rows in BILANCI_SEMP_RIGHE carrying that ID_BILANCIO are
    ''' deleted and 0 is returned.
    ''' </summary>
    Friend Function Nuovo(ByVal vIdAzienda As Long) As Long
        Dim vId As Long = xSys.GetNextTicket(0)
        Using cm As New frmEditImportazioneXBRL
            cm.ID_BILANCIO = vId
            cm.ID_AZIENDA = vIdAzienda
            cm.ShowDialog()
            If cm.Tag Is "C" Then

                With cm
                    mvarID_AZIENDA = .ID_AZIENDA
                    mvarANNO = .ANNO
                    ' IDCODE comes from xAppIDCODE, not from the dialog.
                    mvarIDCODE = xAppIDCODE
                    ' Builds the text "31/12/" followed by ANNO. CDate parses it with the current
                    ' culture, so the day/month order has to match that culture.
                    mvarDATA = CDate("31/12/" & mvarANNO.ToString)
                End With


                If Inserisci(vId) = 0 Then
                    EseguiSql("DELETE FROM BILANCI_SEMP_RIGHE WHERE ID_BILANCIO=" & vId.ToString)
                    vId = 0
                End If
            Else
                EseguiSql("DELETE FROM BILANCI_SEMP_RIGHE WHERE ID_BILANCIO=" & vId.ToString)
                vId = 0
            End If
        End Using
        Nuovo = vId
    End Function

    ''' <summary>
    ''' With cId &gt; 0 the record is found with Locate first; with no ID, the record already
    ''' selected is used. Returns True only when the dialog is confirmed and Registra has run.
    ''' </summary>
    Friend Function Edit(Optional ByVal cId As Long = 0) As Boolean
        If cId > 0 Then
            ' On a miss Locate clears the fields and nothing is opened for editing.
            If Not Locate(cId) Then
                Edit = False
                Exit Function
            End If
        Else
            If mvarSelezionato = False Then
                Edit = False
                Exit Function
            End If
        End If
        Using cm As New frmEditImportazioneXBRL
            cm.ANNO = mvarANNO
            cm.ID_AZIENDA = mvarID_AZIENDA
            cm.ID_BILANCIO = mvarID

            cm.ShowDialog()
            If cm.Tag Is "C" Then
                ' The row is reloaded before the form's ID_AZIENDA and ANNO are copied in, so DATA
                ' and IDCODE keep their stored values in the UPDATE.
                Locate(mvarID)
                With cm
                    mvarID_AZIENDA = .ID_AZIENDA
                    mvarANNO = .ANNO
                End With
                Registra()
                Edit = True
            Else
                Edit = False
            End If
        End Using
    End Function

End Class
