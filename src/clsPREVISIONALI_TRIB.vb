' Keeps one PREVISIONALI_TRIB record in private fields and moves it between those fields, the
' database and edit dialogs. ConnettiDati and Locate load a row, Nuovo, Edit and Seleziona take
' values or a choice from a form, and Inserisci or Registra write the fields back, so the fields
' must be loaded or filled before saving. NuoviAnni and GeneraAnni create year rows through
' clsPREVISIONALI_TRIB_ANNI. Elimina and Duplica also act on the PREVISIONALI_TRIB_ANNI and
' PREVISIONALI_TRIB_DATI rows that point at the record.
Imports System.Data.SqlClient

Public Class clsPREVISIONALI_TRIB
    Private mvarTableName As String = "PREVISIONALI_TRIB"
    ''' <summary>
    ''' Set by Locate to the found ID, or 0 on a miss, and by Elimina to the ID being deleted.
    ''' </summary>
    Private CurrentId As Long = 0
    ''' <summary>
    ''' Opened for each command run on it and closed on success and failure alike, since opening an
    ''' already open connection throws.
    ''' </summary>
    Private connPREVISIONALI_TRIB As SqlConnection = New SqlConnection(FileConfig)
    'local variable(s) to hold property value(s)
    Private mvarSelezionato As Boolean = False 'local copy
    'local variable(s) to hold property value(s)
    Private mvarID As Long = 0 'local copy
    'local variable(s) to hold property value(s)
    Private mvarDESCRIZIONE As String = "" 'local copy
    'local variable(s) to hold property value(s)
    Private mvarID_AZIENDA As Long = 0 'local copy
    'local variable(s) to hold property value(s)
    Private mvarIDCODE As String = "" 'local copy
    'local variable(s) to hold property value(s)
    Private mvarDATA_INIZIALE As Date = #1/1/1900# 'local copy
    'local variable(s) to hold property value(s)
    Private mvarDATA_FINALE As Date = #1/1/1900# 'local copy
    ''' <summary>
    ''' Returns False when the dialog is not confirmed and True otherwise, without reporting whether
    ''' any year row was inserted.
    ''' </summary>
    Friend Function NuoviAnni(vIdAzienda As Long, vIdFinanziamento As Long)
        Using ModuloEdit As New frmNuoviPrevisionali
            ModuloEdit.Text = "Inserimento anni"
            ModuloEdit.intANNO.Value = Now.Year
            ModuloEdit.ShowDialog()
            ' The dialog counts as confirmed only when its Tag is "C".
            If ModuloEdit.Tag IsNot "C" Then
                NuoviAnni = False
                Exit Function
            End If
            Dim missAnno As Short = CShort(ModuloEdit.intANNO.Value)
            Dim numAnni As Short = ModuloEdit.NumeroAnni.Value
            GeneraAnni(vIdAzienda, vIdFinanziamento, missAnno, numAnni)
            NuoviAnni = True
        End Using

    End Function
    ''' <summary>
    ''' Covers vAnnoIniziale through vAnnoIniziale + vNumeroAnni - 1 inclusive: 2024 and 3 give
    ''' 2024, 2025 and 2026, while a count of 0 or less inserts nothing.
    ''' </summary>
    Public Sub GeneraAnni(vIdAzienda As Long, vIdFinanziamento As Long, vAnnoIniziale As Short, vNumeroAnni As Short)
        Dim ckTrib As New clsPREVISIONALI_TRIB_ANNI
        Dim missAnno As Short = vAnnoIniziale
        For myAnno As Integer = missAnno To vAnnoIniziale + vNumeroAnni - 1
            ' The query matches by company, parent ID and year; only years it does not find are
            ' inserted, so an overlapping range adds just the missing ones.
            If Not VerificaEsistenzaSQL("SELECT ID FROM PREVISIONALI_TRIB_ANNI WHERE ID_AZIENDA=" & vIdAzienda.ToString & " AND ID_PREVISIONALI_TRIB=" & vIdFinanziamento.ToString & " AND ANNO=" & myAnno.ToString) Then
                ' The one reused child object is cleared each time, which resets its ID and totals
                ' to 0 so Inserisci draws a fresh ID.
                ckTrib.SvuotaCampi()
                ckTrib.ID_PREVISIONALI_TRIB = vIdFinanziamento
                ckTrib.ID_AZIENDA = vIdAzienda
                ckTrib.IDCODE = xAppIDCODE
                ckTrib.ANNO = myAnno
                ckTrib.Inserisci()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Clears the fields first, so an ID with no row leaves the defaults and SELEZIONATO False.
    ''' Errors from Open or ExecuteReader reach the caller, and the Finally still closes the
    ''' connection.
    ''' </summary>
    Public Sub ConnettiDati(ByVal vData As Long)
        Dim MyCmd As SqlCommand = New SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connPREVISIONALI_TRIB)
        SvuotaCampi()
        Try
        connPREVISIONALI_TRIB.Open()
        ' With SingleRow the loop body runs at most once.
        Using MyReader As SqlDataReader = MyCmd.ExecuteReader(CommandBehavior.SingleRow)
            Try
                While MyReader.Read
                    mvarID = MyReader("ID")
                    mvarDESCRIZIONE = MyReader("DESCRIZIONE")
                    mvarID_AZIENDA = MyReader("ID_AZIENDA")
                    mvarIDCODE = MyReader("IDCODE")
                    mvarDATA_INIZIALE = MyReader("DATA_INIZIALE")
                    mvarDATA_FINALE = MyReader("DATA_FINALE")
                    mvarSelezionato = True
                End While
            Catch ex As Exception
                ' A failed conversion, such as a NULL column, discards the partly loaded values.
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using ' chiude e dealloca il datareader
        Finally
            connPREVISIONALI_TRIB.Close()
        End Try
    End Sub
    ''' <summary>
    ''' On cancel only the selection flag is cleared, and the other fields keep their earlier
    ''' values.
    ''' </summary>
    Public Sub Seleziona(vIdAzienda As Long)
        Using Modulo As New frmSelezionaTRIBUTARIO
        Modulo.ID_AZIENDA = vIdAzienda
        Modulo.ShowDialog()
        If Modulo.Tag Is "C" Then
            ConnettiDati(Modulo.Id())
        Else
            mvarSelezionato = False
        End If
        End Using

    End Sub
    ''' <summary>
    ''' True only after ConnettiDati reads a row, and only until the fields are cleared.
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
        Set(value As Long)
            mvarID = value
        End Set
    End Property

    Public Property DESCRIZIONE() As String
        Get
            DESCRIZIONE = mvarDESCRIZIONE
        End Get
        Set(value As String)
            mvarDESCRIZIONE = value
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

    Public Property IDCODE() As String
        Get
            IDCODE = mvarIDCODE
        End Get
        Set(value As String)
            mvarIDCODE = value
        End Set
    End Property

    Public Property DATA_INIZIALE() As Date
        Get
            DATA_INIZIALE = mvarDATA_INIZIALE
        End Get
        Set(value As Date)
            mvarDATA_INIZIALE = value
        End Set
    End Property

    Public Property DATA_FINALE() As Date
        Get
            DATA_FINALE = mvarDATA_FINALE
        End Get
        Set(value As Date)
            mvarDATA_FINALE = value
        End Set
    End Property

    ''' <summary>
    ''' Restores the defaults, with 1/1/1900 as the empty date, and clears the selection flag.
    ''' </summary>
    Public Sub SvuotaCampi()
        mvarID = 0
        mvarDESCRIZIONE = ""
        mvarID_AZIENDA = 0
        mvarIDCODE = ""
        mvarDATA_INIZIALE = #1/1/1900#
        mvarDATA_FINALE = #1/1/1900#
        mvarSelezionato = False
    End Sub
    ''' <summary>
    ''' Updates the row whose ID is mvarID, and an ID that matches no row changes nothing without an
    ''' error. Failures show only a message box, so the caller cannot tell them from success.
    ''' </summary>
    Public Sub Registra()
        Dim myUpd As String = String.Empty
        myUpd = myUpd & "UPDATE  " & mvarTableName.ToString & " SET "
        myUpd = myUpd & "DESCRIZIONE=@colDESCRIZIONE, "
        myUpd = myUpd & "ID_AZIENDA=@colID_AZIENDA, "
        myUpd = myUpd & "IDCODE=@colIDCODE, "
        myUpd = myUpd & "DATA_INIZIALE=@colDATA_INIZIALE, "
        myUpd = myUpd & "DATA_FINALE=@colDATA_FINALE "
        myUpd = myUpd & "WHERE ID=" & mvarID.ToString
        Dim MyCmd As New SqlCommand
        MyCmd.Connection = connPREVISIONALI_TRIB
        MyCmd.CommandType = CommandType.Text
        MyCmd.CommandText = myUpd
        With MyCmd
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colDATA_INIZIALE", mvarDATA_INIZIALE)
            .Parameters.AddWithValue("@colDATA_FINALE", mvarDATA_FINALE)
        End With
        Try
            connPREVISIONALI_TRIB.Open()
            MyCmd.ExecuteNonQuery()
            connPREVISIONALI_TRIB.Close()
        Catch ex As Exception
            connPREVISIONALI_TRIB.Close()
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        End Try

    End Sub
    ''' <summary>
    ''' Found means the loaded ID equals vId: Locate(57) with no such row leaves mvarID at 0, so it
    ''' returns False.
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
    ''' Vid 0 takes a new ID from xSys.GetNextTicket(0). On success that ID becomes mvarID and is
    ''' returned; on failure 0 is returned and mvarID is unchanged.
    ''' </summary>
    Friend Function Inserisci(Optional Vid As Long = 0) As Long
        If Vid = 0 Then Vid = xSys.GetNextTicket(0)
        Dim Inst As String = String.Empty
        Inst = Inst & "INSERT INTO " & mvarTableName.ToString & " ("
        Inst = Inst & "[ID], "
        Inst = Inst & "[DESCRIZIONE], "
        Inst = Inst & "[ID_AZIENDA], "
        Inst = Inst & "[IDCODE], "
        Inst = Inst & "[DATA_INIZIALE], "
        Inst = Inst & "[DATA_FINALE]) "
        Inst = Inst & " VALUES (@colID, @colDESCRIZIONE, @colID_AZIENDA, @colIDCODE, @colDATA_INIZIALE, @colDATA_FINALE) "
        Dim MyCmd As New SqlCommand
        MyCmd.Connection = connPREVISIONALI_TRIB
        MyCmd.CommandType = CommandType.Text
        MyCmd.CommandText = Inst
        With MyCmd
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colID_AZIENDA", mvarID_AZIENDA)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colDATA_INIZIALE", mvarDATA_INIZIALE)
            .Parameters.AddWithValue("@colDATA_FINALE", mvarDATA_FINALE)
        End With
        Try
            connPREVISIONALI_TRIB.Open()
            MyCmd.ExecuteNonQuery()
            connPREVISIONALI_TRIB.Close()
            mvarID = Vid
            Inserisci = mvarID
        Catch ex As Exception
            connPREVISIONALI_TRIB.Close()
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Inserisci = 0
        End Try
    End Function
    ''' <summary>
    ''' With cId &gt; 0 that record is loaded, and False is returned when it is not found.
    ''' Otherwise a record must already be selected.
    ''' </summary>
    Friend Function Edit(Optional cId As Long = 0) As Boolean
        If cId > 0 Then
            If Not Me.Locate(cId) Then Return False
        Else
            If Not mvarSelezionato Then
                Edit = False
                Exit Function
            End If
        End If
        ' Company and IDCODE are not on the form.
        Using ModuloEdit As New frmEditPrevTrib
            ModuloEdit.DESCRIZIONE = mvarDESCRIZIONE
            ModuloEdit.DATA_INIZIALE = mvarDATA_INIZIALE
            ModuloEdit.DATA_FINALE = mvarDATA_FINALE
            ModuloEdit.ShowDialog()
            If ModuloEdit.Tag Is "C" Then
                ' The row is reloaded before the form values are applied, so the columns not on
                ' the form go back to the database as stored.
                Me.Locate(mvarID)
                With ModuloEdit
                    mvarDESCRIZIONE = .DESCRIZIONE
                    mvarDATA_INIZIALE = .DATA_INIZIALE
                    mvarDATA_FINALE = .DATA_FINALE
                End With
                Registra()
                Edit = True
            Else
                Edit = False
            End If
        End Using
    End Function
    ''' <summary>
    ''' Company and IDCODE come from the arguments. Returns the new ID, or 0 on cancel or insert
    ''' failure.
    ''' </summary>
    Friend Function Nuovo(vIdAzienda As Long, vIdCode As String) As Long
        Using ModuloEdit As New frmEditPrevTrib
            ModuloEdit.ShowDialog()
            If ModuloEdit.Tag Is "C" Then
                With ModuloEdit
                    mvarDESCRIZIONE = .DESCRIZIONE
                    mvarID_AZIENDA = vIdAzienda
                    mvarIDCODE = vIdCode
                    mvarDATA_INIZIALE = .DATA_INIZIALE
                    mvarDATA_FINALE = .DATA_FINALE
                End With
                Nuovo = Inserisci()
            Else
                Nuovo = 0
            End If
        End Using
    End Function

    ''' <summary>
    ''' Does nothing for xid 0. The data table's parent column is ID_PREVISIONALE_TRIB, spelled
    ''' differently from ID_PREVISIONALI_TRIB in the year table.
    ''' </summary>
    Public Sub Elimina(xid As Long)
        CurrentId = xid   ' assegno il valore al currentId
        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            ' Clears this instance even when it held a record other than xid.
            SvuotaCampi()
            EseguiSql("DELETE FROM PREVISIONALI_TRIB_ANNI WHERE ID_PREVISIONALI_TRIB=" & xid.ToString)
            EseguiSql("DELETE FROM PREVISIONALI_TRIB_DATI WHERE ID_PREVISIONALE_TRIB=" & xid.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Copies record vId to company vIdAziendaDestinazione under a new ID, then copies its year and
    ''' data rows, with each copy pointed at the new ID and company. A separate cTrib object leaves
    ''' this instance's fields untouched, and a parent insert that returns 0 stops before any child
    ''' is copied.
    ''' </summary>
    Public Sub Duplica(vId As Long, vIdAziendaDestinazione As Long)
        Dim cTrib As New clsPREVISIONALI_TRIB
        Dim newId As Long
        Dim ckAnni As New clsPREVISIONALI_TRIB_ANNI
        Dim ckDati As New clsPREVISIONALI_TRIB_DATI
        Dim TmpTable As New DataTable
        cTrib.Locate(vId)
        cTrib.ID_AZIENDA = vIdAziendaDestinazione
        newId = cTrib.Inserisci()
        If newId = 0 Then Exit Sub
        ' Adesso duplico gli anni
        RiempiDataTable(TmpTable, "SELECT ID FROM dbo.PREVISIONALI_TRIB_ANNI WHERE ID_PREVISIONALI_TRIB=" & vId.ToString)
        Dim rigaAnno As DataRow
        For Each rigaAnno In TmpTable.Rows
            ckAnni.Locate(rigaAnno("ID"))
            ckAnni.ID_AZIENDA = vIdAziendaDestinazione
            ckAnni.ID_PREVISIONALI_TRIB = newId
            ckAnni.Inserisci()
        Next
        ' Clear keeps the ID column, so the table can be filled again for the data rows.
        TmpTable.Clear()
        RiempiDataTable(TmpTable, "SELECT ID FROM dbo.PREVISIONALI_TRIB_DATI WHERE ID_PREVISIONALE_TRIB=" & vId.ToString)
        For Each rigaAnno In TmpTable.Rows
            ckDati.Locate(rigaAnno("ID"))
            ckDati.ID_AZIENDA = vIdAziendaDestinazione
            ckDati.ID_PREVISIONALE_TRIB = newId
            ckDati.Inserisci()
        Next
        TmpTable.Clear()
    End Sub
End Class
