Imports System.Data.SqlClient
Imports System.IO.Compression
Imports System.IO

''' <summary>
''' Maps one row of SYS_PACKAGES onto private fields. ConnettiDati and Locate load a row, Registra
''' updates it, Inserisci adds it and Elimina deletes it. It also drives package installation:
''' CreaListaAggiornamentiPostazione builds the list of packages still pending for this machine's
''' hardware ID, and InstallaPackage fetches a package zip, extracts it into the UPDATE folder and
''' records it as done.
''' </summary>
Public Class clsSYS_PACKAGES

    Private mvarTableName As String = "SYS_PACKAGES"
    Private CurrentId As Long = 0
    ''' <summary>
    ''' A single connection serves every method of the instance. Each method opens it and closes it
    ''' again, so nothing stays open between calls.
    ''' </summary>
    Private connSYS_PACKAGES As New SqlConnection(FileConfig)
    ''' <summary>
    ''' Becomes True only when ConnettiDati actually reads a row; SvuotaCampi resets it.
    ''' </summary>
    Private mvarSelezionato As Boolean = False

    Private mvarID As Long = 0
    Private mvarCODICE As String = ""
    Private mvarDESCRIZIONE As String = ""
    Private mvarCONTROLLA_PACKAGE As Boolean = False
    Private mvarID_PACKAGE_DIPENDENZA As Long = 0
    Private mvarFILES As Short = 0
    Private mvarRIAVVIA As Boolean = False
    Private mvarSVUOTA_DIRECTORY as boolean=false

    ''' <summary>
    ''' Clears the fields first, so when no row matches every field stays at its default and
    ''' SELEZIONATO is False. SingleRow means the loop runs at most once. A failure while reading
    ''' clears the fields again, and Finally always closes the connection. A failure inside Open
    ''' itself happens before the Try and reaches the caller.
    ''' </summary>
    Sub ConnettiDati(ByVal vData As Long)
        Dim cmd As New SqlCommand("Select * from " & mvarTableName & " where id=" & vData.ToString, connSYS_PACKAGES)
        Me.SvuotaCampi()
        connSYS_PACKAGES.Open()
        Try
        Using dr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.SingleRow)
            Try
                Do While dr.Read()
                    ' ID is read without a DBNull check, unlike the other columns.
                    mvarID = dr("ID")
                    If Not IsDBNull(dr("CODICE")) Then mvarCODICE = dr("CODICE")
                    If Not IsDBNull(dr("DESCRIZIONE")) Then mvarDESCRIZIONE = dr("DESCRIZIONE")
                    If Not IsDBNull(dr("CONTROLLA_PACKAGE")) Then mvarCONTROLLA_PACKAGE = dr("CONTROLLA_PACKAGE")
                    If Not IsDBNull(dr("ID_PACKAGE_DIPENDENZA")) Then mvarID_PACKAGE_DIPENDENZA = dr("ID_PACKAGE_DIPENDENZA")
                    If Not IsDBNull(dr("FILES")) Then mvarFILES = dr("FILES")
                    If Not IsDBNull(dr("RIAVVIA")) Then mvarRIAVVIA = dr("RIAVVIA")
                    If Not IsDBNull(dr("SVUOTA_DIRECTORY")) Then mvarSVUOTA_DIRECTORY = dr("SVUOTA_DIRECTORY")
                    mvarSelezionato = True
                Loop
            Catch ex As Exception
                Me.SvuotaCampi()
                mvarSelezionato = False
            End Try
        End Using
        Finally
            connSYS_PACKAGES.Close()
        End Try
    End Sub

    Public ReadOnly Property SELEZIONATO As Boolean
        Get
            SELEZIONATO = mvarSelezionato
        End Get
    End Property

    Public Property ID() As Long
        Get
            ID = mvarID
        End Get
        Set(ByVal value As Long)
            mvarID = value
        End Set
    End Property

    Public Property CODICE() As String
        Get
            CODICE = mvarCODICE
        End Get

        Set(ByVal value As String)
            mvarCODICE = value
        End Set
    End Property

    Public Property DESCRIZIONE() As String
        Get
            DESCRIZIONE = mvarDESCRIZIONE
        End Get

        Set(ByVal value As String)
            mvarDESCRIZIONE = value
        End Set
    End Property

    Public Property CONTROLLA_PACKAGE() As Boolean
        Get
            CONTROLLA_PACKAGE = mvarCONTROLLA_PACKAGE
        End Get

        Set(ByVal value As Boolean)
            mvarCONTROLLA_PACKAGE = value
        End Set
    End Property

    Public Property ID_PACKAGE_DIPENDENZA() As Long
        Get
            ID_PACKAGE_DIPENDENZA = mvarID_PACKAGE_DIPENDENZA
        End Get

        Set(ByVal value As Long)
            mvarID_PACKAGE_DIPENDENZA = value
        End Set
    End Property


    Public Property FILES() As Short
        Get
            FILES = mvarFILES
        End Get

        Set(ByVal value As Short)
            mvarFILES = value
        End Set
    End Property

    Public Property RIAVVIA() As Boolean
        Get
            RIAVVIA = mvarRIAVVIA
        End Get

        Set(ByVal value As Boolean)
            mvarRIAVVIA = value
        End Set
    End Property


    Public Property SVUOTA_DIRECTORY As Boolean
        Get
            Return mvarSVUOTA_DIRECTORY
        End Get
        Set(value As Boolean)
            mvarSVUOTA_DIRECTORY = value
        End Set
    End Property


    ''' <summary>
    ''' Resets every field, including the selection flag, to the values a fresh instance has.
    ''' </summary>
    Sub SvuotaCampi()
        mvarID = 0
        mvarCODICE = ""
        mvarDESCRIZIONE = ""
        mvarCONTROLLA_PACKAGE = False
        mvarID_PACKAGE_DIPENDENZA = 0
        mvarFILES = 0
        mvarRIAVVIA = False
        mvarSVUOTA_DIRECTORY = False
        mvarSelezionato = False
    End Sub

    ''' <summary>
    ''' Updates the row whose ID equals mvarID using the current field values. If no row has that
    ''' ID, nothing changes and no error is raised. Errors are shown in a message box instead of
    ''' being thrown.
    ''' </summary>
    Sub Registra()
        Dim sql As String = String.Empty
        Dim cmd As SqlCommand
        Dim mysqlParameterList As SqlCommand


        sql = sql & "UPDATE  " & mvarTableName.ToString & " SET " &
            "CODICE=@colCODICE, " &
            "DESCRIZIONE=@colDESCRIZIONE, " &
            "CONTROLLA_PACKAGE=@colCONTROLLA_PACKAGE, " &
            "ID_PACKAGE_DIPENDENZA=@colID_PACKAGE_DIPENDENZA, " &
            "FILES=@colFILES, " &
            "RIAVVIA=@colRIAVVIA, " &
            "SVUOTA_DIRECTORY=@colSVUOTA_DIRECTORY WHERE ID=" & mvarID.ToString


        ' Create a new parameterized command.
        cmd = New SqlCommand()
        cmd.Connection = connSYS_PACKAGES
        cmd.CommandType = CommandType.Text
        cmd.CommandText = sql

        ' Add Parameters to Command.
        mysqlParameterList = cmd
        mysqlParameterList.Parameters.AddWithValue("@colCODICE", mvarCODICE)
        mysqlParameterList.Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
        mysqlParameterList.Parameters.AddWithValue("@colCONTROLLA_PACKAGE", mvarCONTROLLA_PACKAGE)
        mysqlParameterList.Parameters.AddWithValue("@colID_PACKAGE_DIPENDENZA", mvarID_PACKAGE_DIPENDENZA)
        mysqlParameterList.Parameters.AddWithValue("@colFILES", mvarFILES)
        mysqlParameterList.Parameters.AddWithValue("@colRIAVVIA", mvarRIAVVIA)
        mysqlParameterList.Parameters.AddWithValue("@colSVUOTA_DIRECTORY", mvarSVUOTA_DIRECTORY)


        ' Close appears both here and in Finally; closing a connection that is already closed does
        ' nothing.
        Try
            connSYS_PACKAGES.Open()
            cmd.ExecuteNonQuery()
            connSYS_PACKAGES.Close()
        Catch ex As System.Exception
            MessageBox.Show(ex.Message.ToString, "Error Messag")
        Finally
            connSYS_PACKAGES.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Success is judged by comparing the loaded ID with the requested one. On a miss, CurrentId
    ''' and all fields are reset.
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
    ''' With Vid 0, a new ID is taken from xSys.GetNextTicket(0). The current field values are
    ''' inserted under that ID. On success mvarID becomes the new ID and is returned; on failure a
    ''' message box is shown and 0 is returned.
    ''' </summary>
    Friend Function Inserisci(Optional ByVal Vid As Long = 0) As Long
        If Vid = 0 Then Vid = xSys.GetNextTicket(0)
        Dim sql As String = String.Empty
        Dim cmd As SqlCommand
        Dim mysqlParameterList As SqlCommand


        sql = sql & "INSERT INTO " & mvarTableName.ToString & " ([ID], [CODICE], [DESCRIZIONE], [CONTROLLA_PACKAGE], [ID_PACKAGE_DIPENDENZA], [FILES], [RIAVVIA], [SVUOTA_DIRECTORY]) "
        sql = sql & " VALUES (@colID, @colCODICE, @colDESCRIZIONE, @colCONTROLLA_PACKAGE, @colID_PACKAGE_DIPENDENZA, @colFILES, @colRIAVVIA, @colSVUOTA_DIRECTORY) "

        ' Create a new parameterized command.
        cmd = New SqlCommand()
        cmd.Connection = connSYS_PACKAGES
        cmd.CommandType = CommandType.Text
        cmd.CommandText = sql

        ' Add Parameters to Command.
        mysqlParameterList = cmd
        mysqlParameterList.Parameters.AddWithValue("@colID", Vid)
        mysqlParameterList.Parameters.AddWithValue("@colCODICE", mvarCODICE)
        mysqlParameterList.Parameters.AddWithValue("@colDESCRIZIONE", mvarDESCRIZIONE)
        mysqlParameterList.Parameters.AddWithValue("@colCONTROLLA_PACKAGE", mvarCONTROLLA_PACKAGE)
        mysqlParameterList.Parameters.AddWithValue("@colID_PACKAGE_DIPENDENZA", mvarID_PACKAGE_DIPENDENZA)
        mysqlParameterList.Parameters.AddWithValue("@colFILES", mvarFILES)
        mysqlParameterList.Parameters.AddWithValue("@colRIAVVIA", mvarRIAVVIA)
        mysqlParameterList.Parameters.AddWithValue("@colSVUOTA_DIRECTORY", mvarSVUOTA_DIRECTORY)


        Try
            connSYS_PACKAGES.Open()
            cmd.ExecuteNonQuery()
            connSYS_PACKAGES.Close()
            mvarID = Vid
            Inserisci = mvarID
        Catch ex As System.Exception
            MessageBox.Show(ex.Message.ToString, "Error Message")
            Inserisci = 0
        Finally
            connSYS_PACKAGES.Close()
        End Try

    End Function

    ''' <summary>
    ''' An ID of 0 is ignored. Otherwise the delete is delegated to VariabiliDatabase.EliminaRecord
    ''' and the fields are cleared.
    ''' </summary>
    Public Sub Elimina(ByVal xid As Long)
        CurrentId = xid
        If Not CurrentId = 0 Then
            VariabiliDatabase.EliminaRecord(mvarTableName, CurrentId)
            SvuotaCampi()
        End If
    End Sub

    ''' <summary>
    ''' First deletes this machine's old pending rows. Then, for each package in CODICE order, adds
    ''' a SYS_PACKAGES_LISTA row when clsSYS_PACKAGES_DONE reports it as not installed for
    ''' xHardwareId. Returns True if at least one package was added.
    ''' </summary>
    Public Function CreaListaAggiornamentiPostazione() As Boolean
        Dim dtpackage As New DataTable
        Dim sql_package As String = "SELECT ID FROM dbo.SYS_PACKAGES ORDER BY CODICE"
        Dim package_lista As New clsSYS_PACKAGES_LISTA
        Dim package_done As New clsSYS_PACKAGES_DONE
        Dim aggiornamenti_da_fare As Boolean = False

        ' Single quotes are doubled to keep the SQL literal intact; for example ab'c becomes
        ' ab''c.
        EseguiSql("DELETE FROM dbo.SYS_PACKAGES_LISTA WHERE HWID='" & xHardwareId.ToString.Replace("'", "''") & "'")
        RiempiDataTable(dtpackage, sql_package)
        For Each rigapackahe As DataRow In dtpackage.Rows
            Dim myIDPackage As Long = rigapackahe("ID")

            If Not package_done.ControllaInstallazionePackage(myIDPackage, xHardwareId) Then
                aggiornamenti_da_fare = True
                package_lista.ID_PACKAGE = myIDPackage
                package_lista.HWID = xHardwareId
                package_lista.Inserisci(0)
            End If
        Next
        Return aggiornamenti_da_fare
    End Function

    ''' <summary>
    ''' Works on its own clsSYS_PACKAGES instance, so the fields of Me are left untouched. The steps
    ''' are: optionally clear UPDATE, make sure the zip exists, extract it, and only then record the
    ''' package as done. Because of that order, a failed download or extraction leaves the package
    ''' pending the next time the list is built.
    ''' </summary>
    Public Function InstallaPackage(ByVal vIdPackage As Long) As Boolean
        Dim pck As New clsSYS_PACKAGES
        InstallaPackage = False


        pck.Locate(vIdPackage)
        If pck.SELEZIONATO Then
            If pck.SVUOTA_DIRECTORY Then
                ' ZipFile.ExtractToDirectory fails when a target file already exists. Clearing the
                ' folder here avoids clashes with leftover files and keeps the file-count check
                ' accurate.
                SvuotaCartella(Application.StartupPath & "\UPDATE")
            End If


            ' The zip is named after CODICE; for example, P01 gives StartupPath\PACKAGES\P01.zip.
            ' A zip already present is reused without downloading it again.
            Dim PackageFullFileName = Application.StartupPath & "\PACKAGES\" & pck.CODICE & ".zip"
            If Not File.Exists(PackageFullFileName) Then
                Dim fs As New clsFILESTORAGE
                If Not fs.DownloadFile(pck.CODICE, PackageFullFileName, True) Then
                    MsgBox("Errore nel download del package", vbCritical + vbOKOnly, cApplicationName)
                    Return InstallaPackage
                End If
            End If

            If Not EstraiFileFromZip(Application.StartupPath & "\UPDATE", PackageFullFileName, pck.FILES) Then
                MsgBox("Errore nell'estrazione del package", vbCritical + vbOKOnly, cApplicationName)
                Return InstallaPackage
            End If

            Dim procdone As New clsSYS_PACKAGES_DONE
            procdone.ID_PACKAGE = vIdPackage
            procdone.HWID = xHardwareId
            procdone.Inserisci(0)
            InstallaPackage = True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The destination folder must already exist, because it is not created here. The check counts
    ''' only top-level files, before and after extraction. For example, 3 files before and 8 after
    ''' gives 5, which passes when vNumeroFile is 5. A value of 0 or less skips the check, and any
    ''' exception returns False.
    ''' </summary>
    Public Function EstraiFileFromZip(ByVal DirectoryDestinazione As String, ByVal FileZip As String, ByVal vNumeroFile As Short) As Boolean
        EstraiFileFromZip = False
        Dim filesInDirectory As Short = 0


        Try
            If Not System.IO.Directory.Exists(DirectoryDestinazione) Then
                Return False
            End If

            ' The count is stored in a Short, so a folder with more than 32767 files raises an
            ' overflow, which the Catch turns into False.
            filesInDirectory = System.IO.Directory.GetFiles(DirectoryDestinazione, "*.*").Count
            ZipFile.ExtractToDirectory(FileZip, DirectoryDestinazione)
            If vNumeroFile > 0 Then
                If System.IO.Directory.GetFiles(DirectoryDestinazione, "*.*").Count - filesInDirectory <> vNumeroFile Then Return False
                Return True
            Else
                Return True
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
