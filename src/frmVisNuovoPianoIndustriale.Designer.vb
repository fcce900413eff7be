<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisNuovoPianoIndustriale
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVisNuovoPianoIndustriale))
        Me.btnAzienda = New DevExpress.XtraEditors.ButtonEdit()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.chkUltimoCESP = New DevExpress.XtraEditors.CheckEdit()
        Me.panelUltimoCESP1 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkBilancioN1 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelUltimoCESP2 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkBilancioN2 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelCalcolo = New DevExpress.XtraEditors.PanelControl()
        Me.lblInserimento = New DevExpress.XtraEditors.LabelControl()
        Me.pb1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SimpleButton27 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.panelUltimo = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit7 = New DevExpress.XtraEditors.ButtonEdit()
        Me.dTData = New DevExpress.XtraEditors.DateEdit()
        Me.Label16 = New DevExpress.XtraEditors.LabelControl()
        Me.chkRettifiche = New DevExpress.XtraEditors.CheckEdit()
        Me.intAnno = New DevExpress.XtraEditors.CalcEdit()
        Me.Label19 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.chkDebitiTributari = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNuoviFinanziamentiBancari = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDistribuzioneUtili = New DevExpress.XtraEditors.CheckEdit()
        Me.chkApportoSoci = New DevExpress.XtraEditors.CheckEdit()
        Me.chkLeasing = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrevisionaliPatrimoniali = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrevisionaliEconomici = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUltimoCESP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelUltimoCESP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelUltimoCESP1.SuspendLayout()
        CType(Me.ButtonEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBilancioN1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelUltimoCESP2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelUltimoCESP2.SuspendLayout()
        CType(Me.ButtonEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBilancioN2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelCalcolo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelCalcolo.SuspendLayout()
        CType(Me.pb1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelUltimo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelUltimo.SuspendLayout()
        CType(Me.ButtonEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dTData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dTData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRettifiche.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.intAnno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.chkDebitiTributari.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNuoviFinanziamentiBancari.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDistribuzioneUtili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkApportoSoci.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLeasing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrevisionaliPatrimoniali.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'Label1
        '
        Me.Label1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Appearance.Options.UseFont = True
        Me.Label1.Location = New System.Drawing.Point(23, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 15)
        Me.Label1.TabIndex = 197
        Me.Label1.Text = "Azienda"
        '
        'chkUltimoCESP
        '
        Me.chkUltimoCESP.Location = New System.Drawing.Point(12, 12)
        Me.chkUltimoCESP.Name = "chkUltimoCESP"
        Me.chkUltimoCESP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUltimoCESP.Properties.Appearance.Options.UseFont = True
        Me.chkUltimoCESP.Properties.Caption = "Ultimo CE e SP"
        Me.chkUltimoCESP.Size = New System.Drawing.Size(132, 21)
        Me.chkUltimoCESP.TabIndex = 199
        '
        'panelUltimoCESP1
        '
        Me.panelUltimoCESP1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelUltimoCESP1.Controls.Add(Me.ButtonEdit2)
        Me.panelUltimoCESP1.Location = New System.Drawing.Point(150, 44)
        Me.panelUltimoCESP1.Name = "panelUltimoCESP1"
        Me.panelUltimoCESP1.Size = New System.Drawing.Size(521, 31)
        Me.panelUltimoCESP1.TabIndex = 202
        Me.panelUltimoCESP1.Visible = False
        '
        'ButtonEdit2
        '
        Me.ButtonEdit2.Location = New System.Drawing.Point(3, 4)
        Me.ButtonEdit2.Name = "ButtonEdit2"
        Me.ButtonEdit2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit2.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit2.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit2.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit2.Properties.ReadOnly = True
        Me.ButtonEdit2.Size = New System.Drawing.Size(510, 22)
        Me.ButtonEdit2.TabIndex = 199
        '
        'chkBilancioN1
        '
        Me.chkBilancioN1.Location = New System.Drawing.Point(12, 50)
        Me.chkBilancioN1.Name = "chkBilancioN1"
        Me.chkBilancioN1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBilancioN1.Properties.Appearance.Options.UseFont = True
        Me.chkBilancioN1.Properties.Caption = "Bilancio Anno-1"
        Me.chkBilancioN1.Size = New System.Drawing.Size(132, 21)
        Me.chkBilancioN1.TabIndex = 201
        '
        'panelUltimoCESP2
        '
        Me.panelUltimoCESP2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelUltimoCESP2.Controls.Add(Me.ButtonEdit3)
        Me.panelUltimoCESP2.Location = New System.Drawing.Point(150, 84)
        Me.panelUltimoCESP2.Name = "panelUltimoCESP2"
        Me.panelUltimoCESP2.Size = New System.Drawing.Size(521, 31)
        Me.panelUltimoCESP2.TabIndex = 204
        Me.panelUltimoCESP2.Visible = False
        '
        'ButtonEdit3
        '
        Me.ButtonEdit3.Location = New System.Drawing.Point(3, 4)
        Me.ButtonEdit3.Name = "ButtonEdit3"
        Me.ButtonEdit3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit3.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit3.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit3.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit3.Properties.ReadOnly = True
        Me.ButtonEdit3.Size = New System.Drawing.Size(511, 22)
        Me.ButtonEdit3.TabIndex = 199
        '
        'chkBilancioN2
        '
        Me.chkBilancioN2.Location = New System.Drawing.Point(12, 89)
        Me.chkBilancioN2.Name = "chkBilancioN2"
        Me.chkBilancioN2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBilancioN2.Properties.Appearance.Options.UseFont = True
        Me.chkBilancioN2.Properties.Caption = "Bilancio Anno-2"
        Me.chkBilancioN2.Size = New System.Drawing.Size(132, 21)
        Me.chkBilancioN2.TabIndex = 203
        '
        'panelCalcolo
        '
        Me.panelCalcolo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelCalcolo.Controls.Add(Me.lblInserimento)
        Me.panelCalcolo.Controls.Add(Me.pb1)
        Me.panelCalcolo.Location = New System.Drawing.Point(24, 358)
        Me.panelCalcolo.Name = "panelCalcolo"
        Me.panelCalcolo.Size = New System.Drawing.Size(659, 53)
        Me.panelCalcolo.TabIndex = 211
        Me.panelCalcolo.Visible = False
        '
        'lblInserimento
        '
        Me.lblInserimento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInserimento.Appearance.Options.UseFont = True
        Me.lblInserimento.Location = New System.Drawing.Point(6, 6)
        Me.lblInserimento.Name = "lblInserimento"
        Me.lblInserimento.Size = New System.Drawing.Size(0, 15)
        Me.lblInserimento.TabIndex = 211
        '
        'pb1
        '
        Me.pb1.Location = New System.Drawing.Point(3, 34)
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
        Me.SimpleButton27.Location = New System.Drawing.Point(572, 326)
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
        Me.SimpleButton3.Location = New System.Drawing.Point(572, 421)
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
        'panelUltimo
        '
        Me.panelUltimo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelUltimo.Controls.Add(Me.ButtonEdit7)
        Me.panelUltimo.Location = New System.Drawing.Point(150, 5)
        Me.panelUltimo.Name = "panelUltimo"
        Me.panelUltimo.Size = New System.Drawing.Size(521, 31)
        Me.panelUltimo.TabIndex = 214
        Me.panelUltimo.Visible = False
        '
        'ButtonEdit7
        '
        Me.ButtonEdit7.Location = New System.Drawing.Point(3, 6)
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
        'dTData
        '
        Me.dTData.EditValue = New Date(2013, 2, 18, 0, 0, 0, 0)
        Me.dTData.Enabled = False
        Me.dTData.EnterMoveNextControl = True
        Me.dTData.Location = New System.Drawing.Point(304, 53)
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
        Me.dTData.Properties.ReadOnly = True
        Me.dTData.Size = New System.Drawing.Size(103, 22)
        Me.dTData.TabIndex = 203
        '
        'Label16
        '
        Me.Label16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Appearance.Options.UseFont = True
        Me.Label16.Location = New System.Drawing.Point(258, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 15)
        Me.Label16.TabIndex = 202
        Me.Label16.Text = "Data"
        '
        'chkRettifiche
        '
        Me.chkRettifiche.Location = New System.Drawing.Point(153, 131)
        Me.chkRettifiche.Name = "chkRettifiche"
        Me.chkRettifiche.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRettifiche.Properties.Appearance.Options.UseFont = True
        Me.chkRettifiche.Properties.Caption = "Escludi i dati delle rettifiche"
        Me.chkRettifiche.Size = New System.Drawing.Size(251, 21)
        Me.chkRettifiche.TabIndex = 215
        '
        'intAnno
        '
        Me.intAnno.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.intAnno.EnterMoveNextControl = True
        Me.intAnno.Location = New System.Drawing.Point(165, 53)
        Me.intAnno.Name = "intAnno"
        Me.intAnno.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.intAnno.Properties.Appearance.Options.UseFont = True
        Me.intAnno.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.intAnno.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.intAnno.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.intAnno.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.intAnno.Properties.AppearanceFocused.Options.UseFont = True
        Me.intAnno.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.intAnno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.intAnno.Properties.EditFormat.FormatString = "n0"
        Me.intAnno.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intAnno.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.intAnno.Properties.MaskSettings.Set("mask", "n0")
        Me.intAnno.Properties.NullText = "0"
        Me.intAnno.Properties.Precision = 0
        Me.intAnno.Properties.ReadOnly = True
        Me.intAnno.Size = New System.Drawing.Size(71, 22)
        Me.intAnno.TabIndex = 217
        '
        'Label19
        '
        Me.Label19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Appearance.Options.UseFont = True
        Me.Label19.Location = New System.Drawing.Point(24, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(112, 15)
        Me.Label19.TabIndex = 216
        Me.Label19.Text = "Anno di elaborazione"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 88)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(676, 232)
        Me.XtraTabControl1.TabIndex = 218
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.chkUltimoCESP)
        Me.XtraTabPage1.Controls.Add(Me.panelUltimo)
        Me.XtraTabPage1.Controls.Add(Me.chkBilancioN1)
        Me.XtraTabPage1.Controls.Add(Me.chkRettifiche)
        Me.XtraTabPage1.Controls.Add(Me.panelUltimoCESP1)
        Me.XtraTabPage1.Controls.Add(Me.chkBilancioN2)
        Me.XtraTabPage1.Controls.Add(Me.panelUltimoCESP2)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(674, 203)
        Me.XtraTabPage1.Text = "Consuntivo"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.chkDebitiTributari)
        Me.XtraTabPage2.Controls.Add(Me.chkNuoviFinanziamentiBancari)
        Me.XtraTabPage2.Controls.Add(Me.chkDistribuzioneUtili)
        Me.XtraTabPage2.Controls.Add(Me.chkApportoSoci)
        Me.XtraTabPage2.Controls.Add(Me.chkLeasing)
        Me.XtraTabPage2.Controls.Add(Me.chkPrevisionaliPatrimoniali)
        Me.XtraTabPage2.Controls.Add(Me.chkPrevisionaliEconomici)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(674, 203)
        Me.XtraTabPage2.Text = "Previsionale"
        '
        'chkDebitiTributari
        '
        Me.chkDebitiTributari.Location = New System.Drawing.Point(13, 93)
        Me.chkDebitiTributari.Name = "chkDebitiTributari"
        Me.chkDebitiTributari.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDebitiTributari.Properties.Appearance.Options.UseFont = True
        Me.chkDebitiTributari.Properties.Caption = "Rateizzazioni Tributarie"
        Me.chkDebitiTributari.Size = New System.Drawing.Size(314, 21)
        Me.chkDebitiTributari.TabIndex = 229
        '
        'chkNuoviFinanziamentiBancari
        '
        Me.chkNuoviFinanziamentiBancari.Location = New System.Drawing.Point(13, 66)
        Me.chkNuoviFinanziamentiBancari.Name = "chkNuoviFinanziamentiBancari"
        Me.chkNuoviFinanziamentiBancari.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNuoviFinanziamentiBancari.Properties.Appearance.Options.UseFont = True
        Me.chkNuoviFinanziamentiBancari.Properties.Caption = "Finanziamenti Bancari"
        Me.chkNuoviFinanziamentiBancari.Size = New System.Drawing.Size(314, 21)
        Me.chkNuoviFinanziamentiBancari.TabIndex = 228
        '
        'chkDistribuzioneUtili
        '
        Me.chkDistribuzioneUtili.Enabled = False
        Me.chkDistribuzioneUtili.Location = New System.Drawing.Point(14, 174)
        Me.chkDistribuzioneUtili.Name = "chkDistribuzioneUtili"
        Me.chkDistribuzioneUtili.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDistribuzioneUtili.Properties.Appearance.Options.UseFont = True
        Me.chkDistribuzioneUtili.Properties.Caption = "Distribuzione Utili"
        Me.chkDistribuzioneUtili.Size = New System.Drawing.Size(314, 21)
        Me.chkDistribuzioneUtili.TabIndex = 227
        '
        'chkApportoSoci
        '
        Me.chkApportoSoci.Enabled = False
        Me.chkApportoSoci.Location = New System.Drawing.Point(14, 147)
        Me.chkApportoSoci.Name = "chkApportoSoci"
        Me.chkApportoSoci.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkApportoSoci.Properties.Appearance.Options.UseFont = True
        Me.chkApportoSoci.Properties.Caption = "Apporto Soci"
        Me.chkApportoSoci.Size = New System.Drawing.Size(314, 21)
        Me.chkApportoSoci.TabIndex = 226
        '
        'chkLeasing
        '
        Me.chkLeasing.Enabled = False
        Me.chkLeasing.Location = New System.Drawing.Point(14, 120)
        Me.chkLeasing.Name = "chkLeasing"
        Me.chkLeasing.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLeasing.Properties.Appearance.Options.UseFont = True
        Me.chkLeasing.Properties.Caption = "Leasing"
        Me.chkLeasing.Size = New System.Drawing.Size(314, 21)
        Me.chkLeasing.TabIndex = 225
        '
        'chkPrevisionaliPatrimoniali
        '
        Me.chkPrevisionaliPatrimoniali.Enabled = False
        Me.chkPrevisionaliPatrimoniali.Location = New System.Drawing.Point(12, 39)
        Me.chkPrevisionaliPatrimoniali.Name = "chkPrevisionaliPatrimoniali"
        Me.chkPrevisionaliPatrimoniali.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrevisionaliPatrimoniali.Properties.Appearance.Options.UseFont = True
        Me.chkPrevisionaliPatrimoniali.Properties.Caption = "Previsionali Patrimoniali"
        Me.chkPrevisionaliPatrimoniali.Size = New System.Drawing.Size(314, 21)
        Me.chkPrevisionaliPatrimoniali.TabIndex = 223
        '
        'chkPrevisionaliEconomici
        '
        Me.chkPrevisionaliEconomici.Location = New System.Drawing.Point(12, 12)
        Me.chkPrevisionaliEconomici.Name = "chkPrevisionaliEconomici"
        Me.chkPrevisionaliEconomici.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrevisionaliEconomici.Properties.Appearance.Options.UseFont = True
        Me.chkPrevisionaliEconomici.Properties.Caption = "Previsionali Economici"
        Me.chkPrevisionaliEconomici.Size = New System.Drawing.Size(314, 21)
        Me.chkPrevisionaliEconomici.TabIndex = 222
        '
        'frmVisNuovoPianoIndustriale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(695, 462)
        Me.ControlBox = False
        Me.Controls.Add(Me.dTData)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.intAnno)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton27)
        Me.Controls.Add(Me.panelCalcolo)
        Me.Controls.Add(Me.btnAzienda)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.Image = My.Resources.Resources.stack_of_money_30px
        Me.Name = "frmVisNuovoPianoIndustriale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ALMGHI"
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUltimoCESP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelUltimoCESP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelUltimoCESP1.ResumeLayout(False)
        CType(Me.ButtonEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBilancioN1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelUltimoCESP2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelUltimoCESP2.ResumeLayout(False)
        CType(Me.ButtonEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBilancioN2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelCalcolo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelCalcolo.ResumeLayout(False)
        Me.panelCalcolo.PerformLayout()
        CType(Me.pb1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelUltimo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelUltimo.ResumeLayout(False)
        CType(Me.ButtonEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dTData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dTData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRettifiche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.intAnno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.chkDebitiTributari.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNuoviFinanziamentiBancari.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDistribuzioneUtili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkApportoSoci.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLeasing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrevisionaliPatrimoniali.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrevisionaliEconomici.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnAzienda As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkUltimoCESP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkBilancioN1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkBilancioN2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pb1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SimpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ButtonEdit7 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkRettifiche As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents intAnno As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents dTData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents chkDistribuzioneUtili As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkApportoSoci As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkLeasing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrevisionaliPatrimoniali As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrevisionaliEconomici As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDebitiTributari As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNuoviFinanziamentiBancari As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents panelUltimoCESP1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimoCESP2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelCalcolo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInserimento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents panelUltimo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label16 As DevExpress.XtraEditors.LabelControl
End Class
