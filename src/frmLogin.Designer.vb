<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmLogin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SimpleButton30 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPasswordUtente = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomeUtente = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.lblIDCODE = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDatabaseName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUserName = New DevExpress.XtraEditors.TextEdit()
        Me.txtPassword = New DevExpress.XtraEditors.TextEdit()
        Me.txtIDCODE = New DevExpress.XtraEditors.TextEdit()
        Me.txtCatalog = New DevExpress.XtraEditors.TextEdit()
        Me.chkTrusted = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton49 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblVersione = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.txtPasswordUtente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeUtente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.txtDatabaseName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCatalog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTrusted.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.logobpexcel300x80
        Me.PictureBox1.Location = New System.Drawing.Point(83, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 85)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'SimpleButton30
        '
        Me.SimpleButton30.ImageOptions.Image = CType(resources.GetObject("SimpleButton30.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton30.Location = New System.Drawing.Point(234, 228)
        Me.SimpleButton30.Name = "SimpleButton30"
        Me.SimpleButton30.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton30.TabIndex = 2
        Me.SimpleButton30.Text = "Login"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(344, 228)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 3
        Me.SimpleButton4.Text = "Annulla"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(435, 12)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(431, 240)
        Me.XtraTabControl1.TabIndex = 207
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        Me.XtraTabControl1.Visible = False
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl6)
        Me.XtraTabPage1.Controls.Add(Me.txtPasswordUtente)
        Me.XtraTabPage1.Controls.Add(Me.txtNomeUtente)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(429, 211)
        Me.XtraTabPage1.Text = "Autenticazione Utente"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 52)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(50, 15)
        Me.LabelControl1.TabIndex = 226
        Me.LabelControl1.Text = "Password"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(12, 22)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(71, 15)
        Me.LabelControl6.TabIndex = 225
        Me.LabelControl6.Text = "Nome Utente"
        '
        'txtPasswordUtente
        '
        Me.txtPasswordUtente.EnterMoveNextControl = True
        Me.txtPasswordUtente.Location = New System.Drawing.Point(101, 47)
        Me.txtPasswordUtente.Name = "txtPasswordUtente"
        Me.txtPasswordUtente.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txtPasswordUtente.Size = New System.Drawing.Size(324, 24)
        Me.txtPasswordUtente.TabIndex = 1
        '
        'txtNomeUtente
        '
        Me.txtNomeUtente.EnterMoveNextControl = True
        Me.txtNomeUtente.Location = New System.Drawing.Point(101, 17)
        Me.txtNomeUtente.Name = "txtNomeUtente"
        Me.txtNomeUtente.Size = New System.Drawing.Size(324, 24)
        Me.txtNomeUtente.TabIndex = 0
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.lblIDCODE)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl5)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage2.Controls.Add(Me.txtDatabaseName)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage2.Controls.Add(Me.txtUserName)
        Me.XtraTabPage2.Controls.Add(Me.txtPassword)
        Me.XtraTabPage2.Controls.Add(Me.txtIDCODE)
        Me.XtraTabPage2.Controls.Add(Me.txtCatalog)
        Me.XtraTabPage2.Controls.Add(Me.chkTrusted)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(429, 211)
        Me.XtraTabPage2.Text = "Dati collegamento database"
        '
        'lblIDCODE
        '
        Me.lblIDCODE.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblIDCODE.Appearance.Options.UseFont = True
        Me.lblIDCODE.Location = New System.Drawing.Point(16, 190)
        Me.lblIDCODE.Name = "lblIDCODE"
        Me.lblIDCODE.Size = New System.Drawing.Size(42, 15)
        Me.lblIDCODE.TabIndex = 232
        Me.lblIDCODE.Text = "IDCODE"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(16, 101)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl5.TabIndex = 230
        Me.LabelControl5.Text = "Catalog"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(16, 21)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(83, 15)
        Me.LabelControl2.TabIndex = 227
        Me.LabelControl2.Text = "Database Server"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(16, 74)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(50, 15)
        Me.LabelControl4.TabIndex = 229
        Me.LabelControl4.Text = "Password"
        '
        'txtDatabaseName
        '
        Me.txtDatabaseName.EnterMoveNextControl = True
        Me.txtDatabaseName.Location = New System.Drawing.Point(128, 16)
        Me.txtDatabaseName.Name = "txtDatabaseName"
        Me.txtDatabaseName.Size = New System.Drawing.Size(251, 24)
        Me.txtDatabaseName.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(16, 47)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(71, 15)
        Me.LabelControl3.TabIndex = 228
        Me.LabelControl3.Text = "Nome Utente"
        '
        'txtUserName
        '
        Me.txtUserName.EnterMoveNextControl = True
        Me.txtUserName.Location = New System.Drawing.Point(128, 42)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(251, 24)
        Me.txtUserName.TabIndex = 1
        '
        'txtPassword
        '
        Me.txtPassword.EnterMoveNextControl = True
        Me.txtPassword.Location = New System.Drawing.Point(128, 69)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txtPassword.Size = New System.Drawing.Size(251, 24)
        Me.txtPassword.TabIndex = 2
        '
        'txtIDCODE
        '
        Me.txtIDCODE.EnterMoveNextControl = True
        Me.txtIDCODE.Location = New System.Drawing.Point(128, 185)
        Me.txtIDCODE.Name = "txtIDCODE"
        Me.txtIDCODE.Size = New System.Drawing.Size(251, 24)
        Me.txtIDCODE.TabIndex = 41
        '
        'txtCatalog
        '
        Me.txtCatalog.EnterMoveNextControl = True
        Me.txtCatalog.Location = New System.Drawing.Point(128, 96)
        Me.txtCatalog.Name = "txtCatalog"
        Me.txtCatalog.Size = New System.Drawing.Size(251, 24)
        Me.txtCatalog.TabIndex = 3
        '
        'chkTrusted
        '
        Me.chkTrusted.Location = New System.Drawing.Point(128, 126)
        Me.chkTrusted.Name = "chkTrusted"
        Me.chkTrusted.Properties.Caption = "Integrated Security"
        Me.chkTrusted.Size = New System.Drawing.Size(251, 21)
        Me.chkTrusted.TabIndex = 40
        '
        'SimpleButton49
        '
        Me.SimpleButton49.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton49.Appearance.Options.UseFont = True
        Me.SimpleButton49.ImageOptions.Image = CType(resources.GetObject("SimpleButton49.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton49.Location = New System.Drawing.Point(172, 138)
        Me.SimpleButton49.Name = "SimpleButton49"
        Me.SimpleButton49.Size = New System.Drawing.Size(129, 28)
        Me.SimpleButton49.TabIndex = 224
        Me.SimpleButton49.Text = "Info Licenza"
        Me.SimpleButton49.ToolTip = "Dettagli della licenza installata"
        '
        'lblVersione
        '
        Me.lblVersione.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblVersione.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.lblVersione.Appearance.Options.UseFont = True
        Me.lblVersione.Appearance.Options.UseForeColor = True
        Me.lblVersione.Location = New System.Drawing.Point(13, 236)
        Me.lblVersione.Name = "lblVersione"
        Me.lblVersione.Size = New System.Drawing.Size(45, 15)
        Me.lblVersione.TabIndex = 227
        Me.lblVersione.Text = "Versione"
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(460, 267)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblVersione)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.SimpleButton49)
        Me.Controls.Add(Me.SimpleButton30)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.txtPasswordUtente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeUtente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        CType(Me.txtDatabaseName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCatalog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTrusted.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents SimpleButton30 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtCatalog As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDatabaseName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPasswordUtente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNomeUtente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkTrusted As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton49 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtIDCODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVersione As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIDCODE As DevExpress.XtraEditors.LabelControl
End Class
