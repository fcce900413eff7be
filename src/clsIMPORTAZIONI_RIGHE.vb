' Maps one row of the IMPORTAZIONI_RIGHE table onto private fields exposed as properties, and
' loads, inserts, updates and deletes that row through one SqlConnection held by the instance. The
' usual path is Locate, which calls ConnettiDati to fill the fields and set SELEZIONATO, then
' property changes, then Registra, which writes the fields back to the row whose key is in ID.
' Edit runs that cycle through a modal dialog and, when the row's ID_BPE_PC link changes to a
' positive value, updates the matching template row through clsTEMPLATE_RIGHE. Registra and
' Inserisci show database errors in a message box instead of throwing them.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Math

Public Class clsIMPORTAZIONI_RIGHE
    ''' <summary>
    ''' Table name put into every SELECT, INSERT and UPDATE built in this class.
    ''' </summary>
    Private mvarTableName As String = "IMPORTAZIONI_RIGHE"
    ''' <summary>
    ''' Set by Locate (0 when the row is not found) and by Elimina, which checks it before deleting.
    ''' </summary>
    Private CurrentId As Long = 0
    ''' <summary>
    ''' Result of the last Registra call; Edit reads it to decide whether to go on and update the
    ''' template.
    ''' </summary>
    Private mvarRegistrato As Boolean = False
    ''' <summary>
    ''' Each method opens and closes this connection around its own command, so calls must not
    ''' overlap on one instance: Open on a connection that is already open throws.
    ''' </summary>
    Dim connIMPORTAZIONI_RIGHE As New System.Data.SqlClient.SqlConnection(Variabili.FileConfig)



    ''' <summary>
    ''' Loads the row with ID vData into the fields. The fields are cleared first, so when no row
    ''' matches, everything stays at its default and SELEZIONATO stays False.
    ''' </summary>
    Public Sub ConnettiDati(vData As Long)


        Dim cmdSelect As New System.Data.SqlClient.SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connIMPORTAZIONI_RIGHE)


        'Svuoto tutti i campi
        SvuotaCampi()
        ' Open sits outside the Try, so if it fails the exception reaches the caller and the
        ' Finally below does not run.
        connIMPORTAZIONI_RIGHE.Open()
        Try
        ' SingleRow means at most one row comes back, so the loop body runs once or not at all.
        Using myReader As SqlDataReader = cmdSelect.ExecuteReader(Data.CommandBehavior.SingleRow)
            Try


                Do While myReader.Read

                    ' ID is the key and is read without a DBNull check.
                    mvarID = myReader("ID")


                    ' Each remaining column is copied only when it is not DBNull; a null column
                    ' keeps the default set by SvuotaCampi.
                    If Not IsDBNull(myReader("ID_IMPORTAZIONE")) Then
                        mvarID_IMPORTAZIONE = myReader("ID_IMPORTAZIONE")
                    End If

                    If Not IsDBNull(myReader("CONTO")) Then
                        mvarCONTO = myReader("CONTO")
                    End If

                    If Not IsDBNull(myReader("ABBINATO")) Then
                        mvarABBINATO = myReader("ABBINATO")
                    End If

                    If Not IsDBNull(myReader("DESCRIZIONE")) Then
                        mvarDESCRIZIONE = myReader("DESCRIZIONE")
                    End If

                    If Not IsDBNull(myReader("IMPORTO")) Then
                        mvarIMPORTO = myReader("IMPORTO")
                    End If

                    If Not IsDBNull(myReader("ID_BPE_PC")) Then
                        mvarID_BPE_PC = myReader("ID_BPE_PC")
                    End If

                    If Not IsDBNull(myReader("CE")) Then
                        mvarCE = myReader("CE")
                    End If

                    If Not IsDBNull(myReader("SP")) Then
                        mvarSP = myReader("SP")
                    End If

                    If Not IsDBNull(myReader("DARE")) Then
                        mvarDARE = myReader("DARE")
                    End If

                    If Not IsDBNull(myReader("AVERE")) Then
                        mvarAVERE = myReader("AVERE")
                    End If

                    If Not IsDBNull(myReader("VALORE")) Then
                        mvarVALORE = myReader("VALORE")
                    End If

                    If Not IsDBNull(myReader("FLAG")) Then
                        mvarFLAG = myReader("FLAG")
                    End If
                    If Not IsDBNull(myReader("AI_POWERED")) Then
                        mvarAI_POWERED = myReader("AI_POWERED")
                    End If

                    ' Set only after a row has been read, which is what Locate and Edit depend on.
                    mvarSelezionato = True

                Loop


            Catch ex As Exception
                ' A failed read or cast part-way through the columns clears every field, so a
                ' half-loaded row is never reported as selected.
                SvuotaCampi()
                mvarSelezionato = False
            End Try


        End Using
        Finally
            ' Runs even when ExecuteReader throws. That exception is not caught by the inner Catch
            ' and still reaches the caller.
            connIMPORTAZIONI_RIGHE.Close()
        End Try

    End Sub
    Private mvarSelezionato As Boolean = False

    ''' <summary>
    ''' True only while a row loaded by ConnettiDati is held. SvuotaCampi and a failed Locate clear
    ''' it, and Edit refuses to run without it.
    ''' </summary>
    ReadOnly Property SELEZIONATO As Boolean
        Get
            Return mvarSelezionato
        End Get
    End Property

    Private mvarID As Long = 0
    ''' <summary>
    ''' Key used in the WHERE clause of Registra, so changing it redirects which row the next update
    ''' writes.
    ''' </summary>
    Property ID As Long
        Get
            Return mvarID
        End Get
        Set(value As Long)
            mvarID = value
        End Set
    End Property

    Private mvarID_IMPORTAZIONE As Long = 0
    Public Property ID_IMPORTAZIONE() As Long
        Get
            Return mvarID_IMPORTAZIONE
        End Get
        Set(value As Long)
            mvarID_IMPORTAZIONE = value
        End Set
    End Property

    Private mvarCONTO As String = ""
    Public Property CONTO() As String
        Get
            Return mvarCONTO
        End Get
        Set(value As String)
            mvarCONTO = value
        End Set
    End Property

    ''' <summary>
    ''' Edit rewrites this from ID_BPE_PC: True when the link is positive, False otherwise.
    ''' </summary>
    Private mvarABBINATO As Boolean = False
    Public Property ABBINATO() As Boolean
        Get
            Return mvarABBINATO
        End Get
        Set(value As Boolean)
            mvarABBINATO = value
        End Set
    End Property

    Private mvarDESCRIZIONE As String = ""
    Property DESCRIZIONE() As String
        Get
            Return mvarDESCRIZIONE
        End Get
        Set(value As String)
            mvarDESCRIZIONE = value
        End Set
    End Property

    Private mvarIMPORTO As Decimal = 0
    Public Property IMPORTO() As Decimal
        Get
            Return mvarIMPORTO
        End Get
        Set(value As Decimal)
            mvarIMPORTO = value
        End Set
    End Property

    Private mvarID_BPE_PC As Long = 0
    Public Property ID_BPE_PC() As Long
        Get
            Return mvarID_BPE_PC
        End Get
        Set(value As Long)
            mvarID_BPE_PC = value
        End Set
    End Property


    Private mvarCE As Boolean = False
    Property CE() As Boolean
        Get
            Return mvarCE
        End Get
        Set(value As Boolean)
            mvarCE = value
        End Set
    End Property

    Private mvarSP As Boolean = False
    Property SP() As Boolean
        Get
            Return mvarSP
        End Get
        Set(value As Boolean)
            mvarSP = value
        End Set
    End Property

    Private mvarDARE As Decimal = 0
    Public Property DARE() As Decimal
        Get
            Return mvarDARE
        End Get
        Set(value As Decimal)
            mvarDARE = value
        End Set
    End Property

    Private mvarAVERE As Decimal = 0
    Public Property AVERE() As Decimal
        Get
            Return mvarAVERE
        End Get
        Set(value As Decimal)
            mvarAVERE = value
        End Set
    End Property

    Private mvarVALORE As Decimal = 0
    Public Property VALORE() As Decimal
        Get
            Return mvarVALORE
        End Get
        Set(value As Decimal)
            mvarVALORE = value
        End Set
    End Property


    Private mvarFLAG As Boolean = False
    Property FLAG() As Boolean
        Get
            Return mvarFLAG
        End Get
        Set(value As Boolean)
            mvarFLAG = value
        End Set
    End Property

    Private mvarAI_POWERED As Boolean = False


    Property AI_POWERED() As Boolean
        Get
            Return mvarAI_POWERED
        End Get
        Set(value As Boolean)
            mvarAI_POWERED = value
        End Set
    End Property


    ''' <summary>
    ''' Resets every field to its declared default and clears SELEZIONATO. Used before each load,
    ''' after delete and on failed lookups.
    ''' </summary>
    Public Sub SvuotaCampi()


        mvarID = 0
        mvarID_IMPORTAZIONE = 0
        mvarCONTO = ""
        mvarABBINATO = False
        mvarDESCRIZIONE = ""
        mvarIMPORTO = 0
        mvarID_BPE_PC = 0
        mvarCE = False
        mvarSP = False
        mvarDARE = 0
        mvarAVERE = 0
        mvarVALORE = 0
        ' The integer 0 converts implicitly to False for these Boolean fields.
        mvarFLAG = 0
        mvarAI_POWERED = 0

        mvarSelezionato = False

    End Sub

    ''' <summary>
    ''' Writes every column except ID to the row whose ID equals mvarID. The values go in as
    ''' parameters, and only the numeric ID is concatenated into the SQL text.
    ''' </summary>
    Public Sub Registra()
        Dim MySql As String = String.Empty

        MySql = MySql & "UPDATE  " & mvarTableName.ToString & " SET ID_IMPORTAZIONE=@colID_IMPORTAZIONE, CONTO=@colCONTO, ABBINATO=@colABBINATO, DESCRIZIONE=@colDESCRIZIONE, IMPORTO=@colIMPORTO, ID_BPE_PC=@colID_BPE_PC, CE=@colCE, SP=@colSP, DARE=@colDARE, AVERE=@colAVERE, VALORE=@colVALORE, FLAG=@colFLAG, AI_POWERED=@colAI_POWERED WHERE ID=" & mvarID.ToString


        Dim cmd As New SqlCommand
        cmd.Connection = connIMPORTAZIONI_RIGHE
        cmd.CommandType = CommandType.Text
        cmd.CommandText = MySql

        With cmd
            .Parameters.AddWithValue("@colID_IMPORTAZIONE", mvarID_IMPORTAZIONE)
            .Parameters.AddWithValue("@colCONTO", mvarCONTO)
            .Parameters.AddWithValue("@colABBINATO", mvarABBINATO)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colIMPORTO", mvarIMPORTO)
            .Parameters.AddWithValue("@colID_BPE_PC", mvarID_BPE_PC)
            .Parameters.AddWithValue("@colCE", mvarCE)
            .Parameters.AddWithValue("@colSP", mvarSP)
            .Parameters.AddWithValue("@colDARE", mvarDARE)
            .Parameters.AddWithValue("@colAVERE", mvarAVERE)
            .Parameters.AddWithValue("@colVALORE", mvarVALORE)
            .Parameters.AddWithValue("@colFLAG", mvarFLAG)
            .Parameters.AddWithValue("@colAI_POWERED", mvarAI_POWERED)

        End With


        Try
            connIMPORTAZIONI_RIGHE.Open()

            cmd.ExecuteNonQuery()

            connIMPORTAZIONI_RIGHE.Close()
            ' Success here means only that no exception was raised. The affected row count is not
            ' read, so an ID that matches no row still sets the flag to True.
            mvarRegistrato = True
        Catch ex As Exception
            ' The connection is closed and the error is shown but not rethrown, so callers must
            ' check mvarRegistrato.
            connIMPORTAZIONI_RIGHE.Close()
            mvarRegistrato = False
            System.Windows.Forms.MessageBox.Show(ex.Message.ToString, "Error Messag")
        End Try

    End Sub

    ''' <summary>
    ''' Loads the row and confirms it by comparing the loaded ID with the requested one. Example:
    ''' Locate(57) with no row 57 leaves ID at 0, and 0 is not 57, so it returns False with cleared
    ''' fields. Locate(0) finds 0 equal to 0 and returns True with empty fields.
    ''' </summary>
    Friend Function Locate(vId As Long) As Boolean

        ConnettiDati(vId)

        If ID = vId Then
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
    ''' Inserts the current field values as a new row and returns its ID, or 0 on failure.
    ''' SELEZIONATO is not changed.
    ''' </summary>
    Friend Function Inserisci(Optional Vid As Long = 0) As Long
        'Funzione che inserisce un record nella tabella e restituisce l'ID appena inserito




        If Vid = 0 Then
            ' A zero argument means the new key is taken from xSys.GetNextTicket(0); a non-zero
            ' argument is used as the key as given.
            Vid = xSys.GetNextTicket(0)
        End If




        Dim MySql As String = String.Empty

        MySql = MySql & "INSERT INTO " & mvarTableName.ToString & " ([ID], [ID_IMPORTAZIONE], [CONTO], [ABBINATO], [DESCRIZIONE], [IMPORTO], [ID_BPE_PC], [CE], [SP], [DARE], [AVERE], [VALORE], [FLAG], [AI_POWERED]) "
        MySql = MySql & " VALUES (@colID, @colID_IMPORTAZIONE, @colCONTO, @colABBINATO, @colDESCRIZIONE, @colIMPORTO, @colID_BPE_PC, @colCE, @colSP, @colDARE, @colAVERE, @colVALORE, @colFLAG, @colAI_POWERED) "


        Dim cmd As New SqlCommand
        cmd.Connection = connIMPORTAZIONI_RIGHE
        cmd.CommandType = CommandType.Text
        cmd.CommandText = MySql


        With cmd
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colID_IMPORTAZIONE", mvarID_IMPORTAZIONE)
            .Parameters.AddWithValue("@colCONTO", mvarCONTO)
            .Parameters.AddWithValue("@colABBINATO", mvarABBINATO)
            .Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
            .Parameters.AddWithValue("@colIMPORTO", mvarIMPORTO)
            .Parameters.AddWithValue("@colID_BPE_PC", mvarID_BPE_PC)
            .Parameters.AddWithValue("@colCE", mvarCE)
            .Parameters.AddWithValue("@colSP", mvarSP)
            .Parameters.AddWithValue("@colDARE", mvarDARE)
            .Parameters.AddWithValue("@colAVERE", mvarAVERE)
            .Parameters.AddWithValue("@colVALORE", mvarVALORE)
            .Parameters.AddWithValue("@colFLAG", mvarFLAG)
            .Parameters.AddWithValue("@colAI_POWERED", mvarAI_POWERED)

        End With


        Try
            connIMPORTAZIONI_RIGHE.Open()

            cmd.ExecuteNonQuery()

            connIMPORTAZIONI_RIGHE.Close()

            ' mvarID is updated only after the insert succeeds, so a failed insert leaves the
            ' object on its previous ID.
            mvarID = Vid
            Inserisci = mvarID
        Catch ex As Exception
            connIMPORTAZIONI_RIGHE.Close()
            System.Windows.Forms.MessageBox.Show(ex.Message.ToString, "Error Message")
            Inserisci = 0
        End Try


    End Function

    ''' <summary>
    ''' Deletes the row with the given ID through EliminaRecord, whether or not that is the row
    ''' currently loaded, then clears the fields. An ID of 0 does nothing.
    ''' </summary>
    Public Sub Elimina(xid As Long)

        Me.CurrentId = xid
        If Me.CurrentId = 0 Then
            Exit Sub
        End If

        EliminaRecord(mvarTableName, Me.CurrentId)

        SvuotaCampi()
    End Sub

    Friend Function Edit(vIdTemplate As Long, vIdPdC As Long, vAISearch As Boolean) As Boolean
        ' Editing needs a row loaded by Locate or ConnettiDati.
        If mvarSelezionato = False Then
            Edit = False
            Exit Function
        End If
        ' The link before editing is kept so the template is updated only when the link actually
        ' changes.
        Dim oldIDBpe As Long = mvarID_BPE_PC


        Using frm As New frmEditRigaImportazione
            frm.AISearch = vAISearch
            frm.ID_TEMPLATE = vIdTemplate
            frm.CONTO = mvarCONTO
            frm.DESCRIZIONE = mvarDESCRIZIONE
            frm.VALORE = mvarVALORE
            frm.DARE = mvarDARE
            frm.AVERE = mvarAVERE
            frm.IMPORTO = mvarIMPORTO
            frm.ID_BPE_PC = mvarID_BPE_PC
            frm.CE = mvarCE
            frm.SP = mvarSP
            frm.ID_PDC = vIdPdC
            frm.AI_POWERED = mvarAI_POWERED

            ' The dialog's result is read from its Tag. Only the "C" value checked below applies
            ' the changes; any other outcome returns False and leaves the row untouched.
            frm.ShowDialog()

            If frm.Tag Is "C" Then

                ' Effettuo la modifica
                'registro il record in oggetto

                Locate(Me.mvarID)
                ' The Locate call just above re-reads the stored row, so fields the dialog does
                ' not edit, such as ID_IMPORTAZIONE and FLAG, come from the database before the
                ' dialog values overwrite the rest.
                With frm
                    mvarCONTO = .CONTO
                    mvarDESCRIZIONE = .DESCRIZIONE
                    mvarVALORE = .VALORE
                    mvarDARE = .DARE
                    mvarAVERE = .AVERE
                    mvarIMPORTO = .IMPORTO
                    mvarID_BPE_PC = .ID_BPE_PC
                    ' Example: a chosen ID_BPE_PC of 12 marks the row as matched; clearing it to 0
                    ' marks it as unmatched.
                    If mvarID_BPE_PC > 0 Then
                        mvarABBINATO = True
                    Else
                        mvarABBINATO = False
                    End If

                    mvarCE = .CE
                    mvarSP = .SP
                    mvarAI_POWERED = .AI_POWERED

                End With


                ' If the update fails, Edit stops here and the template is not touched.
                Registra()
                If Not mvarRegistrato Then
                    Edit = False
                    Exit Function
                End If


                'rendo permanente l'associazione
                Dim rigaTemplate As New clsTEMPLATE_RIGHE
                ' Example: old link 0 and new link 12 triggers Aggiorna. Old 12 and new 12, or any
                ' new link of 0, skips it.
                If oldIDBpe <> mvarID_BPE_PC And mvarID_BPE_PC > 0 Then
                    rigaTemplate.Aggiorna(mvarCONTO, mvarDESCRIZIONE, vIdTemplate, mvarID_BPE_PC, mvarID_IMPORTAZIONE)
                End If
                Edit = True
            Else
                Edit = False
            End If
        End Using

    End Function

    ''' <summary>
    ''' Rebuilds the template entry for one row. It loads row vIdRiga, deletes every TEMPLATE_RIGHE
    ''' row of the template that has the same CONTO, and adds a new one only if the row is linked.
    ''' If the row is not found, CONTO is empty, so the delete targets rows with an empty CONTO.
    ''' </summary>
    Sub AggiornaRigaTemplate(vIdTemplate As Long, vIdRiga As Long)


        Locate(vIdRiga)

        ' Single quotes in CONTO are doubled so the value stays inside the N'' Unicode string
        ' literal.
        FunzionidiBase.EseguiSql("DELETE FROM TEMPLATE_RIGHE WHERE ID_TEMPLATE=" & vIdTemplate.ToString & " AND CONTO=N'" & mvarCONTO.ToString.Replace("'", "''") & "'")
        If mvarID_BPE_PC > 0 Then
            Dim newRow As New clsTEMPLATE_RIGHE
            newRow.ID_TEMPLATE = vIdTemplate
            newRow.ID_PC_BPEXCEL = mvarID_BPE_PC
            newRow.CONTO = mvarCONTO
            ' The new template row gets only the template ID, the link and CONTO; its other fields
            ' keep whatever clsTEMPLATE_RIGHE sets by default.
            newRow.Inserisci(0)
        End If
    End Sub


End Class
