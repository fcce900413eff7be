<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSelezionaFileOutput
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelezionaFileOutput))
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdConferma = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNomeFile = New DevExpress.XtraEditors.MemoEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.lblTipologiaFile = New System.Windows.Forms.Label()
        Me.btnAzienda = New DevExpress.XtraEditors.ButtonEdit()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.quadrato = New DevExpress.XtraEditors.LabelControl()
        Me.chkApriFile = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.txtNomeFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkApriFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(679, 228)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 84
        Me.SimpleButton4.Text = "Annulla"
        '
        'cmdConferma
        '
        Me.cmdConferma.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConferma.Appearance.Options.UseFont = True
        Me.cmdConferma.Enabled = False
        Me.cmdConferma.ImageOptions.Image = CType(resources.GetObject("cmdConferma.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdConferma.Location = New System.Drawing.Point(569, 228)
        Me.cmdConferma.Name = "cmdConferma"
        Me.cmdConferma.Size = New System.Drawing.Size(104, 28)
        Me.cmdConferma.TabIndex = 83
        Me.cmdConferma.Text = "Conferma"
        '
        'txtNomeFile
        '
        Me.txtNomeFile.Location = New System.Drawing.Point(120, 44)
        Me.txtNomeFile.Name = "txtNomeFile"
        Me.txtNomeFile.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNomeFile.Properties.Appearance.Options.UseFont = True
        Me.txtNomeFile.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtNomeFile.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNomeFile.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeFile.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtNomeFile.Properties.ReadOnly = True
        Me.txtNomeFile.Size = New System.Drawing.Size(663, 99)
        Me.txtNomeFile.TabIndex = 159
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(569, 149)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton1.TabIndex = 160
        Me.SimpleButton1.Text = "Apri"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lblTipologiaFile
        '
        Me.lblTipologiaFile.AutoSize = True
        Me.lblTipologiaFile.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipologiaFile.Location = New System.Drawing.Point(144, 156)
        Me.lblTipologiaFile.Name = "lblTipologiaFile"
        Me.lblTipologiaFile.Size = New System.Drawing.Size(0, 15)
        Me.lblTipologiaFile.TabIndex = 161
        '
        'btnAzienda
        '
        Me.btnAzienda.Enabled = False
        Me.btnAzienda.Location = New System.Drawing.Point(120, 16)
        Me.btnAzienda.Name = "btnAzienda"
        Me.btnAzienda.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAzienda.Properties.Appearance.Options.UseFont = True
        Me.btnAzienda.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAzienda.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnAzienda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnAzienda.Properties.ReadOnly = True
        Me.btnAzienda.Size = New System.Drawing.Size(511, 22)
        Me.btnAzienda.TabIndex = 196
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.Location = New System.Drawing.Point(679, 149)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton2.TabIndex = 198
        Me.SimpleButton2.Text = "Download"
        Me.SimpleButton2.ToolTip = "Scarica i modelli aggiornati da Internet"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(15, 19)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl3.TabIndex = 210
        Me.LabelControl3.Text = "Azienda"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(15, 46)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(70, 15)
        Me.LabelControl1.TabIndex = 211
        Me.LabelControl1.Text = "File di output"
        '
        'quadrato
        '
        Me.quadrato.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.quadrato.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.quadrato.Appearance.Options.UseBackColor = True
        Me.quadrato.Appearance.Options.UseFont = True
        Me.quadrato.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.quadrato.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.quadrato.Location = New System.Drawing.Point(120, 149)
        Me.quadrato.Name = "quadrato"
        Me.quadrato.Size = New System.Drawing.Size(18, 23)
        Me.quadrato.TabIndex = 212
        Me.quadrato.Visible = False
        '
        'chkApriFile
        '
        Me.chkApriFile.EditValue = True
        Me.chkApriFile.Location = New System.Drawing.Point(120, 187)
        Me.chkApriFile.Name = "chkApriFile"
        Me.chkApriFile.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkApriFile.Properties.Appearance.Options.UseFont = True
        Me.chkApriFile.Properties.Caption = "Apri file al termine dell'inserimento dei dati"
        Me.chkApriFile.Size = New System.Drawing.Size(317, 21)
        Me.chkApriFile.TabIndex = 213
        '
        'frmSelezionaFileOutput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(802, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkApriFile)
        Me.Controls.Add(Me.quadrato)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.btnAzienda)
        Me.Controls.Add(Me.lblTipologiaFile)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.txtNomeFile)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.cmdConferma)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.Image = CType(resources.GetObject("frmSelezionaFileOutput.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "frmSelezionaFileOutput"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleziona File di Output"
        CType(Me.txtNomeFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkApriFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdConferma As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNomeFile As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents lblTipologiaFile As Label
    Friend WithEvents btnAzienda As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents quadrato As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkApriFile As DevExpress.XtraEditors.CheckEdit
End Class
