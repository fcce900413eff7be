' Login form that gathers database connection details, connects, and reports the outcome through
' its Tag before hiding itself. On load it fills the fields from the licence globals and masks or
' hides them according to the licence flags. The confirm button validates the fields, copies them
' into shared globals, clears stored registry settings and opens the connection. It then refreshes
' the licence record and sets Tag to "C"; the cancel button only sets Tag to "A".
Imports TreeksLicensingLibrary2
Imports DevExpress.XtraEditors
Imports System.IO.File
Imports System.IO
Public Class frmLogin

    ''' <summary>
    ''' Set to False here and again on load, and not read anywhere in this form.
    ''' </summary>
    Private cModalitaFile As Boolean = False

    Private xcrypt As New clsCrypt(parPsw)

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' The logo is swapped only when the powered-logo flag is set, so the designer image stays
        ' otherwise.
        If (xLogoPowered) Then
            SostituisciLogo()
        End If

    End Sub
    ''' <summary>
    ''' Copies the logo file into a memory stream as JPEG, so the file itself is released once the
    ''' loaded image is disposed.
    ''' </summary>
    Sub SostituisciLogo()
        Dim stream As New MemoryStream()
        Dim imagePath As String = xLogoPoweredFullPath

        Dim immagine As Image = Image.FromFile(imagePath)

        ' Save the image to the stream.
        immagine.Save(stream, System.Drawing.Imaging.ImageFormat.Jpeg)

        immagine.Dispose()

        ' Read the image from the memory stream.
        Dim imageFromStream As Image = System.Drawing.Image.FromStream(stream)

        PictureBox1.Image = imageFromStream
    End Sub

    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtNomeUtente.Text = "User"
        txtPasswordUtente.Text = "Password"
        cModalitaFile = False

        VisualizzaPannello()

        lblVersione.Text = xApplicationName & " - versione " & xAppVersion

        ' Each licence value replaces the designer default only when it is not blank or
        ' whitespace.
        If Len(Trim(licDatabaseServer)) > 0 Then
            txtDatabaseName.Text = licDatabaseServer
        End If
        If Len(Trim(licUserName)) > 0 Then
            txtUserName.Text = licUserName
        End If
        If Len(Trim(licUserPassword)) > 0 Then
            txtPassword.Text = licUserPassword
        End If
        If Len(Trim(licDatabaseName)) > 0 Then
            txtCatalog.Text = licDatabaseName
        End If
        ' With encrypted licence info, all five fields are masked with "|" before the licence-type
        ' checks below can undo it.
        If licCriptInfo = True Then
            txtDatabaseName.Properties.PasswordChar = "|"
            txtUserName.Properties.PasswordChar = "|"
            txtPassword.Properties.PasswordChar = "|"
            txtCatalog.Properties.PasswordChar = "|"
            txtIDCODE.Properties.PasswordChar = "|"
        End If

        txtIDCODE.Text = xAppIDCODE

        ' A non-developer licence hides the IDCODE field. A developer licence shows every field
        ' unmasked.
        If xAppLicenzaDeveloper = False Then
            lblIDCODE.Visible = False
            txtIDCODE.Visible = False
        Else

            txtIDCODE.Properties.PasswordChar = ""

            txtDatabaseName.Properties.PasswordChar = ""
            txtUserName.Properties.PasswordChar = ""
            txtPassword.Properties.PasswordChar = ""
            txtCatalog.Properties.PasswordChar = ""
        End If

        ' The data-manager flag hides the IDCODE field even under a developer licence, because
        ' this check runs last.
        If xAppGestoreDati = True Then
            lblIDCODE.Visible = False
            txtIDCODE.Visible = False
            txtIDCODE.Properties.PasswordChar = ""
        End If


        ' The hardware id is captured into a global on every load of this form.
        xHardwareId = xgl.HWID()

    End Sub

    Sub VisualizzaPannello()
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub SimpleButton30_Click(sender As Object, e As EventArgs) Handles SimpleButton30.Click

        ' Any blank field stops here with a message, before any global or registry value is
        ' changed.
        If Len(Trim(txtDatabaseName.Text)) = 0 Then
            MsgBox("Inserire il nome del database", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Application.ProductName)
            Exit Sub
        End If

        If Len(Trim(txtUserName.Text)) = 0 Then
            MsgBox("Inserire il nome utente del database", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Application.ProductName)
            Exit Sub
        End If

        If Len(Trim(txtPassword.Text)) = 0 Then
            MsgBox("Inserire la password per il database", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Application.ProductName)
            Exit Sub
        End If

        If Len(Trim(txtCatalog.Text)) = 0 Then
            MsgBox("Inserire il nome del database", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Application.ProductName)
            Exit Sub
        End If


        xCatalog = txtCatalog.Text
        xDatabaseName = txtDatabaseName.Text
        xUsername = txtUserName.Text
        xUserPassword = txtPassword.Text


        ' Stored connection settings in the current user's registry key are reset to empty, with
        ' file access reset to "0", before connecting.
        My.Computer.Registry.CurrentUser.SetValue(parRegDefaultDatabaseName, "")
        My.Computer.Registry.CurrentUser.SetValue(parRegDefaultUserName, "")
        My.Computer.Registry.CurrentUser.SetValue(parRegCatalog, "")
        My.Computer.Registry.CurrentUser.SetValue(parRegPassword, "")
        My.Computer.Registry.CurrentUser.SetValue(parRegUtente, "")
        My.Computer.Registry.CurrentUser.SetValue(parRegSQLTrustedConnection, "")
        My.Computer.Registry.CurrentUser.SetValue(parRegSQLFileAccess, "0")

        Dim xDBC As New DbConnectionClass
        xDBC.InizializzaConnection(False, chkTrusted.Checked, "")

        ' The connection result comes back through the shared xConnessione flag, not a return
        ' value. On failure the form stays open and Tag is left unset.
        If xConnessione = False Then
            MsgBox("Errore di connessione. Verificare i dati di login", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Application.ProductName)
            Exit Sub
        End If

        Dim xLic As New clsLICENZE
        xLic.LocateIdCode(xAppIDCODE)
        ' The licence record is stamped with the current version and date only when the IDCODE
        ' lookup finds it.
        If xLic.SELEZIONATO Then
            xLic.VERSIONE = xAppVersion
            xLic.DATA = Now.Date
            xLic.Registra()
        End If

        ' Under a developer licence or one fixed IDCODE, a typed IDCODE that differs from the
        ' licence's replaces the session's IDCODE, with a warning.
        If (xAppLicenzaDeveloper Or xAppIDCODE = "G6O8R8U5N8") And txtIDCODE.Text <> xAppIDCODE Then
            xAppIDCODE = txtIDCODE.Text
            MsgBox("Accesso eseguito con un IDCODE non associato alla licenza. Si prega di prestare attenzione alle operazioni eseguite in questo ambito",, cApplicationName)
        End If

        ' The form is hidden rather than closed, so its Tag stays readable after the dialog
        ' returns.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs)
        VisualizzaPannello()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs)
        VisualizzaPannello()
    End Sub

    ''' <summary>
    ''' Trusted connections don't use the typed credentials, so both boxes are disabled while it is
    ''' checked.
    ''' </summary>
    Private Sub chkTrusted_CheckedChanged(sender As Object, e As EventArgs) Handles chkTrusted.CheckedChanged
        If chkTrusted.Checked Then
            txtUserName.Enabled = False
            txtPassword.Enabled = False
        Else
            txtUserName.Enabled = True
            txtPassword.Enabled = True
        End If
    End Sub


    Private Sub SimpleButton49_Click(sender As Object, e As EventArgs) Handles SimpleButton49.Click
        Dim xfrmInfoLicenza As New frmInfoLicenzaNuova()
        xfrmInfoLicenza.ShowDialog()

    End Sub

    Private Sub lblVersione_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Unmasks every field and shows the IDCODE field, but keeps the password masked with "#".
    ''' </summary>
    Private Sub lblVersione_DoubleClick(sender As Object, e As EventArgs)
        txtDatabaseName.Properties.PasswordChar = ""
        txtUserName.Properties.PasswordChar = ""
        txtPassword.Properties.PasswordChar = "#"
        txtCatalog.Properties.PasswordChar = ""
        txtIDCODE.Visible = True
        txtIDCODE.Properties.PasswordChar = ""
        lblIDCODE.Visible = True
    End Sub

    Private Sub lblVersione_Click_1(sender As Object, e As EventArgs) Handles lblVersione.Click

    End Sub
End Class
