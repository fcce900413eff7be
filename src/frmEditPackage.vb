''' <summary>
''' A dialog for creating or editing an update-package record. The caller sets NUOVO first and then
''' ID, because the ID setter reads cNuovo to decide whether to load the existing record into the
''' controls. For a new package, the zip archive must be uploaded into FILESTORAGE under the package
''' code before Conferma will save. Conferma and Annulla both set Tag ("C" or "A") and hide the form
''' rather than closing it, so whoever showed the form can still read the outcome from it.
''' </summary>
Public Class frmEditPackage

    Private cNuovo As Boolean = False
    Private cId As Long = 0
    Private cUploaded As Boolean = false

    Public WriteOnly Property NUOVO As Boolean
        Set(value As Boolean)
            cNuovo = value
        End Set
    End Property

    Public WriteOnly Property ID As Long
        Set(value As Long)
            cId = value
            intID.Value = cId
            If Not cNuovo Then
                LeggiDati()
            End If
        End Set
    End Property

    Public Sub LeggiDati()
        Dim Libero As New clsSYS_PACKAGES
        Libero.Locate(cId)
        ' If Locate finds no row, SELEZIONATO is false and the controls keep whatever values they
        ' already had.
        If Libero.SELEZIONATO Then
            txtCodice.Text = Libero.CODICE
            txtDescrizione.Text = Libero.DESCRIZIONE
            chkControlla_Package.Checked = Libero.CONTROLLA_PACKAGE
            intIdPackageDipendenza.Value = Libero.ID_PACKAGE_DIPENDENZA
            chkSvuotaDirectory.Checked = Libero.SVUOTA_DIRECTORY
            chkRiavvia.Checked = Libero.RIAVVIA
        End If
    End Sub

    Public Sub Conferma()
        ' Only new packages need an upload first. An edited package keeps the archive already
        ' stored under its code.
        If cNuovo And Not cUploaded Then
            MsgBox("Package non caricato, impossibile continuare",vbCritical,xApplicationName)
            Exit Sub
        End If
        Dim Libero As New clsSYS_PACKAGES
        If cNuovo Then
            Libero.CODICE = txtCodice.Text
            Libero.DESCRIZIONE = txtDescrizione.Text
            Libero.CONTROLLA_PACKAGE = chkControlla_Package.Checked
            ' The dependency id is converted with CLng because the control's value is not a Long.
            ' A value of 0 means no dependency was chosen.
            Libero.ID_PACKAGE_DIPENDENZA = CLng(intIdPackageDipendenza.Value)
            Libero.SVUOTA_DIRECTORY = chkSvuotaDirectory.Checked
            Libero.RIAVVIA = chkRiavvia.Checked
            Libero.Inserisci(cId)
        Else
            ' The edit path locates the existing row first and then overwrites every editable
            ' field, so each control's current value is written back, changed or not.
            Libero.Locate(cId)
            Libero.CODICE = txtCodice.Text
            Libero.DESCRIZIONE = txtDescrizione.Text
            Libero.CONTROLLA_PACKAGE = chkControlla_Package.Checked
            Libero.ID_PACKAGE_DIPENDENZA = CLng(intIdPackageDipendenza.Value)
            Libero.SVUOTA_DIRECTORY = chkSvuotaDirectory.Checked
            Libero.RIAVVIA = chkRiavvia.Checked
            Libero.Registra()
        End If
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Public Sub Annulla()
        ' Cancelling a new package removes the archive uploaded under its code. Without this, the
        ' stored file would remain with no package row pointing to it. An edited package's archive
        ' is never touched here.
        If cNuovo And cUploaded AndAlso len(trim(txtCodice.Text)) > 0 Then
            Dim mFileStorage As New clsFILESTORAGE
            mFileStorage.Elimina(txtCodice.Text)
        End If
        Me.Tag = "A"
        Me.Hide()
    End Sub


    Private Sub frmEditPackage_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        ' The code is required before uploading because it becomes the FILESTORAGE id under which
        ' the archive is stored.
        If len(trim(txtcodice.Text))=0 Then
            MsgBox("Inserire il codice del package", vbCritical + vbOKOnly, cApplicationName)
            Exit Sub
        End If
        OpenFileDialog1.Filter = "File Package|*.zip"
        OpenFileDialog1.Title = "Seleziona un package di aggiornamento"
        ' Apri la finestra di dialogo
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' Ottieni il percorso del file selezionato
                Dim filePath As String = OpenFileDialog1.FileName

                ' Ricava il nome del file e la sua estensione
                Dim fileName As String = System.IO.Path.GetFileName(filePath)
                Dim fileExtension As String = System.IO.Path.GetExtension(filePath)
                ' InserisciFile deletes any archive already stored under this code in the same
                ' transaction as the insert, so a repeated upload replaces it instead of adding a
                ' second row.
                InserisciFile(filePath, "PACKAGE AGGIORNAMENTO", txtCodice.Text, "U", fileExtension)
                ' This line is reached only if InserisciFile returns normally. InserisciFile
                ' rethrows on failure, so a failed upload leaves cUploaded unchanged.
                cUploaded = True
            Catch
                MsgBox("Errore nell'apertura del file", vbCritical + vbOKOnly, cApplicationName)
            End Try

        End If

    End Sub

    Public Sub InserisciFile(vFile As String, vNomeModello As String, vId As String, vTipo As String, vEstensione As String)
        ' leggo contenuto file
        Dim fileBytes() As Byte = IO.File.ReadAllBytes(vFile)

        ' istanza su connessione
        Dim sqlQuery As New SqlClient.SqlCommand
        sqlQuery.Connection = Connection
        Dim trans As SqlClient.SqlTransaction = Nothing

        Try
            ' apertura connessione
            Connection.Open()
            trans = Connection.BeginTransaction()
            sqlQuery.Transaction = trans

            With sqlQuery
                ' The @id parameter is added once and serves both the DELETE and the INSERT,
                ' because the same command object is reused and its parameters accumulate.
                .Parameters.Add(New SqlClient.SqlParameter("@id", vId))
                .CommandText = "DELETE FROM FILESTORAGE WHERE ID=@id"
                .ExecuteNonQuery()
                .CommandText = "INSERT INTO FILESTORAGE(id, nome_file, contenuto, tipo, estensione)VALUES(@id, @filename, @content, @tipo, @estensione)"
                .Parameters.Add(New SqlClient.SqlParameter("@filename", vNomeModello))
                .Parameters.Add(New SqlClient.SqlParameter("@content", fileBytes))
                .Parameters.Add(New SqlClient.SqlParameter("@tipo", vTipo))
                .Parameters.Add(New SqlClient.SqlParameter("@estensione", vEstensione))

                .ExecuteNonQuery()
            End With
            trans.Commit()

            MsgBox("Saved", MsgBoxStyle.OkOnly)

        Catch ex As Exception

            ' If the INSERT fails, rolling back also undoes the preceding DELETE. The previously
            ' stored archive for that code therefore survives a failed upload.
            If trans IsNot Nothing Then trans.Rollback()
            MsgBox(ex.Message)
            ' The exception is rethrown after the message so the caller's Catch runs as well. For
            ' a failed upload, the user sees two messages.
            Throw

        Finally
            ' chiudo
            sqlQuery.Connection.Close()

        End Try

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        If len(trim(txtcodice.Text))=0 Then
            MsgBox("Inserire il codice del package", vbCritical + vbOKOnly, cApplicationName)
            Exit Sub
        End If
        if Len(Trim(txtDescrizione.Text))=0 Then
            MsgBox("Inserire la descrizione del package", vbCritical + vbOKOnly, cApplicationName)
            Exit Sub
        End If
        ' Checking the package requires a dependency. A value of 0 counts as none selected, so the
        ' save is refused.
        if chkControlla_Package.Checked And intIdPackageDipendenza.Value=0 Then
            MsgBox("Selezionare il package di dipendenza", vbCritical + vbOKOnly, cApplicationName)
            Exit Sub
        End if
        Call Conferma()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Call Annulla()
    End Sub
End Class
