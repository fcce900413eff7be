<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistraLicenzaNuovo
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistraLicenzaNuovo))
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNominativo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton39 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtHWID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLicense = New DevExpress.XtraEditors.MemoEdit()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtSerialNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOwner = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.txtSocieta = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNominativo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHWID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLicense.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSerialNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOwner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSocieta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(191, 187)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtEmail.Properties.Appearance.Options.UseBackColor = True
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtEmail.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtEmail.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEmail.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtEmail.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtEmail.Properties.HideSelection = False
        Me.txtEmail.Size = New System.Drawing.Size(359, 24)
        Me.txtEmail.TabIndex = 2
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(12, 191)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(81, 15)
        Me.LabelControl5.TabIndex = 227
        Me.LabelControl5.Text = "Email registrata"
        '
        'txtNominativo
        '
        Me.txtNominativo.EnterMoveNextControl = True
        Me.txtNominativo.Location = New System.Drawing.Point(191, 160)
        Me.txtNominativo.Name = "txtNominativo"
        Me.txtNominativo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtNominativo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNominativo.Properties.Appearance.Options.UseBackColor = True
        Me.txtNominativo.Properties.Appearance.Options.UseFont = True
        Me.txtNominativo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtNominativo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNominativo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtNominativo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNominativo.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtNominativo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtNominativo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtNominativo.Properties.HideSelection = False
        Me.txtNominativo.Size = New System.Drawing.Size(359, 24)
        Me.txtNominativo.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(12, 164)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(128, 15)
        Me.LabelControl4.TabIndex = 226
        Me.LabelControl4.Text = "Nominativo Richiedente"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.ImageOptions.Image = CType(resources.GetObject("SimpleButton7.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton7.Location = New System.Drawing.Point(421, 469)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(129, 28)
        Me.SimpleButton7.TabIndex = 8
        Me.SimpleButton7.Text = "Importa licenza"
        '
        'SimpleButton39
        '
        Me.SimpleButton39.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton39.Appearance.Options.UseFont = True
        Me.SimpleButton39.ImageOptions.Image = CType(resources.GetObject("SimpleButton39.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton39.Location = New System.Drawing.Point(385, 244)
        Me.SimpleButton39.Name = "SimpleButton39"
        Me.SimpleButton39.Size = New System.Drawing.Size(165, 28)
        Me.SimpleButton39.TabIndex = 4
        Me.SimpleButton39.Text = "Salva richiesta licenza"
        '
        'txtHWID
        '
        Me.txtHWID.EnterMoveNextControl = True
        Me.txtHWID.Location = New System.Drawing.Point(191, 133)
        Me.txtHWID.Name = "txtHWID"
        Me.txtHWID.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtHWID.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtHWID.Properties.Appearance.Options.UseBackColor = True
        Me.txtHWID.Properties.Appearance.Options.UseFont = True
        Me.txtHWID.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHWID.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtHWID.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtHWID.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtHWID.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtHWID.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtHWID.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtHWID.Properties.HideSelection = False
        Me.txtHWID.Properties.ReadOnly = True
        Me.txtHWID.Size = New System.Drawing.Size(359, 24)
        Me.txtHWID.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(12, 137)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(129, 15)
        Me.LabelControl3.TabIndex = 224
        Me.LabelControl3.Text = "Identificativo Postazione"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(12, 360)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl2.TabIndex = 223
        Me.LabelControl2.Text = "Licenza"
        '
        'txtLicense
        '
        Me.txtLicense.Location = New System.Drawing.Point(191, 358)
        Me.txtLicense.Name = "txtLicense"
        Me.txtLicense.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.txtLicense.Properties.Appearance.Options.UseFont = True
        Me.txtLicense.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtLicense.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtLicense.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtLicense.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtLicense.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtLicense.Size = New System.Drawing.Size(359, 105)
        Me.txtLicense.TabIndex = 7
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.LOGOnordalin300
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 85)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 222
        Me.PictureBox1.TabStop = False
        '
        'txtSerialNumber
        '
        Me.txtSerialNumber.EnterMoveNextControl = True
        Me.txtSerialNumber.Location = New System.Drawing.Point(191, 331)
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtSerialNumber.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtSerialNumber.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSerialNumber.Properties.Appearance.Options.UseBackColor = True
        Me.txtSerialNumber.Properties.Appearance.Options.UseFont = True
        Me.txtSerialNumber.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtSerialNumber.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSerialNumber.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtSerialNumber.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSerialNumber.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtSerialNumber.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtSerialNumber.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtSerialNumber.Properties.HideSelection = False
        Me.txtSerialNumber.Size = New System.Drawing.Size(359, 24)
        Me.txtSerialNumber.TabIndex = 6
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 335)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(86, 15)
        Me.LabelControl1.TabIndex = 221
        Me.LabelControl1.Text = "Numero Licenza"
        '
        'txtOwner
        '
        Me.txtOwner.EnterMoveNextControl = True
        Me.txtOwner.Location = New System.Drawing.Point(191, 304)
        Me.txtOwner.Name = "txtOwner"
        Me.txtOwner.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtOwner.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtOwner.Properties.Appearance.Options.UseBackColor = True
        Me.txtOwner.Properties.Appearance.Options.UseFont = True
        Me.txtOwner.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtOwner.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtOwner.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtOwner.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtOwner.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtOwner.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtOwner.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtOwner.Properties.HideSelection = False
        Me.txtOwner.Size = New System.Drawing.Size(359, 24)
        Me.txtOwner.TabIndex = 5
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(12, 308)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(105, 15)
        Me.LabelControl6.TabIndex = 220
        Me.LabelControl6.Text = "Intestazione Licenza"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(446, 521)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 10
        Me.SimpleButton4.Text = "Chiudi"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(336, 521)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 9
        Me.SimpleButton3.Text = "Registra"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'txtSocieta
        '
        Me.txtSocieta.EnterMoveNextControl = True
        Me.txtSocieta.Location = New System.Drawing.Point(191, 214)
        Me.txtSocieta.Name = "txtSocieta"
        Me.txtSocieta.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtSocieta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSocieta.Properties.Appearance.Options.UseBackColor = True
        Me.txtSocieta.Properties.Appearance.Options.UseFont = True
        Me.txtSocieta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtSocieta.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSocieta.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtSocieta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSocieta.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtSocieta.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtSocieta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtSocieta.Properties.HideSelection = False
        Me.txtSocieta.Size = New System.Drawing.Size(359, 24)
        Me.txtSocieta.TabIndex = 3
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(12, 218)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(104, 15)
        Me.LabelControl7.TabIndex = 229
        Me.LabelControl7.Text = "Nominativo Società"
        '
        'frmRegistraLicenzaNuovo
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 561)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtSocieta)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtNominativo)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.SimpleButton7)
        Me.Controls.Add(Me.SimpleButton39)
        Me.Controls.Add(Me.txtHWID)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtLicense)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txtSerialNumber)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtOwner)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmRegistraLicenzaNuovo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Registra Licenza"
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNominativo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHWID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLicense.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSerialNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOwner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSocieta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNominativo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton39 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtHWID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLicense As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtSerialNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOwner As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtSocieta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
End Class
