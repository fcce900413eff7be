<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEsportaSuCloud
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEsportaSuCloud))
        Me.txtDatabaseServer = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCatalog = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIDCODE = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnFile = New DevExpress.XtraEditors.ButtonEdit()
        Me.pbAziende = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.pbImportazioni = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SimpleButton35 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.pbTemplate = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.pbTemplateRighe = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.pbBudget = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.pbBudgetRighe = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.pbImportazioniRighe = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.PbElaborazioniRighe = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.pbElaborazioni = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.txtDatabaseServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCatalog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAziende.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbImportazioni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbTemplateRighe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBudget.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBudgetRighe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbImportazioniRighe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbElaborazioniRighe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbElaborazioni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDatabaseServer
        '
        Me.txtDatabaseServer.Enabled = False
        Me.txtDatabaseServer.EnterMoveNextControl = True
        Me.txtDatabaseServer.Location = New System.Drawing.Point(153, 12)
        Me.txtDatabaseServer.Name = "txtDatabaseServer"
        Me.txtDatabaseServer.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDatabaseServer.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDatabaseServer.Properties.Appearance.Options.UseBackColor = True
        Me.txtDatabaseServer.Properties.Appearance.Options.UseFont = True
        Me.txtDatabaseServer.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDatabaseServer.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDatabaseServer.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtDatabaseServer.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDatabaseServer.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtDatabaseServer.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtDatabaseServer.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDatabaseServer.Properties.HideSelection = False
        Me.txtDatabaseServer.Size = New System.Drawing.Size(511, 20)
        Me.txtDatabaseServer.TabIndex = 181
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(26, 14)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(83, 15)
        Me.LabelControl6.TabIndex = 180
        Me.LabelControl6.Text = "Server Database"
        '
        'txtCatalog
        '
        Me.txtCatalog.Enabled = False
        Me.txtCatalog.EnterMoveNextControl = True
        Me.txtCatalog.Location = New System.Drawing.Point(153, 38)
        Me.txtCatalog.Name = "txtCatalog"
        Me.txtCatalog.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCatalog.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCatalog.Properties.Appearance.Options.UseBackColor = True
        Me.txtCatalog.Properties.Appearance.Options.UseFont = True
        Me.txtCatalog.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtCatalog.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCatalog.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtCatalog.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCatalog.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtCatalog.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtCatalog.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCatalog.Properties.HideSelection = False
        Me.txtCatalog.Size = New System.Drawing.Size(511, 20)
        Me.txtCatalog.TabIndex = 183
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(26, 40)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl1.TabIndex = 182
        Me.LabelControl1.Text = "Catalog"
        '
        'txtIDCODE
        '
        Me.txtIDCODE.EnterMoveNextControl = True
        Me.txtIDCODE.Location = New System.Drawing.Point(153, 86)
        Me.txtIDCODE.Name = "txtIDCODE"
        Me.txtIDCODE.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtIDCODE.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIDCODE.Properties.Appearance.Options.UseBackColor = True
        Me.txtIDCODE.Properties.Appearance.Options.UseFont = True
        Me.txtIDCODE.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtIDCODE.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIDCODE.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtIDCODE.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIDCODE.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtIDCODE.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtIDCODE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIDCODE.Properties.HideSelection = False
        Me.txtIDCODE.Properties.MaxLength = 10
        Me.txtIDCODE.Size = New System.Drawing.Size(165, 20)
        Me.txtIDCODE.TabIndex = 185
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(26, 88)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(114, 15)
        Me.LabelControl2.TabIndex = 184
        Me.LabelControl2.Text = "ID CODE destinazione"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(26, 114)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(73, 15)
        Me.LabelControl3.TabIndex = 186
        Me.LabelControl3.Text = "File di backup"
        '
        'btnFile
        '
        Me.btnFile.Location = New System.Drawing.Point(153, 111)
        Me.btnFile.Name = "btnFile"
        Me.btnFile.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFile.Properties.Appearance.Options.UseFont = True
        Me.btnFile.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFile.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnFile.Properties.ReadOnly = True
        Me.btnFile.Size = New System.Drawing.Size(511, 22)
        Me.btnFile.TabIndex = 187
        '
        'pbAziende
        '
        Me.pbAziende.Location = New System.Drawing.Point(153, 167)
        Me.pbAziende.Name = "pbAziende"
        Me.pbAziende.Size = New System.Drawing.Size(511, 18)
        Me.pbAziende.TabIndex = 188
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(26, 170)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl4.TabIndex = 189
        Me.LabelControl4.Text = "Aziende"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(26, 290)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(67, 15)
        Me.LabelControl5.TabIndex = 191
        Me.LabelControl5.Text = "Importazioni"
        '
        'pbImportazioni
        '
        Me.pbImportazioni.Location = New System.Drawing.Point(153, 287)
        Me.pbImportazioni.Name = "pbImportazioni"
        Me.pbImportazioni.Size = New System.Drawing.Size(511, 18)
        Me.pbImportazioni.TabIndex = 190
        '
        'SimpleButton35
        '
        Me.SimpleButton35.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton35.Appearance.Options.UseFont = True
        Me.SimpleButton35.ImageOptions.Image = My.Resources.Resources.database_24x24
        Me.SimpleButton35.Location = New System.Drawing.Point(562, 383)
        Me.SimpleButton35.Name = "SimpleButton35"
        Me.SimpleButton35.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton35.TabIndex = 192
        Me.SimpleButton35.Text = "Importa"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(562, 437)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 193
        Me.SimpleButton3.Text = "Chiudi"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(26, 194)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl7.TabIndex = 195
        Me.LabelControl7.Text = "Template"
        '
        'pbTemplate
        '
        Me.pbTemplate.Location = New System.Drawing.Point(153, 191)
        Me.pbTemplate.Name = "pbTemplate"
        Me.pbTemplate.Size = New System.Drawing.Size(511, 18)
        Me.pbTemplate.TabIndex = 194
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(26, 218)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(82, 15)
        Me.LabelControl8.TabIndex = 197
        Me.LabelControl8.Text = "Template Righe"
        '
        'pbTemplateRighe
        '
        Me.pbTemplateRighe.Location = New System.Drawing.Point(153, 215)
        Me.pbTemplateRighe.Name = "pbTemplateRighe"
        Me.pbTemplateRighe.Size = New System.Drawing.Size(511, 18)
        Me.pbTemplateRighe.TabIndex = 196
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(26, 242)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl9.TabIndex = 199
        Me.LabelControl9.Text = "Budget"
        '
        'pbBudget
        '
        Me.pbBudget.Location = New System.Drawing.Point(153, 239)
        Me.pbBudget.Name = "pbBudget"
        Me.pbBudget.Size = New System.Drawing.Size(511, 18)
        Me.pbBudget.TabIndex = 198
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(26, 266)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(71, 15)
        Me.LabelControl10.TabIndex = 201
        Me.LabelControl10.Text = "Budget Righe"
        '
        'pbBudgetRighe
        '
        Me.pbBudgetRighe.Location = New System.Drawing.Point(153, 263)
        Me.pbBudgetRighe.Name = "pbBudgetRighe"
        Me.pbBudgetRighe.Size = New System.Drawing.Size(511, 18)
        Me.pbBudgetRighe.TabIndex = 200
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(26, 314)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(100, 15)
        Me.LabelControl11.TabIndex = 203
        Me.LabelControl11.Text = "Importazioni Righe"
        '
        'pbImportazioniRighe
        '
        Me.pbImportazioniRighe.Location = New System.Drawing.Point(153, 311)
        Me.pbImportazioniRighe.Name = "pbImportazioniRighe"
        Me.pbImportazioniRighe.Size = New System.Drawing.Size(511, 18)
        Me.pbImportazioniRighe.TabIndex = 202
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(26, 362)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(97, 15)
        Me.LabelControl12.TabIndex = 207
        Me.LabelControl12.Text = "Elaborazioni Righe"
        '
        'PbElaborazioniRighe
        '
        Me.PbElaborazioniRighe.Location = New System.Drawing.Point(153, 359)
        Me.PbElaborazioniRighe.Name = "PbElaborazioniRighe"
        Me.PbElaborazioniRighe.Size = New System.Drawing.Size(511, 18)
        Me.PbElaborazioniRighe.TabIndex = 206
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(26, 338)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl13.TabIndex = 205
        Me.LabelControl13.Text = "Elaborazioni"
        '
        'pbElaborazioni
        '
        Me.pbElaborazioni.Location = New System.Drawing.Point(153, 335)
        Me.pbElaborazioni.Name = "pbElaborazioni"
        Me.pbElaborazioni.Size = New System.Drawing.Size(511, 18)
        Me.pbElaborazioni.TabIndex = 204
        '
        'frmEsportaSuCloud
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(678, 491)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.PbElaborazioniRighe)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.pbElaborazioni)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.pbImportazioniRighe)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.pbBudgetRighe)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.pbBudget)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.pbTemplateRighe)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.pbTemplate)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton35)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.pbImportazioni)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.pbAziende)
        Me.Controls.Add(Me.btnFile)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtIDCODE)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtCatalog)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtDatabaseServer)
        Me.Controls.Add(Me.LabelControl6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEsportaSuCloud"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Esporta dati su Cloud"
        CType(Me.txtDatabaseServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCatalog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAziende.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbImportazioni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbTemplateRighe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBudget.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBudgetRighe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbImportazioniRighe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbElaborazioniRighe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbElaborazioni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtDatabaseServer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCatalog As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIDCODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnFile As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents pbAziende As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbImportazioni As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SimpleButton35 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbTemplate As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbTemplateRighe As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbBudget As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbBudgetRighe As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbImportazioniRighe As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PbElaborazioniRighe As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbElaborazioni As DevExpress.XtraEditors.ProgressBarControl
End Class
