<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTestFile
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
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNomeFile = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEstensione = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstensione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'txtNome
        '
        Me.txtNome.EnterMoveNextControl = True
        Me.txtNome.Location = New System.Drawing.Point(108, 62)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtNome.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNome.Properties.Appearance.Options.UseBackColor = True
        Me.txtNome.Properties.Appearance.Options.UseFont = True
        Me.txtNome.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtNome.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNome.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtNome.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNome.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtNome.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtNome.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNome.Properties.HideSelection = False
        Me.txtNome.Size = New System.Drawing.Size(263, 20)
        Me.txtNome.TabIndex = 181
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(32, 64)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl6.TabIndex = 180
        Me.LabelControl6.Text = "Nome"
        '
        'txtNomeFile
        '
        Me.txtNomeFile.EnterMoveNextControl = True
        Me.txtNomeFile.Location = New System.Drawing.Point(108, 29)
        Me.txtNomeFile.Name = "txtNomeFile"
        Me.txtNomeFile.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtNomeFile.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNomeFile.Properties.Appearance.Options.UseBackColor = True
        Me.txtNomeFile.Properties.Appearance.Options.UseFont = True
        Me.txtNomeFile.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtNomeFile.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNomeFile.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtNomeFile.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeFile.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtNomeFile.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtNomeFile.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNomeFile.Properties.HideSelection = False
        Me.txtNomeFile.Size = New System.Drawing.Size(541, 20)
        Me.txtNomeFile.TabIndex = 183
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(32, 31)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(54, 15)
        Me.LabelControl1.TabIndex = 182
        Me.LabelControl1.Text = "Nome File"
        '
        'txtEstensione
        '
        Me.txtEstensione.EnterMoveNextControl = True
        Me.txtEstensione.Location = New System.Drawing.Point(108, 88)
        Me.txtEstensione.Name = "txtEstensione"
        Me.txtEstensione.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtEstensione.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtEstensione.Properties.Appearance.Options.UseBackColor = True
        Me.txtEstensione.Properties.Appearance.Options.UseFont = True
        Me.txtEstensione.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtEstensione.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtEstensione.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtEstensione.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEstensione.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtEstensione.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtEstensione.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEstensione.Properties.HideSelection = False
        Me.txtEstensione.Size = New System.Drawing.Size(263, 20)
        Me.txtEstensione.TabIndex = 185
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(32, 90)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(56, 15)
        Me.LabelControl2.TabIndex = 184
        Me.LabelControl2.Text = "Estensione"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(296, 114)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 186
        Me.Button1.Text = "Acquisisci"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(574, 114)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 187
        Me.Button2.Text = "Salva"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(655, 26)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 188
        Me.Button3.Text = "Scegli"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'frmTestFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 473)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtEstensione)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtNomeFile)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtNome)
        Me.Controls.Add(Me.LabelControl6)
        Me.Name = "frmTestFile"
        Me.Text = "frmTestFile"
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstensione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtNome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomeFile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEstensione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
