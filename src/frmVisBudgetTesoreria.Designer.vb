<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisBudgetTesoreria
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
	'Non modificarla utilizzando l'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVisBudgetTesoreria))
		Me.btnAzienda = New DevExpress.XtraEditors.ButtonEdit()
		Me.chkUltimoCESP = New DevExpress.XtraEditors.CheckEdit()
		Me.lblInserimento = New System.Windows.Forms.Label()
		Me.pb1 = New DevExpress.XtraEditors.ProgressBarControl()
		Me.SimpleButton27 = New DevExpress.XtraEditors.SimpleButton()
		Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
		Me.ButtonEdit1 = New DevExpress.XtraEditors.ButtonEdit()
		Me.dTData = New DevExpress.XtraEditors.DateEdit()
		Me.ButtonEdit7 = New DevExpress.XtraEditors.ButtonEdit()
		Me.chkRettifiche = New DevExpress.XtraEditors.CheckEdit()
		Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
		Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
		Me.panelUltimo = New DevExpress.XtraEditors.PanelControl()
		Me.panelCalcolo = New DevExpress.XtraEditors.PanelControl()
		Me.chkDebitiTributari = New DevExpress.XtraEditors.CheckEdit()
		Me.chkNuoviFinanziamentiBancari = New DevExpress.XtraEditors.CheckEdit()
		Me.chkPrevisionaliEconomici = New DevExpress.XtraEditors.CheckEdit()
		CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkUltimoCESP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pb1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dTData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dTData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ButtonEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkRettifiche.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.panelUltimo, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panelUltimo.SuspendLayout()
		CType(Me.panelCalcolo, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panelCalcolo.SuspendLayout()
		CType(Me.chkDebitiTributari.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkNuoviFinanziamentiBancari.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkPrevisionaliEconomici.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'btnAzienda
		'
		Me.btnAzienda.Enabled = False
		Me.btnAzienda.Location = New System.Drawing.Point(165, 12)
		Me.btnAzienda.Name = "btnAzienda"
		Me.btnAzienda.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnAzienda.Properties.Appearance.Options.UseFont = True
		Me.btnAzienda.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.btnAzienda.Properties.AppearanceFocused.Options.UseFont = True
		Me.btnAzienda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.btnAzienda.Properties.ReadOnly = True
		Me.btnAzienda.Size = New System.Drawing.Size(511, 22)
		Me.btnAzienda.TabIndex = 198
		'
		'chkUltimoCESP
		'
		Me.chkUltimoCESP.Location = New System.Drawing.Point(24, 66)
		Me.chkUltimoCESP.Name = "chkUltimoCESP"
		Me.chkUltimoCESP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkUltimoCESP.Properties.Appearance.Options.UseFont = True
		Me.chkUltimoCESP.Properties.Caption = "Ultimo SP"
		Me.chkUltimoCESP.Size = New System.Drawing.Size(132, 21)
		Me.chkUltimoCESP.TabIndex = 199
		'
		'lblInserimento
		'
		Me.lblInserimento.AutoSize = True
		Me.lblInserimento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInserimento.Location = New System.Drawing.Point(6, 10)
		Me.lblInserimento.Name = "lblInserimento"
		Me.lblInserimento.Size = New System.Drawing.Size(0, 15)
		Me.lblInserimento.TabIndex = 211
		'
		'pb1
		'
		Me.pb1.Location = New System.Drawing.Point(3, 38)
		Me.pb1.Name = "pb1"
		Me.pb1.Properties.Step = 1
		Me.pb1.Size = New System.Drawing.Size(649, 14)
		Me.pb1.TabIndex = 210
		'
		'SimpleButton27
		'
		Me.SimpleButton27.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SimpleButton27.Appearance.Options.UseFont = True
		Me.SimpleButton27.ImageOptions.Image = CType(resources.GetObject("SimpleButton27.ImageOptions.Image"), System.Drawing.Image)
		Me.SimpleButton27.Location = New System.Drawing.Point(572, 243)
		Me.SimpleButton27.Name = "SimpleButton27"
		Me.SimpleButton27.Size = New System.Drawing.Size(104, 28)
		Me.SimpleButton27.TabIndex = 212
		Me.SimpleButton27.Text = "Elabora"
		'
		'SimpleButton3
		'
		Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SimpleButton3.Appearance.Options.UseFont = True
		Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
		Me.SimpleButton3.Location = New System.Drawing.Point(572, 338)
		Me.SimpleButton3.Name = "SimpleButton3"
		Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
		Me.SimpleButton3.TabIndex = 213
		Me.SimpleButton3.Text = "Chiudi"
		'
		'ButtonEdit1
		'
		Me.ButtonEdit1.Location = New System.Drawing.Point(3, 6)
		Me.ButtonEdit1.Name = "ButtonEdit1"
		Me.ButtonEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonEdit1.Properties.Appearance.Options.UseFont = True
		Me.ButtonEdit1.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.ButtonEdit1.Properties.AppearanceFocused.Options.UseFont = True
		Me.ButtonEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.ButtonEdit1.Properties.ReadOnly = True
		Me.ButtonEdit1.Size = New System.Drawing.Size(511, 22)
		Me.ButtonEdit1.TabIndex = 199
		'
		'dTData
		'
		Me.dTData.EditValue = New Date(2013, 2, 18, 0, 0, 0, 0)
		Me.dTData.Enabled = False
		Me.dTData.EnterMoveNextControl = True
		Me.dTData.Location = New System.Drawing.Point(51, 31)
		Me.dTData.Name = "dTData"
		Me.dTData.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.dTData.Properties.Appearance.Options.UseFont = True
		Me.dTData.Properties.Appearance.Options.UseTextOptions = True
		Me.dTData.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.dTData.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.dTData.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.dTData.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
		Me.dTData.Properties.AppearanceFocused.Options.UseBackColor = True
		Me.dTData.Properties.AppearanceFocused.Options.UseFont = True
		Me.dTData.Properties.AppearanceFocused.Options.UseForeColor = True
		Me.dTData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.dTData.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.dTData.Size = New System.Drawing.Size(103, 22)
		Me.dTData.TabIndex = 201
		'
		'ButtonEdit7
		'
		Me.ButtonEdit7.Location = New System.Drawing.Point(3, 3)
		Me.ButtonEdit7.Name = "ButtonEdit7"
		Me.ButtonEdit7.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonEdit7.Properties.Appearance.Options.UseFont = True
		Me.ButtonEdit7.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.ButtonEdit7.Properties.AppearanceFocused.Options.UseFont = True
		Me.ButtonEdit7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.ButtonEdit7.Properties.ReadOnly = True
		Me.ButtonEdit7.Size = New System.Drawing.Size(511, 22)
		Me.ButtonEdit7.TabIndex = 199
		'
		'chkRettifiche
		'
		Me.chkRettifiche.Location = New System.Drawing.Point(170, 246)
		Me.chkRettifiche.Name = "chkRettifiche"
		Me.chkRettifiche.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkRettifiche.Properties.Appearance.Options.UseFont = True
		Me.chkRettifiche.Properties.Caption = "Escludi i dati delle rettifiche"
		Me.chkRettifiche.Size = New System.Drawing.Size(251, 21)
		Me.chkRettifiche.TabIndex = 215
		'
		'LabelControl3
		'
		Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.LabelControl3.Appearance.Options.UseFont = True
		Me.LabelControl3.Location = New System.Drawing.Point(27, 15)
		Me.LabelControl3.Name = "LabelControl3"
		Me.LabelControl3.Size = New System.Drawing.Size(42, 15)
		Me.LabelControl3.TabIndex = 221
		Me.LabelControl3.Text = "Azienda"
		'
		'LabelControl1
		'
		Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.LabelControl1.Appearance.Options.UseFont = True
		Me.LabelControl1.Location = New System.Drawing.Point(3, 34)
		Me.LabelControl1.Name = "LabelControl1"
		Me.LabelControl1.Size = New System.Drawing.Size(24, 15)
		Me.LabelControl1.TabIndex = 221
		Me.LabelControl1.Text = "Data"
		'
		'panelUltimo
		'
		Me.panelUltimo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.panelUltimo.Controls.Add(Me.LabelControl1)
		Me.panelUltimo.Controls.Add(Me.ButtonEdit7)
		Me.panelUltimo.Controls.Add(Me.dTData)
		Me.panelUltimo.Location = New System.Drawing.Point(162, 62)
		Me.panelUltimo.Name = "panelUltimo"
		Me.panelUltimo.Size = New System.Drawing.Size(520, 59)
		Me.panelUltimo.TabIndex = 222
		Me.panelUltimo.Visible = False
		'
		'panelCalcolo
		'
		Me.panelCalcolo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.panelCalcolo.Controls.Add(Me.lblInserimento)
		Me.panelCalcolo.Controls.Add(Me.pb1)
		Me.panelCalcolo.Location = New System.Drawing.Point(24, 275)
		Me.panelCalcolo.Name = "panelCalcolo"
		Me.panelCalcolo.Size = New System.Drawing.Size(658, 60)
		Me.panelCalcolo.TabIndex = 223
		Me.panelCalcolo.Visible = False
		'
		'chkDebitiTributari
		'
		Me.chkDebitiTributari.Location = New System.Drawing.Point(24, 198)
		Me.chkDebitiTributari.Name = "chkDebitiTributari"
		Me.chkDebitiTributari.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDebitiTributari.Properties.Appearance.Options.UseFont = True
		Me.chkDebitiTributari.Properties.Caption = "Rateizzazioni Tributarie"
		Me.chkDebitiTributari.Size = New System.Drawing.Size(314, 21)
		Me.chkDebitiTributari.TabIndex = 226
		'
		'chkNuoviFinanziamentiBancari
		'
		Me.chkNuoviFinanziamentiBancari.Location = New System.Drawing.Point(24, 171)
		Me.chkNuoviFinanziamentiBancari.Name = "chkNuoviFinanziamentiBancari"
		Me.chkNuoviFinanziamentiBancari.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkNuoviFinanziamentiBancari.Properties.Appearance.Options.UseFont = True
		Me.chkNuoviFinanziamentiBancari.Properties.Caption = "Finanziamenti Bancari"
		Me.chkNuoviFinanziamentiBancari.Size = New System.Drawing.Size(314, 21)
		Me.chkNuoviFinanziamentiBancari.TabIndex = 225
		'
		'chkPrevisionaliEconomici
		'
		Me.chkPrevisionaliEconomici.Location = New System.Drawing.Point(24, 145)
		Me.chkPrevisionaliEconomici.Name = "chkPrevisionaliEconomici"
		Me.chkPrevisionaliEconomici.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkPrevisionaliEconomici.Properties.Appearance.Options.UseFont = True
		Me.chkPrevisionaliEconomici.Properties.Caption = "Previsionali Economici"
		Me.chkPrevisionaliEconomici.Size = New System.Drawing.Size(314, 21)
		Me.chkPrevisionaliEconomici.TabIndex = 224
		Me.chkPrevisionaliEconomici.Visible = False
		'
		'frmVisBudgetTesoreria
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.ClientSize = New System.Drawing.Size(690, 376)
		Me.ControlBox = False
		Me.Controls.Add(Me.chkDebitiTributari)
		Me.Controls.Add(Me.chkNuoviFinanziamentiBancari)
		Me.Controls.Add(Me.chkPrevisionaliEconomici)
		Me.Controls.Add(Me.panelCalcolo)
		Me.Controls.Add(Me.panelUltimo)
		Me.Controls.Add(Me.LabelControl3)
		Me.Controls.Add(Me.chkRettifiche)
		Me.Controls.Add(Me.SimpleButton3)
		Me.Controls.Add(Me.SimpleButton27)
		Me.Controls.Add(Me.chkUltimoCESP)
		Me.Controls.Add(Me.btnAzienda)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.IconOptions.Image = My.Resources.Resources.stack_of_money_30px
		Me.Name = "frmVisBudgetTesoreria"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "AB3RRTY"
		CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkUltimoCESP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pb1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dTData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dTData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ButtonEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkRettifiche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.panelUltimo, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panelUltimo.ResumeLayout(False)
		Me.panelUltimo.PerformLayout()
		CType(Me.panelCalcolo, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panelCalcolo.ResumeLayout(False)
		Me.panelCalcolo.PerformLayout()
		CType(Me.chkDebitiTributari.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkNuoviFinanziamentiBancari.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkPrevisionaliEconomici.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

	Friend WithEvents btnAzienda As DevExpress.XtraEditors.ButtonEdit
	Friend WithEvents chkUltimoCESP As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents lblInserimento As Label
	Friend WithEvents pb1 As DevExpress.XtraEditors.ProgressBarControl
	Friend WithEvents SimpleButton27 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
	Friend WithEvents ButtonEdit7 As DevExpress.XtraEditors.ButtonEdit
	Friend WithEvents chkRettifiche As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents dTData As DevExpress.XtraEditors.DateEdit
	Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents panelUltimo As DevExpress.XtraEditors.PanelControl
	Friend WithEvents panelCalcolo As DevExpress.XtraEditors.PanelControl
	Friend WithEvents chkDebitiTributari As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents chkNuoviFinanziamentiBancari As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents chkPrevisionaliEconomici As DevExpress.XtraEditors.CheckEdit
End Class
