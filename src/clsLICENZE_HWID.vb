' Maps one row of the LICENZE_HWID table onto private fields, and can load that row by ID, write
' it back, insert a new row or delete one. ConnettiDati fills the fields and sets the selected
' flag. Locate and LocatePostazione build on it to find a row by ID or by the HWID and IDCODE
' pair. Registra and Inserisci send whatever the fields hold at that moment, so callers load a row
' or set the properties first. Every method shares one SqlConnection, opened and closed around
' each command.
Imports System.Data
Imports TALVOVEX.FunzionidiBase
Imports TALVOVEX.Variabili
Imports TALVOVEX.VariabiliDatabase
Imports System.Data.SqlClient
Imports System.Windows.Forms
Public Class clsLICENZE_HWID

    Dim mvarTableName As String = "LICENZE_HWID"
    ''' <summary>
    ''' Set by Locate (to the found ID or 0) and by Elimina; within this class only Elimina reads it
    ''' back.
    ''' </summary>
    Dim CurrentId As Int64 = 0

    ''' <summary>
    ''' One connection per instance, built from the FileConfig connection string and reused by every
    ''' command in the class.
    ''' </summary>
    Dim connLICENZE_HWID As SqlConnection = New SqlConnection(FileConfig)


    ''' <summary>
    ''' True only after ConnettiDati has copied a row; every call to SvuotaCampi turns it back to
    ''' False.
    ''' </summary>
    Dim mvarSelezionato As Boolean = False
    Dim mvarID As Int64 = 0

    '<tutti i campi della tabella


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Dim mvarIDCODE As String = ""
    Dim mvarHWID As String = ""
    Dim mvarAGGIORNAMENTO As Boolean = False
    ''' <summary>
    ''' 1/1/1900 is the "no date" value: it is the starting value, the value SvuotaCampi restores
    ''' and the value kept when the column is NULL.
    ''' </summary>
    Dim mvarDATA_RILASCIO As Date = #1/1/1900#
    Dim mvarDATA_AGGIORNAMENTO As Date = #1/1/1900#
    Dim mvarLICENZA As String = ""
    Dim mvarPCP As Boolean = False

    ''' <summary>
    ''' Clears every field before querying, so an ID with no row leaves all defaults and SELEZIONATO
    ''' False. For example, ConnettiDati(42) with no row 42 never enters the loop, and mvarID stays
    ''' 0.
    ''' </summary>
    Public Sub ConnettiDati(vData As Int64)

        Dim cmdListino As New SqlCommand("Select * from " + mvarTableName + " where id=" + vData.ToString,
                                         connLICENZE_HWID)

        SvuotaCampi()


        connLICENZE_HWID.Open()
        ' SingleRow asks the provider for one row, so the loop body normally runs at most once.
        Using reader As SqlDataReader = cmdListino.ExecuteReader(CommandBehavior.SingleRow)
            Try
                While (reader.Read())
                    ' ID is read with no NULL check, unlike the other columns, which keep their
                    ' defaults when NULL.
                    mvarID = reader("ID")

                    If Not IsDBNull(reader("IDCODE")) Then
                        mvarIDCODE = reader("IDCODE")
                    End If


                    If Not IsDBNull(reader("HWID")) Then
                        mvarHWID = reader("HWID")
                    End If
                    If Not IsDBNull(reader("AGGIORNAMENTO")) Then
                        mvarAGGIORNAMENTO = reader("AGGIORNAMENTO")
                    End If
                    If Not IsDBNull(reader("DATA_RILASCIO")) Then
                        mvarDATA_RILASCIO = reader("DATA_RILASCIO")
                    End If
                    If Not IsDBNull(reader("DATA_AGGIORNAMENTO")) Then
                        mvarDATA_AGGIORNAMENTO = reader("DATA_AGGIORNAMENTO")
                    End If
                    If Not IsDBNull(reader("LICENZA")) Then
                        mvarLICENZA = reader("LICENZA")
                    End If

                    If Not IsDBNull(reader("PCP")) Then
                        mvarPCP = reader("PCP")
                    End If
                    ' Reached only after every column has been copied without error.
                    mvarSelezionato = True
                End While
            Catch ex As Exception
                ' Any failure while reading throws away the partly copied row, so callers never
                ' see a mix of old and new values.
                SvuotaCampi()
                mvarSelezionato = False

            End Try

        End Using
        connLICENZE_HWID.Close()

    End Sub


    Public ReadOnly Property SELEZIONATO() As Boolean
        Get
            SELEZIONATO = mvarSelezionato
        End Get
    End Property

    Public Property ID() As Int64
        Get
            ID = mvarID
        End Get
        Set(ByVal value As Int64)
            mvarID = value
        End Set
    End Property

    Public Property IDCODE As String
        Get
            IDCODE = mvarIDCODE
        End Get
        Set(ByVal value As String)
            mvarIDCODE = value
        End Set
    End Property

    Public Property HWID As String
        Get
            HWID = mvarHWID
        End Get
        Set(ByVal value As String)
            mvarHWID = value
        End Set
    End Property

    Public Property AGGIORNAMENTO As Boolean
        Get
            AGGIORNAMENTO = mvarAGGIORNAMENTO
        End Get
        Set(ByVal value As Boolean)
            mvarAGGIORNAMENTO = value
        End Set
    End Property

    Public Property DATA_RILASCIO As Date
        Get
            DATA_RILASCIO = mvarDATA_RILASCIO
        End Get
        Set(ByVal value As Date)
            mvarDATA_RILASCIO = value
        End Set
    End Property

    Public Property DATA_AGGIORNAMENTO As Date
        Get
            DATA_AGGIORNAMENTO = mvarDATA_AGGIORNAMENTO
        End Get
        Set(ByVal value As Date)
            mvarDATA_AGGIORNAMENTO = value
        End Set
    End Property

    Public Property LICENZA As String
        Get
            LICENZA = mvarLICENZA
        End Get
        Set(ByVal value As String)
            mvarLICENZA = value
        End Set
    End Property

    Public Property PCP As Boolean
        Get
            PCP = mvarPCP
        End Get
        Set(ByVal value As Boolean)
            mvarPCP = value
        End Set
    End Property

    ''' <summary>
    ''' Restores the same defaults the fields are declared with.
    ''' </summary>
    Public Sub SvuotaCampi()

        mvarID = 0
        mvarIDCODE = ""
        mvarHWID = ""
        mvarAGGIORNAMENTO = False
        mvarDATA_RILASCIO = #1/1/1900#
        mvarDATA_AGGIORNAMENTO = #1/1/1900#
        mvarLICENZA = ""
        mvarPCP = False

        mvarSelezionato = False

    End Sub

    ''' <summary>
    ''' Updates the row whose ID equals mvarID with all current field values; with mvarID at 0 the
    ''' WHERE clause targets ID 0.
    ''' </summary>
    Public Sub Registra()
        Dim mySql As String = String.Empty

        mySql = mySql + "UPDATE  " + mvarTableName.ToString + " " +
                        "SET IDCODE=@colIDCODE, " +
                        "HWID=@colHWID, " +
                        "AGGIORNAMENTO=@colAGGIORNAMENTO, " +
                        "DATA_RILASCIO=@colDATA_RILASCIO, " +
                        "DATA_AGGIORNAMENTO=@colDATA_AGGIORNAMENTO, " +
                       "LICENZA=@colLICENZA, " +
                       "PCP=@colPCP " +
                        "WHERE ID=" + mvarID.ToString


        Dim cmd As New SqlCommand()
        cmd.Connection = connLICENZE_HWID
        cmd.CommandType = System.Data.CommandType.Text
        cmd.CommandText = mySql


        With cmd
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colHWID", mvarHWID)
            .Parameters.AddWithValue("@colAGGIORNAMENTO", mvarAGGIORNAMENTO)
            .Parameters.AddWithValue("@colDATA_RILASCIO", mvarDATA_RILASCIO)
            .Parameters.AddWithValue("@colDATA_AGGIORNAMENTO", mvarDATA_AGGIORNAMENTO)
            .Parameters.AddWithValue("@colLICENZA", mvarLICENZA)
            .Parameters.AddWithValue("@colPCP", mvarPCP)
        End With


        ' Errors go to a MessageBox and are not rethrown, so the caller gets no sign that the
        ' update failed.
        Try
            connLICENZE_HWID.Open()
            cmd.ExecuteNonQuery()
            connLICENZE_HWID.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        End Try

    End Sub


    ''' <summary>
    ''' Success is judged by comparing the loaded mvarID with the requested ID, since ConnettiDati
    ''' leaves mvarID at 0 when nothing was read.
    ''' </summary>
    Friend Function Locate(vId As Int64) As Boolean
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
    ''' First checks through VerificaEsistenza that some row has this HWID, then looks for a row
    ''' matching both HWID and IDCODE. If HWID exists but IDCODE differs, the table is empty,
    ''' Rows(0) throws, and the Catch returns False.
    ''' </summary>
    Public Function LocatePostazione(vIdPostazione As String, vIdCode As String) As Boolean
        If VerificaEsistenza("LICENZE_HWID", "HWID", vIdPostazione) Then
            Dim mydt As New DataTable
            ' Single quotes are doubled so the values fit inside the SQL string literals.
            RiempiDataTable(mydt, "SELECT ID FROM LICENZE_HWID WHERE HWID='" + Replace(vIdPostazione, "'", "''") + "' AND IDCODE='" + Replace(vIdCode, "'", "''") + "'")
            Try
                Dim myRow As DataRow = mydt.Rows(0)
                If Locate(myRow("ID")) Then
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception
                Return False
            End Try
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' With Vid 0 a new ID is requested from xSys.GetNextTicket(0); otherwise the given ID is used
    ''' as is. Returns the ID written, or 0 on failure.
    ''' </summary>
    Friend Function Inserisci(Optional Vid As Int64 = 0) As Int64
        If Vid = 0 Then
            Vid = xSys.GetNextTicket(0)
        End If

        Dim mySql As String = String.Empty

        mySql = mySql + "INSERT INTO " + mvarTableName.ToString + " " +
                             "([ID], " +
                             "[IDCODE], " +
                             "[HWID], " +
                             "[AGGIORNAMENTO], " +
                             "[DATA_RILASCIO], " +
                              "[DATA_AGGIORNAMENTO], " +
                             "[LICENZA], " +
                             "[PCP]) "

        mySql = mySql + " VALUES " +
                        "(@colID, " +
                        "@colIDCODE, " +
                        "@colHWID, " +
                        "@colAGGIORNAMENTO, " +
                        "@colDATA_RILASCIO, " +
                        "@colDATA_AGGIORNAMENTO, " +
                        "@colLICENZA, " +
                        "@colPCP) "


        Dim cmd As New SqlCommand()
        cmd.Connection = connLICENZE_HWID
        cmd.CommandType = System.Data.CommandType.Text
        cmd.CommandText = mySql


        With cmd
            .Parameters.AddWithValue("@colID", Vid)
            .Parameters.AddWithValue("@colIDCODE", mvarIDCODE)
            .Parameters.AddWithValue("@colHWID", mvarHWID)
            .Parameters.AddWithValue("@colAGGIORNAMENTO", mvarAGGIORNAMENTO)
            .Parameters.AddWithValue("@colDATA_RILASCIO", mvarDATA_RILASCIO)
            .Parameters.AddWithValue("@colDATA_AGGIORNAMENTO", mvarDATA_AGGIORNAMENTO)
            .Parameters.AddWithValue("@colLICENZA", mvarLICENZA)
            .Parameters.AddWithValue("@colPCP", mvarPCP)
        End With


        Try
            connLICENZE_HWID.Open()
            cmd.ExecuteNonQuery()
            connLICENZE_HWID.Close()
            ' mvarID changes only after a successful insert, so a later Registra updates the new
            ' row. SELEZIONATO is not changed here.
            mvarID = Vid
            Inserisci = mvarID
        Catch ex As Exception
            ' As in Registra, the error is shown rather than thrown; the 0 return value is the
            ' only signal of failure.
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Inserisci = 0
        End Try
    End Function


    ''' <summary>
    ''' An ID of 0 is ignored. Otherwise the row is removed through EliminaRecord and the fields are
    ''' reset, even if they held a different row.
    ''' </summary>
    Public Sub Elimina(xid As Int64)

        CurrentId = xid

        If CurrentId <> 0 Then
            EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If

    End Sub

    ''' <summary>
    ''' Returns the ID of a row matching HWID and IDCODE that has AGGIORNAMENTO=1, or 0 if none
    ''' matches, without touching the loaded fields.
    ''' </summary>
    Friend Function ControllaAggiornamentoLicenza(vHwId As String, vIdCode As String) As Int64
        Dim xDT As New DataTable
        Dim xId As Int64 = 0
        RiempiDataTable(xDT, "SELECT ID FROM LICENZE_HWID WHERE HWID='" + Replace(vHwId, "'", "''") + "' AND IDCODE='" + Replace(vIdCode, "'", "''") + "' AND AGGIORNAMENTO=1")

        Try
            ' Each pass overwrites xId, so when several rows match, the last one in result order
            ' wins.
            For Each myrow As DataRow In xDT.Rows
                xId = myrow("ID")
            Next
        Catch ex As Exception
            xId = 0
        End Try
        Return xId
    End Function

End Class
