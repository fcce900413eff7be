<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisCheckupCommessa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVisCheckupCommessa))
        Me.btnAzienda = New DevExpress.XtraEditors.ButtonEdit()
        Me.panelCalcolo = New DevExpress.XtraEditors.PanelControl()
        Me.lblInserimento = New System.Windows.Forms.Label()
        Me.pb1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SimpleButton27 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.intAnno = New DevExpress.XtraEditors.CalcEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.chkReportCESP = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelBudget = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit6 = New DevExpress.XtraEditors.ButtonEdit()
        Me.panelUltimoCESP4 = New DevExpress.XtraEditors.PanelControl()
        Me.RadioAnno4 = New DevExpress.XtraEditors.RadioGroup()
        Me.ButtonEdit5 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkBilancioN4 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelUltimoCESP3 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit4 = New DevExpress.XtraEditors.ButtonEdit()
        Me.RadioAnno3 = New DevExpress.XtraEditors.RadioGroup()
        Me.chkRettifiche = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBilancioN3 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelUltimoCESP2 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit7 = New DevExpress.XtraEditors.ButtonEdit()
        Me.RadioAnno2 = New DevExpress.XtraEditors.RadioGroup()
        Me.chkBilancioN2 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelUltimoCESP1 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.RadioAnno1 = New DevExpress.XtraEditors.RadioGroup()
        Me.chkBilancioN1 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelUltimo = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit8 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkUltimoCESP = New DevExpress.XtraEditors.CheckEdit()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.chkDebitiTributari = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDistribuzioneUtili = New DevExpress.XtraEditors.CheckEdit()
        Me.chkApportoSoci = New DevExpress.XtraEditors.CheckEdit()
        Me.chkLeasing = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNuoviFinanziamentiBancari = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrevisionaliPatrimoniali = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrevisionaliEconomici = New DevExpress.XtraEditors.CheckEdit()
        Me.dtData = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelCalcolo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelCalcolo.SuspendLayout()
        CType(Me.pb1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.intAnno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.chkReportCESP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelBudget, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelBudget.SuspendLayout()
        CType(Me.ButtonEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelUltimoCESP4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelUltimoCESP4.SuspendLayout()
        CType(Me.RadioAnno4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBilancioN4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelUltimoCESP3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelUltimoCESP3.SuspendLayout()
        CType(Me.ButtonEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioAnno3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRettifiche.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBilancioN3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelUltimoCESP2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelUltimoCESP2.SuspendLayout()
        CType(Me.ButtonEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioAnno2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBilancioN2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelUltimoCESP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelUltimoCESP1.SuspendLayout()
        CType(Me.ButtonEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioAnno1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBilancioN1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelUltimo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelUltimo.SuspendLayout()
        CType(Me.ButtonEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUltimoCESP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.chkDebitiTributari.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDistribuzioneUtili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkApportoSoci.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLeasing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNuoviFinanziamentiBancari.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrevisionaliPatrimoniali.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrevisionaliEconomici.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'panelCalcolo
        '
        Me.panelCalcolo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelCalcolo.Controls.Add(Me.lblInserimento)
        Me.panelCalcolo.Controls.Add(Me.pb1)
        Me.panelCalcolo.Location = New System.Drawing.Point(30, 502)
        Me.panelCalcolo.Name = "panelCalcolo"
        Me.panelCalcolo.Size = New System.Drawing.Size(659, 53)
        Me.panelCalcolo.TabIndex = 211
        Me.panelCalcolo.Visible = False
        '
        'lblInserimento
        '
        Me.lblInserimento.AutoSize = True
        Me.lblInserimento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.SimpleButton27.Location = New System.Drawing.Point(580, 468)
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
        Me.SimpleButton3.Location = New System.Drawing.Point(580, 575)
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
        'intAnno
        '
        Me.intAnno.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.intAnno.EnterMoveNextControl = True
        Me.intAnno.Location = New System.Drawing.Point(165, 44)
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
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(17, 85)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(680, 377)
        Me.XtraTabControl1.TabIndex = 218
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.chkReportCESP)
        Me.XtraTabPage1.Controls.Add(Me.CheckEdit1)
        Me.XtraTabPage1.Controls.Add(Me.panelBudget)
        Me.XtraTabPage1.Controls.Add(Me.panelUltimoCESP4)
        Me.XtraTabPage1.Controls.Add(Me.chkBilancioN4)
        Me.XtraTabPage1.Controls.Add(Me.panelUltimoCESP3)
        Me.XtraTabPage1.Controls.Add(Me.chkRettifiche)
        Me.XtraTabPage1.Controls.Add(Me.chkBilancioN3)
        Me.XtraTabPage1.Controls.Add(Me.panelUltimoCESP2)
        Me.XtraTabPage1.Controls.Add(Me.chkBilancioN2)
        Me.XtraTabPage1.Controls.Add(Me.panelUltimoCESP1)
        Me.XtraTabPage1.Controls.Add(Me.chkBilancioN1)
        Me.XtraTabPage1.Controls.Add(Me.panelUltimo)
        Me.XtraTabPage1.Controls.Add(Me.chkUltimoCESP)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(678, 348)
        Me.XtraTabPage1.Text = "Consuntivo"
        '
        'chkReportCESP
        '
        Me.chkReportCESP.Location = New System.Drawing.Point(12, 231)
        Me.chkReportCESP.Name = "chkReportCESP"
        Me.chkReportCESP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReportCESP.Properties.Appearance.Options.UseFont = True
        Me.chkReportCESP.Properties.Caption = "Esporta report importazione CE e SP"
        Me.chkReportCESP.Size = New System.Drawing.Size(262, 21)
        Me.chkReportCESP.TabIndex = 216
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(13, 309)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit1.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit1.Properties.Caption = "Budget"
        Me.CheckEdit1.Size = New System.Drawing.Size(132, 21)
        Me.CheckEdit1.TabIndex = 227
        '
        'panelBudget
        '
        Me.panelBudget.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelBudget.Controls.Add(Me.ButtonEdit6)
        Me.panelBudget.Location = New System.Drawing.Point(152, 306)
        Me.panelBudget.Name = "panelBudget"
        Me.panelBudget.Size = New System.Drawing.Size(521, 31)
        Me.panelBudget.TabIndex = 226
        Me.panelBudget.Visible = False
        '
        'ButtonEdit6
        '
        Me.ButtonEdit6.Location = New System.Drawing.Point(3, 4)
        Me.ButtonEdit6.Name = "ButtonEdit6"
        Me.ButtonEdit6.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit6.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit6.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit6.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit6.Properties.ReadOnly = True
        Me.ButtonEdit6.Size = New System.Drawing.Size(511, 22)
        Me.ButtonEdit6.TabIndex = 199
        '
        'panelUltimoCESP4
        '
        Me.panelUltimoCESP4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelUltimoCESP4.Controls.Add(Me.RadioAnno4)
        Me.panelUltimoCESP4.Controls.Add(Me.ButtonEdit5)
        Me.panelUltimoCESP4.Location = New System.Drawing.Point(150, 185)
        Me.panelUltimoCESP4.Name = "panelUltimoCESP4"
        Me.panelUltimoCESP4.Size = New System.Drawing.Size(521, 41)
        Me.panelUltimoCESP4.TabIndex = 224
        Me.panelUltimoCESP4.Visible = False
        '
        'RadioAnno4
        '
        Me.RadioAnno4.Location = New System.Drawing.Point(3, 3)
        Me.RadioAnno4.Name = "RadioAnno4"
        Me.RadioAnno4.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioAnno4.Properties.Appearance.Options.UseBackColor = True
        Me.RadioAnno4.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "BPE"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "XBRL")})
        Me.RadioAnno4.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.RadioAnno4.Size = New System.Drawing.Size(119, 36)
        Me.RadioAnno4.TabIndex = 220
        '
        'ButtonEdit5
        '
        Me.ButtonEdit5.Location = New System.Drawing.Point(127, 11)
        Me.ButtonEdit5.Name = "ButtonEdit5"
        Me.ButtonEdit5.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit5.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit5.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit5.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit5.Properties.ReadOnly = True
        Me.ButtonEdit5.Size = New System.Drawing.Size(387, 22)
        Me.ButtonEdit5.TabIndex = 199
        '
        'chkBilancioN4
        '
        Me.chkBilancioN4.Location = New System.Drawing.Point(12, 195)
        Me.chkBilancioN4.Name = "chkBilancioN4"
        Me.chkBilancioN4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBilancioN4.Properties.Appearance.Options.UseFont = True
        Me.chkBilancioN4.Properties.Caption = "Bilancio Anno-4"
        Me.chkBilancioN4.Size = New System.Drawing.Size(132, 21)
        Me.chkBilancioN4.TabIndex = 223
        '
        'panelUltimoCESP3
        '
        Me.panelUltimoCESP3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelUltimoCESP3.Controls.Add(Me.ButtonEdit4)
        Me.panelUltimoCESP3.Controls.Add(Me.RadioAnno3)
        Me.panelUltimoCESP3.Location = New System.Drawing.Point(151, 141)
        Me.panelUltimoCESP3.Name = "panelUltimoCESP3"
        Me.panelUltimoCESP3.Size = New System.Drawing.Size(521, 41)
        Me.panelUltimoCESP3.TabIndex = 222
        Me.panelUltimoCESP3.Visible = False
        '
        'ButtonEdit4
        '
        Me.ButtonEdit4.Location = New System.Drawing.Point(127, 10)
        Me.ButtonEdit4.Name = "ButtonEdit4"
        Me.ButtonEdit4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit4.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit4.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit4.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit4.Properties.ReadOnly = True
        Me.ButtonEdit4.Size = New System.Drawing.Size(387, 22)
        Me.ButtonEdit4.TabIndex = 199
        '
        'RadioAnno3
        '
        Me.RadioAnno3.Location = New System.Drawing.Point(3, 2)
        Me.RadioAnno3.Name = "RadioAnno3"
        Me.RadioAnno3.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioAnno3.Properties.Appearance.Options.UseBackColor = True
        Me.RadioAnno3.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "BPE"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "XBRL")})
        Me.RadioAnno3.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.RadioAnno3.Size = New System.Drawing.Size(119, 36)
        Me.RadioAnno3.TabIndex = 219
        '
        'chkRettifiche
        '
        Me.chkRettifiche.Location = New System.Drawing.Point(12, 266)
        Me.chkRettifiche.Name = "chkRettifiche"
        Me.chkRettifiche.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRettifiche.Properties.Appearance.Options.UseFont = True
        Me.chkRettifiche.Properties.Caption = "Escludi i dati delle rettifiche"
        Me.chkRettifiche.Size = New System.Drawing.Size(251, 21)
        Me.chkRettifiche.TabIndex = 215
        '
        'chkBilancioN3
        '
        Me.chkBilancioN3.Location = New System.Drawing.Point(12, 150)
        Me.chkBilancioN3.Name = "chkBilancioN3"
        Me.chkBilancioN3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBilancioN3.Properties.Appearance.Options.UseFont = True
        Me.chkBilancioN3.Properties.Caption = "Bilancio Anno-3"
        Me.chkBilancioN3.Size = New System.Drawing.Size(132, 21)
        Me.chkBilancioN3.TabIndex = 221
        '
        'panelUltimoCESP2
        '
        Me.panelUltimoCESP2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelUltimoCESP2.Controls.Add(Me.ButtonEdit7)
        Me.panelUltimoCESP2.Controls.Add(Me.RadioAnno2)
        Me.panelUltimoCESP2.Location = New System.Drawing.Point(151, 96)
        Me.panelUltimoCESP2.Name = "panelUltimoCESP2"
        Me.panelUltimoCESP2.Size = New System.Drawing.Size(521, 41)
        Me.panelUltimoCESP2.TabIndex = 220
        Me.panelUltimoCESP2.Visible = False
        '
        'ButtonEdit7
        '
        Me.ButtonEdit7.Location = New System.Drawing.Point(127, 8)
        Me.ButtonEdit7.Name = "ButtonEdit7"
        Me.ButtonEdit7.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit7.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit7.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit7.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit7.Properties.ReadOnly = True
        Me.ButtonEdit7.Size = New System.Drawing.Size(387, 22)
        Me.ButtonEdit7.TabIndex = 199
        '
        'RadioAnno2
        '
        Me.RadioAnno2.Location = New System.Drawing.Point(2, 2)
        Me.RadioAnno2.Name = "RadioAnno2"
        Me.RadioAnno2.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioAnno2.Properties.Appearance.Options.UseBackColor = True
        Me.RadioAnno2.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "BPE"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "XBRL")})
        Me.RadioAnno2.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.RadioAnno2.Size = New System.Drawing.Size(119, 36)
        Me.RadioAnno2.TabIndex = 218
        '
        'chkBilancioN2
        '
        Me.chkBilancioN2.Location = New System.Drawing.Point(12, 105)
        Me.chkBilancioN2.Name = "chkBilancioN2"
        Me.chkBilancioN2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBilancioN2.Properties.Appearance.Options.UseFont = True
        Me.chkBilancioN2.Properties.Caption = "Bilancio Anno-2"
        Me.chkBilancioN2.Size = New System.Drawing.Size(132, 21)
        Me.chkBilancioN2.TabIndex = 219
        '
        'panelUltimoCESP1
        '
        Me.panelUltimoCESP1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelUltimoCESP1.Controls.Add(Me.ButtonEdit2)
        Me.panelUltimoCESP1.Controls.Add(Me.RadioAnno1)
        Me.panelUltimoCESP1.Location = New System.Drawing.Point(150, 49)
        Me.panelUltimoCESP1.Name = "panelUltimoCESP1"
        Me.panelUltimoCESP1.Size = New System.Drawing.Size(521, 43)
        Me.panelUltimoCESP1.TabIndex = 218
        Me.panelUltimoCESP1.Visible = False
        '
        'ButtonEdit2
        '
        Me.ButtonEdit2.Location = New System.Drawing.Point(127, 12)
        Me.ButtonEdit2.Name = "ButtonEdit2"
        Me.ButtonEdit2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit2.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit2.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit2.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit2.Properties.ReadOnly = True
        Me.ButtonEdit2.Size = New System.Drawing.Size(387, 22)
        Me.ButtonEdit2.TabIndex = 199
        '
        'RadioAnno1
        '
        Me.RadioAnno1.Location = New System.Drawing.Point(3, 4)
        Me.RadioAnno1.Name = "RadioAnno1"
        Me.RadioAnno1.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioAnno1.Properties.Appearance.Options.UseBackColor = True
        Me.RadioAnno1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "BPE"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "XBRL")})
        Me.RadioAnno1.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.RadioAnno1.Size = New System.Drawing.Size(119, 35)
        Me.RadioAnno1.TabIndex = 200
        '
        'chkBilancioN1
        '
        Me.chkBilancioN1.Location = New System.Drawing.Point(12, 60)
        Me.chkBilancioN1.Name = "chkBilancioN1"
        Me.chkBilancioN1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBilancioN1.Properties.Appearance.Options.UseFont = True
        Me.chkBilancioN1.Properties.Caption = "Bilancio Anno-1"
        Me.chkBilancioN1.Size = New System.Drawing.Size(132, 21)
        Me.chkBilancioN1.TabIndex = 217
        '
        'panelUltimo
        '
        Me.panelUltimo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelUltimo.Controls.Add(Me.ButtonEdit8)
        Me.panelUltimo.Location = New System.Drawing.Point(150, 11)
        Me.panelUltimo.Name = "panelUltimo"
        Me.panelUltimo.Size = New System.Drawing.Size(521, 34)
        Me.panelUltimo.TabIndex = 216
        Me.panelUltimo.Visible = False
        '
        'ButtonEdit8
        '
        Me.ButtonEdit8.Location = New System.Drawing.Point(3, 5)
        Me.ButtonEdit8.Name = "ButtonEdit8"
        Me.ButtonEdit8.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit8.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit8.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit8.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit8.Properties.ReadOnly = True
        Me.ButtonEdit8.Size = New System.Drawing.Size(511, 22)
        Me.ButtonEdit8.TabIndex = 199
        '
        'chkUltimoCESP
        '
        Me.chkUltimoCESP.Location = New System.Drawing.Point(12, 15)
        Me.chkUltimoCESP.Name = "chkUltimoCESP"
        Me.chkUltimoCESP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUltimoCESP.Properties.Appearance.Options.UseFont = True
        Me.chkUltimoCESP.Properties.Caption = "Ultimo CE e SP"
        Me.chkUltimoCESP.Size = New System.Drawing.Size(132, 21)
        Me.chkUltimoCESP.TabIndex = 215
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.chkDebitiTributari)
        Me.XtraTabPage2.Controls.Add(Me.chkDistribuzioneUtili)
        Me.XtraTabPage2.Controls.Add(Me.chkApportoSoci)
        Me.XtraTabPage2.Controls.Add(Me.chkLeasing)
        Me.XtraTabPage2.Controls.Add(Me.chkNuoviFinanziamentiBancari)
        Me.XtraTabPage2.Controls.Add(Me.chkPrevisionaliPatrimoniali)
        Me.XtraTabPage2.Controls.Add(Me.chkPrevisionaliEconomici)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(678, 348)
        Me.XtraTabPage2.Text = "Previsionale"
        '
        'chkDebitiTributari
        '
        Me.chkDebitiTributari.Location = New System.Drawing.Point(12, 95)
        Me.chkDebitiTributari.Name = "chkDebitiTributari"
        Me.chkDebitiTributari.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDebitiTributari.Properties.Appearance.Options.UseFont = True
        Me.chkDebitiTributari.Properties.Caption = "Rateizzazioni Tributarie"
        Me.chkDebitiTributari.Size = New System.Drawing.Size(314, 21)
        Me.chkDebitiTributari.TabIndex = 222
        '
        'chkDistribuzioneUtili
        '
        Me.chkDistribuzioneUtili.Enabled = False
        Me.chkDistribuzioneUtili.Location = New System.Drawing.Point(12, 176)
        Me.chkDistribuzioneUtili.Name = "chkDistribuzioneUtili"
        Me.chkDistribuzioneUtili.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDistribuzioneUtili.Properties.Appearance.Options.UseFont = True
        Me.chkDistribuzioneUtili.Properties.Caption = "Distribuzione Utili"
        Me.chkDistribuzioneUtili.Size = New System.Drawing.Size(314, 21)
        Me.chkDistribuzioneUtili.TabIndex = 221
        '
        'chkApportoSoci
        '
        Me.chkApportoSoci.Enabled = False
        Me.chkApportoSoci.Location = New System.Drawing.Point(12, 149)
        Me.chkApportoSoci.Name = "chkApportoSoci"
        Me.chkApportoSoci.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkApportoSoci.Properties.Appearance.Options.UseFont = True
        Me.chkApportoSoci.Properties.Caption = "Apporto Soci"
        Me.chkApportoSoci.Size = New System.Drawing.Size(314, 21)
        Me.chkApportoSoci.TabIndex = 220
        '
        'chkLeasing
        '
        Me.chkLeasing.Enabled = False
        Me.chkLeasing.Location = New System.Drawing.Point(12, 122)
        Me.chkLeasing.Name = "chkLeasing"
        Me.chkLeasing.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLeasing.Properties.Appearance.Options.UseFont = True
        Me.chkLeasing.Properties.Caption = "Leasing"
        Me.chkLeasing.Size = New System.Drawing.Size(314, 21)
        Me.chkLeasing.TabIndex = 219
        '
        'chkNuoviFinanziamentiBancari
        '
        Me.chkNuoviFinanziamentiBancari.Location = New System.Drawing.Point(12, 68)
        Me.chkNuoviFinanziamentiBancari.Name = "chkNuoviFinanziamentiBancari"
        Me.chkNuoviFinanziamentiBancari.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNuoviFinanziamentiBancari.Properties.Appearance.Options.UseFont = True
        Me.chkNuoviFinanziamentiBancari.Properties.Caption = "Finanziamenti Bancari"
        Me.chkNuoviFinanziamentiBancari.Size = New System.Drawing.Size(314, 21)
        Me.chkNuoviFinanziamentiBancari.TabIndex = 218
        '
        'chkPrevisionaliPatrimoniali
        '
        Me.chkPrevisionaliPatrimoniali.Enabled = False
        Me.chkPrevisionaliPatrimoniali.Location = New System.Drawing.Point(12, 41)
        Me.chkPrevisionaliPatrimoniali.Name = "chkPrevisionaliPatrimoniali"
        Me.chkPrevisionaliPatrimoniali.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrevisionaliPatrimoniali.Properties.Appearance.Options.UseFont = True
        Me.chkPrevisionaliPatrimoniali.Properties.Caption = "Previsionali Patrimoniali"
        Me.chkPrevisionaliPatrimoniali.Size = New System.Drawing.Size(314, 21)
        Me.chkPrevisionaliPatrimoniali.TabIndex = 217
        '
        'chkPrevisionaliEconomici
        '
        Me.chkPrevisionaliEconomici.Location = New System.Drawing.Point(12, 14)
        Me.chkPrevisionaliEconomici.Name = "chkPrevisionaliEconomici"
        Me.chkPrevisionaliEconomici.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrevisionaliEconomici.Properties.Appearance.Options.UseFont = True
        Me.chkPrevisionaliEconomici.Properties.Caption = "Previsionali Economici"
        Me.chkPrevisionaliEconomici.Size = New System.Drawing.Size(314, 21)
        Me.chkPrevisionaliEconomici.TabIndex = 216
        '
        'dtData
        '
        Me.dtData.EditValue = New Date(2013, 2, 18, 0, 0, 0, 0)
        Me.dtData.EnterMoveNextControl = True
        Me.dtData.Location = New System.Drawing.Point(296, 44)
        Me.dtData.Name = "dtData"
        Me.dtData.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtData.Properties.Appearance.Options.UseFont = True
        Me.dtData.Properties.Appearance.Options.UseTextOptions = True
        Me.dtData.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtData.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dtData.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtData.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.dtData.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtData.Properties.AppearanceFocused.Options.UseFont = True
        Me.dtData.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.dtData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtData.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtData.Properties.ReadOnly = True
        Me.dtData.Size = New System.Drawing.Size(104, 22)
        Me.dtData.TabIndex = 220
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(27, 15)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl3.TabIndex = 223
        Me.LabelControl3.Text = "Azienda"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(27, 47)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(112, 15)
        Me.LabelControl1.TabIndex = 224
        Me.LabelControl1.Text = "Anno di elaborazione"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(250, 47)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(24, 15)
        Me.LabelControl2.TabIndex = 225
        Me.LabelControl2.Text = "Data"
        '
        'frmVisCheckupCommessa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(703, 614)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.dtData)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.intAnno)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton27)
        Me.Controls.Add(Me.panelCalcolo)
        Me.Controls.Add(Me.btnAzienda)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.Image = My.Resources.Resources.stack_of_money_30px
        Me.Name = "frmVisCheckupCommessa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AFHDYRR"
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelCalcolo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelCalcolo.ResumeLayout(False)
        Me.panelCalcolo.PerformLayout()
        CType(Me.pb1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.intAnno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.chkReportCESP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelBudget, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelBudget.ResumeLayout(False)
        CType(Me.ButtonEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelUltimoCESP4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelUltimoCESP4.ResumeLayout(False)
        CType(Me.RadioAnno4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBilancioN4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelUltimoCESP3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelUltimoCESP3.ResumeLayout(False)
        CType(Me.ButtonEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioAnno3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRettifiche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBilancioN3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelUltimoCESP2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelUltimoCESP2.ResumeLayout(False)
        CType(Me.ButtonEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioAnno2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBilancioN2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelUltimoCESP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelUltimoCESP1.ResumeLayout(False)
        CType(Me.ButtonEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioAnno1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBilancioN1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelUltimo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelUltimo.ResumeLayout(False)
        CType(Me.ButtonEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUltimoCESP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.chkDebitiTributari.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDistribuzioneUtili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkApportoSoci.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLeasing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNuoviFinanziamentiBancari.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrevisionaliPatrimoniali.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrevisionaliEconomici.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAzienda As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblInserimento As Label
    Friend WithEvents pb1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SimpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents intAnno As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ButtonEdit8 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkUltimoCESP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ButtonEdit2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents RadioAnno1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents chkBilancioN1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit7 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents RadioAnno2 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents chkBilancioN2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit4 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents RadioAnno3 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents chkBilancioN3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RadioAnno4 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ButtonEdit5 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkBilancioN4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit6 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkRettifiche As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrevisionaliPatrimoniali As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrevisionaliEconomici As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNuoviFinanziamentiBancari As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkLeasing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDistribuzioneUtili As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkApportoSoci As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkDebitiTributari As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReportCESP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents panelCalcolo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimoCESP1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimoCESP2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimoCESP3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimoCESP4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelBudget As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
