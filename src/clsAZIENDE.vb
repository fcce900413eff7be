' Loads, edits, inserts and deletes one row of the AZIENDE table, holding its columns in private
' fields that the public properties expose. ConnettiDati and Locate fill the fields from the row
' with a given ID, Registra writes them back with an UPDATE, and Inserisci writes them as a new
' row. Edit, Nuovo and Seleziona show dialog forms, copy the confirmed form values into the fields
' and then call those database methods. Nuovo also creates a default template row through
' clsTEMPLATE and stores its ID back in the new company row. SELEZIONATO reports whether the last
' load found a row.
Imports TALVOVEX.FunzionidiBase
Imports TALVOVEX.VariabiliDatabase
Imports System.Data.SqlClient
Public Class clsAZIENDE
    ''' <summary>
    ''' Table name used to build every statement except ConteggioAziende, which names AZIENDE
    ''' literally.
    ''' </summary>
    Dim mvarTableName As String = "AZIENDE"
    ''' <summary>
    ''' Set to the ID found by Locate (0 when not found) or to the ID passed to Elimina.
    ''' </summary>
    Private CurrentId As Long = 0
    ''' <summary>
    ''' One connection, built from FileConfig, is shared by every database method; each opens and
    ''' closes it within the call, so it is closed between calls.
    ''' </summary>
    Private connAZIENDE As New SqlConnection(FileConfig)
    ''' <summary>
    ''' True only after ConnettiDati has read a row; SvuotaCampi and a read error set it back to
    ''' False.
    ''' </summary>
    Private mvarSelezionato As Boolean = False
    Private mvarID As Long = 0
    Private mvarAZIENDA As String = ""
    Private mvarCARTELLA_PREDEFINITA As String = ""
    Private mvarID_TEMPLATE As Long = 0
    Private mvarIDCODE As String = ""
    Private mvarID_BPE_VER As Long = 0
    Private mvarPAR01 As String = ""
    Private mvarPAR02 As String = ""
    Private mvarPAR03 As String = ""
    Private mvarPAR04 As String = ""
    Private mvarID_IMPORTATORE As Long = 0
    ''' <summary>
    ''' Clears every field first, so when no row matches, all fields keep their defaults and
    ''' SELEZIONATO stays False; for example, vData = 42 with no such row leaves ID = 0. A null
    ''' column keeps its default too. An error from Open or ExecuteReader reaches the caller, while
    ''' errors during reading are caught below.
    ''' </summary>
    Public Sub ConnettiDati(ByVal vData As Long)
        Dim cmdTap01x As New SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connAZIENDE)
        SvuotaCampi()

        connAZIENDE.Open()
        Try
        ' SingleRow returns at most one row, so the loop body runs once or not at all.
        Using REC As SqlDataReader = cmdTap01x.ExecuteReader(CommandBehavior.SingleRow)
            Try
                Do While REC.Read
                    ' ID is read without a null check, unlike the other columns.
                    mvarID = REC.Item("ID")
                    If Not IsDBNull(REC("AZIENDA")) Then mvarAZIENDA = REC.Item("AZIENDA")
                    If Not IsDBNull(REC("CARTELLA_PREDEFINITA")) Then mvarCARTELLA_PREDEFINITA = REC.Item("CARTELLA_PREDEFINITA")
                    If Not IsDBNull(REC("ID_TEMPLATE")) Then mvarID_TEMPLATE = REC.Item("ID_TEMPLATE")
                    If Not IsDBNull(REC("IDCODE")) Then mvarIDCODE = REC.Item("IDCODE")
                    If Not IsDBNull(REC("ID_BPE_VER")) Then mvarID_BPE_VER = REC.Item("ID_BPE_VER")
                    If Not IsDBNull(REC("PAR01")) Then mvarPAR01 = REC.Item("PAR01")
                    If Not IsDBNull(REC("PAR02")) Then mvarPAR02 = REC.Item("PAR02")
                    If Not IsDBNull(REC("PAR03")) Then mvarPAR03 = REC.Item("PAR03")
                    If Not IsDBNull(REC("PAR04")) Then mvarPAR04 = REC.Item("PAR04")
                    If Not IsDBNull(REC("ID_IMPORTATORE")) Then mvarID_IMPORTATORE = REC.Item("ID_IMPORTATORE")
                    mvarSelezionato = True
                Loop
            Catch ex As Exception
                ' A failure partway through reading, such as a failed conversion, leaves no
                ' half-filled record.
                SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            ' Runs even when reading throws, so the shared connection is always closed before
            ' returning.
            connAZIENDE.Close()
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
        Set(ByVal value As Long)
            mvarID = value
        End Set
    End Property
    Public Property AZIENDA() As String
        Get
            Return mvarAZIENDA
        End Get
        Set(ByVal value As String)
            mvarAZIENDA = value
        End Set
    End Property
    Public Property CARTELLA_PREDEFINITA() As String
        Get
            Return mvarCARTELLA_PREDEFINITA
        End Get
        Set(ByVal value As String)
            mvarCARTELLA_PREDEFINITA = value
        End Set
    End Property
    Public Property ID_TEMPLATE() As Long
        Get
            Return mvarID_TEMPLATE
        End Get
        Set(ByVal value As Long)
            mvarID_TEMPLATE = value
        End Set
    End Property
    Public Property IDCODE() As String
        Get
            Return mvarIDCODE
        End Get
        Set(ByVal value As String)
            mvarIDCODE = value
        End Set
    End Property
    Public Property ID_BPE_VER() As Long
        Get
            Return mvarID_BPE_VER
        End Get
        Set(ByVal value As Long)
            mvarID_BPE_VER = value
        End Set
    End Property
    Public Property PAR01() As String
        Get
            Return mvarPAR01
        End Get
        Set(ByVal value As String)
            mvarPAR01 = value
        End Set
    End Property
    Public Property PAR02() As String
        Get
            Return mvarPAR02
        End Get
        Set(ByVal value As String)
            mvarPAR02 = value
        End Set
    End Property
    Public Property PAR03() As String
        Get
            Return mvarPAR03
        End Get
        Set(ByVal value As String)
            mvarPAR03 = value
        End Set
    End Property
    Public Property PAR04() As String
        Get
            Return mvarPAR04
        End Get
        Set(ByVal value As String)
            mvarPAR04 = value
        End Set
    End Property
    Public Property ID_IMPORTATORE() As Long
        Get
            Return mvarID_IMPORTATORE
        End Get
        Set(ByVal value As Long)
            mvarID_IMPORTATORE = value
        End Set
    End Property
    ''' <summary>
    ''' Restores every field to its default and clears SELEZIONATO; CurrentId is left unchanged.
    ''' </summary>
    Public Sub SvuotaCampi()
        mvarID = 0
        mvarAZIENDA = ""
        mvarCARTELLA_PREDEFINITA = ""
        mvarID_TEMPLATE = 0
        mvarIDCODE = ""
        mvarID_BPE_VER = 0
        mvarPAR01 = ""
        mvarPAR02 = ""
        mvarPAR03 = ""
        mvarPAR04 = ""
        mvarID_IMPORTATORE = 0
        mvarSelezionato = False
    End Sub
    ''' <summary>
    ''' Overwrites every column except ID with the current field values in the row whose ID equals
    ''' mvarID; if no row has that ID, nothing changes and no error is raised. Errors are only shown
    ''' in a message box and not rethrown, so the caller cannot tell a failed save.
    ''' </summary>
    Public Sub Registra()
        Dim sqlPrg As String = String.Empty
        sqlPrg += "UPDATE  " & mvarTableName.ToString & " SET AZIENDA=@colAZIENDA, CARTELLA_PREDEFINITA=@colCARTELLA_PREDEFINITA, ID_TEMPLATE=@colID_TEMPLATE, IDCODE=@colIDCODE, ID_BPE_VER=@colID_BPE_VER, PAR01=@colPAR01, PAR02=@colPAR02, PAR03=@colPAR03, PAR04=@colPAR04, ID_IMPORTATORE=@colID_IMPORTATORE WHERE ID=" & mvarID.ToString
        Dim cmd As New SqlCommand
        cmd.Connection = connAZIENDE
        cmd.CommandType = CommandType.Text
        cmd.CommandText = sqlPrg
        With cmd
            .Parameters.AddWithValue("@colAZIENDA", mvarAZIENDA)
            .Parameters.AddWithValue("@colCARTELLA_PREDEFINITA", mvarCARTELLA_PREDEFINITA)
            .Parameters.AddWithValue("@colID_TEMPLATE", mvarID_TEMPLATE)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colID_BPE_VER", mvarID_BPE_VER)
            .Parameters.AddWithValue("@colPAR01", mvarPAR01)
            .Parameters.AddWithValue("@colPAR02", mvarPAR02)
            .Parameters.AddWithValue("@colPAR03", mvarPAR03)
            .Parameters.AddWithValue("@colPAR04", mvarPAR04)
            .Parameters.AddWithValue("@colID_IMPORTATORE", mvarID_IMPORTATORE)
        End With
        Try
            'CONNESSIONE
            connAZIENDE.Open()
            'ESECUZIONE QUERY
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        Finally
            'CHIUSURA CONNESSIONE
            connAZIENDE.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Success is judged by comparing the loaded ID with the requested one; because ConnettiDati
    ''' sets mvarID to 0 on a miss, Locate(0) returns True with empty fields.
    ''' </summary>
    Friend Function Locate(ByVal vId As Long) As Boolean
        Call ConnettiDati(vId)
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
    ''' With Vid = 0, the ID comes from xSys.GetNextTicket(0). Returns the inserted ID, or 0 when
    ''' the insert fails; mvarID is updated only on success.
    ''' </summary>
    Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
        If Vid = 0 Then
            Vid = xSys.GetNextTicket(0)
        End If
        Dim sqlPrg As String = String.Empty
        sqlPrg += "INSERT INTO " & mvarTableName.ToString & " ([ID], [AZIENDA], [CARTELLA_PREDEFINITA], [ID_TEMPLATE], [IDCODE], [ID_BPE_VER], [PAR01], [PAR02], [PAR03], [PAR04], [ID_IMPORTATORE]) "
        sqlPrg += " VALUES (@colID, @colAZIENDA, @colCARTELLA_PREDEFINITA, @colID_TEMPLATE, @colIDCODE, @colID_BPE_VER, @colPAR01, @colPAR02, @colPAR03, @colPAR04, @colID_IMPORTATORE) "
        Dim cmd As New SqlCommand
        cmd.Connection = connAZIENDE
        cmd.CommandType = CommandType.Text
        cmd.CommandText = sqlPrg
        With cmd
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colAZIENDA", mvarAZIENDA)
            .Parameters.AddWithValue("@colCARTELLA_PREDEFINITA", mvarCARTELLA_PREDEFINITA)
            .Parameters.AddWithValue("@colID_TEMPLATE", mvarID_TEMPLATE)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colID_BPE_VER", mvarID_BPE_VER)
            .Parameters.AddWithValue("@colPAR01", mvarPAR01)
            .Parameters.AddWithValue("@colPAR02", mvarPAR02)
            .Parameters.AddWithValue("@colPAR03", mvarPAR03)
            .Parameters.AddWithValue("@colPAR04", mvarPAR04)
            .Parameters.AddWithValue("@colID_IMPORTATORE", mvarID_IMPORTATORE)
        End With
        Try
            'CONNESSIONE
            connAZIENDE.Open()
            'ESECUZIONE QUERY
            cmd.ExecuteNonQuery()
            'RENDO DISPONIBILE L'ID
            mvarID = Vid
            ' The new ID is kept in mvarID so that later calls such as Registra target the
            ' inserted row.
            Inserisci = mvarID
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Inserisci = 0
        Finally
            'CHIUSURA CONNESSIONE
            connAZIENDE.Close()
        End Try
    End Function
    ''' <summary>
    ''' An ID of 0 does nothing. Otherwise the row is deleted through EliminaRecord and the fields
    ''' are cleared.
    ''' </summary>
    Public Sub Elimina(ByVal xid As Long)
        CurrentId = xid
        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            Call SvuotaCampi()
        End If
    End Sub
    ''' <summary>
    ''' Counts the rows whose IDCODE equals xAppIDCODE; the count is returned as a Short.
    ''' </summary>
    Public Function ConteggioAziende() As Short
        Return RowCountSql("SELECT COUNT(ID) AS totrec FROM AZIENDE WHERE IDCODE='" & xAppIDCODE & "'")
    End Function
    ''' <summary>
    ''' With cId &gt; 0 the row is loaded first, and False is returned if it is not found. With no
    ''' ID, a previously selected row is required. Returns True only when the form is confirmed and
    ''' the values are saved.
    ''' </summary>
    Friend Function Edit(Optional ByVal cId As Long = 0) As Boolean
        If cId > 0 Then
            If Not Locate(cId) Then Return False
        Else
            If mvarSelezionato = False Then
                Return False
            End If
        End If

        Using FPAG01 = New frmEditAzienda
            FPAG01.ID = mvarID
            FPAG01.AZIENDA = mvarAZIENDA
            FPAG01.CARTELLA_PREDEFINITA = mvarCARTELLA_PREDEFINITA
            FPAG01.ID_TEMPLATE = mvarID_TEMPLATE
            FPAG01.ID_BPE_VER = mvarID_BPE_VER
            FPAG01.PAR01 = mvarPAR01
            FPAG01.PAR02 = mvarPAR02
            FPAG01.PAR03 = mvarPAR03
            FPAG01.PAR04 = mvarPAR04
            FPAG01.ID_IMPORTATORE = mvarID_IMPORTATORE
            FPAG01.ShowDialog()
            If FPAG01.Tag Is "C" Then
                ' Reloads the row so that the columns the form does not return, IDCODE and
                ' ID_BPE_VER, keep their stored values; the form values are then laid over them
                ' before Registra saves.
                Locate(mvarID)
                With FPAG01
                    mvarAZIENDA = .AZIENDA
                    mvarCARTELLA_PREDEFINITA = .CARTELLA_PREDEFINITA
                    mvarID_TEMPLATE = .ID_TEMPLATE
                    mvarPAR01 = .PAR01
                    mvarPAR02 = .PAR02
                    mvarPAR03 = .PAR03
                    mvarPAR04 = .PAR04
                    mvarID_IMPORTATORE = .ID_IMPORTATORE
                End With
                Registra()
                Edit = True
            Else
                Edit = False
            End If
        End Using
    End Function
    ''' <summary>
    ''' Shows the new-company form and returns the new ID, or 0 on cancel or a failed insert. The
    ''' PAR fields stay empty because of SvuotaCampi, and IDCODE comes from xAppIDCODE. The company
    ''' must be inserted before the template, since the template points to it. The template must be
    ''' inserted before the company is updated with its ID.
    ''' </summary>
    Friend Function Nuovo() As Long
        Using f = New frmNuovaAzienda
            f.ShowDialog()
            If f.Tag Is "C" Then
                SvuotaCampi()
                With f
                    mvarAZIENDA = .AZIENDA
                    mvarCARTELLA_PREDEFINITA = .CARTELLA_PREDEFINITA
                    mvarID_TEMPLATE = .ID_TEMPLATE
                    mvarIDCODE = xAppIDCODE
                    mvarID_BPE_VER = .ID_BPE_VER
                    mvarID_IMPORTATORE = .ID_IMPORTATORE
                End With
                Dim IdNuovo As Long = Inserisci()
                If IdNuovo = 0 Then Return 0
                Dim XTEMP As New clsTEMPLATE
                XTEMP.SvuotaCampi()
                ' For example, a company named "Alfa" gets a template described as "Alfa -
                ' Predefinito".
                XTEMP.DESCRIZIONE = mvarAZIENDA & " - Predefinito"
                XTEMP.AZIENDALE = True
                XTEMP.ID_AZIENDA = IdNuovo
                XTEMP.IDCODE = xAppIDCODE
                Dim IdTemNew As Long = XTEMP.Inserisci(0)
                'REGISTRO ID TEMPLATE
                Locate(IdNuovo)
                ' Locate reloads the inserted row before the template ID is set, so Registra
                ' updates that same row.
                mvarID_TEMPLATE = IdTemNew
                Registra()
                'PER COMPLETEZZA PASSO IL TEMPLATE DA SCARICARE SE UTILIZZATO
                If f.ID_TEMPLATE <> 0 Then
                    If f.chkCreaNuova.Checked Then
                        Using FE As New frmElaboraDuplicaTemplate
                            FE.ID_NUOVO = IdTemNew
                            FE.ID_ESISTENTE = f.ID_TEMPLATE
                            FE.ShowDialog()
                        End Using
                    End If
                End If
                Return IdNuovo
            Else
                Return 0
            End If
        End Using
    End Function
    ''' <summary>
    ''' When the chosen company's BPE version is not standard and xAppPianoConti is False, a warning
    ''' is shown and the fields are cleared, so SELEZIONATO ends False. On cancel, only SELEZIONATO
    ''' is cleared and the other fields keep their previous values.
    ''' </summary>
    Public Sub Seleziona()
        Dim X As New frmSelectAziende
        X.ShowDialog()
        If X.Tag Is "C" Then
            Call ConnettiDati(X.Id)
            X.Dispose()
            'SE LA VERSIONE DI BASE NON E' STANDARD E USER NON AMMETTE
            'ABORT
            Dim xV As New clsBPE_VER
            xV.Locate(mvarID_BPE_VER)
            If xV.STANDARD = False AndAlso xAppPianoConti = False Then
                MsgBox("L'utente non è abilitato a gestire aziende con piano dei conti personalizzato", vbCritical + vbOKOnly, cApplicationName)
                SvuotaCampi()
                Exit Sub
            End If
        Else
            mvarSelezionato = False
            X.Dispose()
        End If
    End Sub
End Class
