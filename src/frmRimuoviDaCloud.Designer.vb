<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRimuoviDaCloud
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
    'Non modificarla in Editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRimuoviDaCloud))
        Me.txtIDCODE = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton35 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.pbImportazioni = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.pbAziende = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.pbBudget = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.pbTemplate = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.pbPDC = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.txtIDCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbImportazioni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAziende.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBudget.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPDC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtIDCODE
        '
        Me.txtIDCODE.EnterMoveNextControl = True
        Me.txtIDCODE.Location = New System.Drawing.Point(142, 14)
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
        Me.txtIDCODE.TabIndex = 187
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(15, 16)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(114, 15)
        Me.LabelControl2.TabIndex = 186
        Me.LabelControl2.Text = "ID CODE destinazione"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(549, 249)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 199
        Me.SimpleButton3.Text = "Chiudi"
        '
        'SimpleButton35
        '
        Me.SimpleButton35.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton35.Appearance.Options.UseFont = True
        Me.SimpleButton35.ImageOptions.Image = My.Resources.Resources.database_24x24
        Me.SimpleButton35.Location = New System.Drawing.Point(549, 192)
        Me.SimpleButton35.Name = "SimpleButton35"
        Me.SimpleButton35.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton35.TabIndex = 198
        Me.SimpleButton35.Text = "Elimina"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(15, 108)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(67, 15)
        Me.LabelControl5.TabIndex = 197
        Me.LabelControl5.Text = "Importazioni"
        '
        'pbImportazioni
        '
        Me.pbImportazioni.Location = New System.Drawing.Point(142, 105)
        Me.pbImportazioni.Name = "pbImportazioni"
        Me.pbImportazioni.Size = New System.Drawing.Size(511, 18)
        Me.pbImportazioni.TabIndex = 196
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(15, 60)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl4.TabIndex = 195
        Me.LabelControl4.Text = "Aziende"
        '
        'pbAziende
        '
        Me.pbAziende.Location = New System.Drawing.Point(142, 57)
        Me.pbAziende.Name = "pbAziende"
        Me.pbAziende.Size = New System.Drawing.Size(511, 18)
        Me.pbAziende.TabIndex = 194
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(15, 84)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl1.TabIndex = 201
        Me.LabelControl1.Text = "Budget"
        '
        'pbBudget
        '
        Me.pbBudget.Location = New System.Drawing.Point(142, 81)
        Me.pbBudget.Name = "pbBudget"
        Me.pbBudget.Size = New System.Drawing.Size(511, 18)
        Me.pbBudget.TabIndex = 200
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(15, 132)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl6.TabIndex = 205
        Me.LabelControl6.Text = "Template"
        '
        'pbTemplate
        '
        Me.pbTemplate.Location = New System.Drawing.Point(142, 129)
        Me.pbTemplate.Name = "pbTemplate"
        Me.pbTemplate.Size = New System.Drawing.Size(511, 18)
        Me.pbTemplate.TabIndex = 204
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(15, 156)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(81, 15)
        Me.LabelControl3.TabIndex = 207
        Me.LabelControl3.Text = "Piano dei Conti"
        '
        'pbPDC
        '
        Me.pbPDC.Location = New System.Drawing.Point(142, 153)
        Me.pbPDC.Name = "pbPDC"
        Me.pbPDC.Size = New System.Drawing.Size(511, 18)
        Me.pbPDC.TabIndex = 206
        '
        'frmRimuoviDaCloud
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(672, 291)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.pbPDC)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.pbTemplate)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.pbBudget)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton35)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.pbImportazioni)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.pbAziende)
        Me.Controls.Add(Me.txtIDCODE)
        Me.Controls.Add(Me.LabelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmRimuoviDaCloud"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rimuovi da Cloud"
        CType(Me.txtIDCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbImportazioni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAziende.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBudget.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPDC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIDCODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton35 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbImportazioni As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbAziende As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbBudget As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbTemplate As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbPDC As DevExpress.XtraEditors.ProgressBarControl

End Class
