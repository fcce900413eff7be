<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNuovaAzienda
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNuovaAzienda))
        Me.txtAzienda = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCartella = New DevExpress.XtraEditors.ButtonEdit()
        Me.optModello = New DevExpress.XtraEditors.RadioGroup()
        Me.panSelezionaModello = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.chkCreaNuova = New DevExpress.XtraEditors.CheckEdit()
        Me.btnTemplate = New DevExpress.XtraEditors.ButtonEdit()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraFolderBrowserDialog1 = New DevExpress.XtraEditors.XtraFolderBrowserDialog(Me.components)
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonPDCStandard = New DevExpress.XtraEditors.ButtonEdit()
        Me.optPersonalizzato = New System.Windows.Forms.RadioButton()
        Me.optPianoBase = New System.Windows.Forms.RadioButton()
        Me.ButtonEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonImportatore = New DevExpress.XtraEditors.ButtonEdit()
        CType(Me.txtAzienda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCartella.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optModello.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panSelezionaModello, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panSelezionaModello.SuspendLayout()
        CType(Me.chkCreaNuova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ButtonPDCStandard.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonImportatore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtAzienda
        '
        Me.txtAzienda.EnterMoveNextControl = True
        Me.txtAzienda.Location = New System.Drawing.Point(191, 14)
        Me.txtAzienda.Name = "txtAzienda"
        Me.txtAzienda.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAzienda.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtAzienda.Properties.Appearance.Options.UseBackColor = True
        Me.txtAzienda.Properties.Appearance.Options.UseFont = True
        Me.txtAzienda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtAzienda.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtAzienda.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtAzienda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAzienda.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtAzienda.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtAzienda.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAzienda.Properties.HideSelection = False
        Me.txtAzienda.Properties.MaxLength = 200
        Me.txtAzienda.Size = New System.Drawing.Size(513, 20)
        Me.txtAzienda.TabIndex = 181
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(5, 19)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(120, 15)
        Me.LabelControl6.TabIndex = 180
        Me.LabelControl6.Text = "Identificazione azienda"
        '
        'btnCartella
        '
        Me.btnCartella.Location = New System.Drawing.Point(191, 43)
        Me.btnCartella.Name = "btnCartella"
        Me.btnCartella.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCartella.Properties.Appearance.Options.UseFont = True
        Me.btnCartella.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCartella.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnCartella.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnCartella.Properties.ReadOnly = True
        Me.btnCartella.Size = New System.Drawing.Size(486, 22)
        Me.btnCartella.TabIndex = 183
        '
        'optModello
        '
        Me.optModello.Location = New System.Drawing.Point(191, 73)
        Me.optModello.Name = "optModello"
        Me.optModello.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Crea nuovo modello di riclassificazione"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Importa un modello esistente")})
        Me.optModello.Size = New System.Drawing.Size(513, 33)
        Me.optModello.TabIndex = 187
        '
        'panSelezionaModello
        '
        Me.panSelezionaModello.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panSelezionaModello.Controls.Add(Me.LabelControl2)
        Me.panSelezionaModello.Controls.Add(Me.chkCreaNuova)
        Me.panSelezionaModello.Controls.Add(Me.btnTemplate)
        Me.panSelezionaModello.Location = New System.Drawing.Point(2, 113)
        Me.panSelezionaModello.Name = "panSelezionaModello"
        Me.panSelezionaModello.Size = New System.Drawing.Size(710, 56)
        Me.panSelezionaModello.TabIndex = 188
        Me.panSelezionaModello.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(134, 15)
        Me.LabelControl2.TabIndex = 194
        Me.LabelControl2.Text = "Template riclassificazione"
        '
        'chkCreaNuova
        '
        Me.chkCreaNuova.EditValue = True
        Me.chkCreaNuova.Enabled = False
        Me.chkCreaNuova.Location = New System.Drawing.Point(189, 31)
        Me.chkCreaNuova.Name = "chkCreaNuova"
        Me.chkCreaNuova.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCreaNuova.Properties.Appearance.Options.UseFont = True
        Me.chkCreaNuova.Properties.Caption = "Utilizza il modello per creare un template per questa azienda"
        Me.chkCreaNuova.Size = New System.Drawing.Size(460, 20)
        Me.chkCreaNuova.TabIndex = 188
        '
        'btnTemplate
        '
        Me.btnTemplate.Location = New System.Drawing.Point(189, 3)
        Me.btnTemplate.Name = "btnTemplate"
        Me.btnTemplate.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTemplate.Properties.Appearance.Options.UseFont = True
        Me.btnTemplate.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTemplate.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnTemplate.Properties.ReadOnly = True
        Me.btnTemplate.Size = New System.Drawing.Size(513, 22)
        Me.btnTemplate.TabIndex = 187
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(600, 322)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 190
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(490, 322)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 189
        Me.SimpleButton3.Text = "Conferma"
        '
        'XtraFolderBrowserDialog1
        '
        Me.XtraFolderBrowserDialog1.SelectedPath = "XtraFolderBrowserDialog1"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.ImageOptions.Image = CType(resources.GetObject("SimpleButton11.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton11.Location = New System.Drawing.Point(648, 40)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(21, 28)
        Me.SimpleButton11.TabIndex = 191
        Me.SimpleButton11.ToolTip = "Elimina percorso predefinito"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.ButtonPDCStandard)
        Me.PanelControl1.Controls.Add(Me.optPersonalizzato)
        Me.PanelControl1.Controls.Add(Me.optPianoBase)
        Me.PanelControl1.Controls.Add(Me.ButtonEdit1)
        Me.PanelControl1.Location = New System.Drawing.Point(2, 176)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(710, 58)
        Me.PanelControl1.TabIndex = 192
        '
        'ButtonPDCStandard
        '
        Me.ButtonPDCStandard.Location = New System.Drawing.Point(189, 3)
        Me.ButtonPDCStandard.Name = "ButtonPDCStandard"
        Me.ButtonPDCStandard.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPDCStandard.Properties.Appearance.Options.UseFont = True
        Me.ButtonPDCStandard.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonPDCStandard.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonPDCStandard.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonPDCStandard.Properties.ReadOnly = True
        Me.ButtonPDCStandard.Size = New System.Drawing.Size(513, 22)
        Me.ButtonPDCStandard.TabIndex = 190
        '
        'optPersonalizzato
        '
        Me.optPersonalizzato.AutoSize = True
        Me.optPersonalizzato.Location = New System.Drawing.Point(3, 30)
        Me.optPersonalizzato.Name = "optPersonalizzato"
        Me.optPersonalizzato.Size = New System.Drawing.Size(147, 21)
        Me.optPersonalizzato.TabIndex = 189
        Me.optPersonalizzato.Text = "Piano personalizzato"
        Me.optPersonalizzato.UseVisualStyleBackColor = True
        '
        'optPianoBase
        '
        Me.optPianoBase.AutoSize = True
        Me.optPianoBase.Checked = True
        Me.optPianoBase.Location = New System.Drawing.Point(3, 2)
        Me.optPianoBase.Name = "optPianoBase"
        Me.optPianoBase.Size = New System.Drawing.Size(168, 21)
        Me.optPianoBase.TabIndex = 188
        Me.optPianoBase.TabStop = True
        Me.optPianoBase.Text = "Piano dei conti standard"
        Me.optPianoBase.UseVisualStyleBackColor = True
        '
        'ButtonEdit1
        '
        Me.ButtonEdit1.Location = New System.Drawing.Point(189, 31)
        Me.ButtonEdit1.Name = "ButtonEdit1"
        Me.ButtonEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit1.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit1.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit1.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit1.Properties.ReadOnly = True
        Me.ButtonEdit1.Size = New System.Drawing.Size(513, 22)
        Me.ButtonEdit1.TabIndex = 187
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(5, 47)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(100, 15)
        Me.LabelControl1.TabIndex = 193
        Me.LabelControl1.Text = "Cartella predefinita"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(5, 253)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(152, 15)
        Me.LabelControl4.TabIndex = 214
        Me.LabelControl4.Text = "Importatore Personalizzato"
        '
        'ButtonImportatore
        '
        Me.ButtonImportatore.Enabled = False
        Me.ButtonImportatore.Location = New System.Drawing.Point(191, 250)
        Me.ButtonImportatore.Name = "ButtonImportatore"
        Me.ButtonImportatore.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonImportatore.Properties.Appearance.Options.UseFont = True
        Me.ButtonImportatore.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonImportatore.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonImportatore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonImportatore.Properties.ReadOnly = True
        Me.ButtonImportatore.Size = New System.Drawing.Size(513, 22)
        Me.ButtonImportatore.TabIndex = 213
        '
        'frmNuovaAzienda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(717, 362)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.ButtonImportatore)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.SimpleButton11)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.panSelezionaModello)
        Me.Controls.Add(Me.optModello)
        Me.Controls.Add(Me.btnCartella)
        Me.Controls.Add(Me.txtAzienda)
        Me.Controls.Add(Me.LabelControl6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmNuovaAzienda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nuova Azienda"
        CType(Me.txtAzienda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCartella.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optModello.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panSelezionaModello, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panSelezionaModello.ResumeLayout(False)
        Me.panSelezionaModello.PerformLayout()
        CType(Me.chkCreaNuova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ButtonPDCStandard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonImportatore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtAzienda As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCartella As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents optModello As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents panSelezionaModello As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnTemplate As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraFolderBrowserDialog1 As DevExpress.XtraEditors.XtraFolderBrowserDialog
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkCreaNuova As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents optPersonalizzato As System.Windows.Forms.RadioButton
    Friend WithEvents optPianoBase As System.Windows.Forms.RadioButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonPDCStandard As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonImportatore As DevExpress.XtraEditors.ButtonEdit
End Class
