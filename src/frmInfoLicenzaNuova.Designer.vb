<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfoLicenzaNuova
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfoLicenzaNuova))
        Me.lblLicenza = New DevExpress.XtraEditors.LabelControl()
        Me.lblVersione = New DevExpress.XtraEditors.LabelControl()
        Me.labelSoftware = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.chkPianoOro = New DevExpress.XtraEditors.CheckEdit()
        Me.chkValutazione = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPianoIndustriale = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBudget = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSemplificata = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCheckUp = New DevExpress.XtraEditors.CheckEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelSviluppatore = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.panelTS = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGiorni = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDataScadenza = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHWID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSerialNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOwner = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.chkPianoDeiConti = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBilancioAbbreviato = New DevExpress.XtraEditors.CheckEdit()
        Me.chkConsolidato = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMonitoraggio = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPianoOro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkValutazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPianoIndustriale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBudget.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSemplificata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCheckUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelSviluppatore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelTS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGiorni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataScadenza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHWID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSerialNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOwner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.chkPianoDeiConti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBilancioAbbreviato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConsolidato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitoraggio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblLicenza
        '
        Me.lblLicenza.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblLicenza.Appearance.Options.UseFont = True
        Me.lblLicenza.Location = New System.Drawing.Point(143, 160)
        Me.lblLicenza.Name = "lblLicenza"
        Me.lblLicenza.Size = New System.Drawing.Size(41, 15)
        Me.lblLicenza.TabIndex = 245
        Me.lblLicenza.Text = "Licenza"
        '
        'lblVersione
        '
        Me.lblVersione.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblVersione.Appearance.Options.UseFont = True
        Me.lblVersione.Location = New System.Drawing.Point(143, 131)
        Me.lblVersione.Name = "lblVersione"
        Me.lblVersione.Size = New System.Drawing.Size(44, 15)
        Me.lblVersione.TabIndex = 244
        Me.lblVersione.Text = "versione"
        '
        'labelSoftware
        '
        Me.labelSoftware.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelSoftware.Appearance.Options.UseFont = True
        Me.labelSoftware.Location = New System.Drawing.Point(7, 126)
        Me.labelSoftware.Name = "labelSoftware"
        Me.labelSoftware.Size = New System.Drawing.Size(109, 21)
        Me.labelSoftware.TabIndex = 243
        Me.labelSoftware.Text = "BPCompanion"
        '
        'SimpleButton14
        '
        Me.SimpleButton14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton14.Appearance.Options.UseFont = True
        Me.SimpleButton14.ImageOptions.Image = CType(resources.GetObject("SimpleButton14.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton14.Location = New System.Drawing.Point(5, 487)
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.SimpleButton14.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton14.TabIndex = 238
        Me.SimpleButton14.Text = "Elimina"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.LOGOnordalin300
        Me.PictureBox1.Location = New System.Drawing.Point(21, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 85)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 235
        Me.PictureBox1.TabStop = False
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(453, 487)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 230
        Me.SimpleButton4.Text = "Chiudi"
        '
        'Timer1
        '
        '
        'chkPianoOro
        '
        Me.chkPianoOro.Location = New System.Drawing.Point(6, 17)
        Me.chkPianoOro.Name = "chkPianoOro"
        Me.chkPianoOro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPianoOro.Properties.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.chkPianoOro.Properties.Appearance.Options.UseFont = True
        Me.chkPianoOro.Properties.Appearance.Options.UseForeColor = True
        Me.chkPianoOro.Properties.Caption = "PIANO ORO"
        Me.chkPianoOro.Size = New System.Drawing.Size(188, 20)
        Me.chkPianoOro.TabIndex = 263
        '
        'chkValutazione
        '
        Me.chkValutazione.Location = New System.Drawing.Point(6, 130)
        Me.chkValutazione.Name = "chkValutazione"
        Me.chkValutazione.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkValutazione.Properties.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.chkValutazione.Properties.Appearance.Options.UseFont = True
        Me.chkValutazione.Properties.Appearance.Options.UseForeColor = True
        Me.chkValutazione.Properties.Caption = "Valutazione di Azienda"
        Me.chkValutazione.Size = New System.Drawing.Size(188, 20)
        Me.chkValutazione.TabIndex = 262
        '
        'chkPianoIndustriale
        '
        Me.chkPianoIndustriale.Location = New System.Drawing.Point(6, 108)
        Me.chkPianoIndustriale.Name = "chkPianoIndustriale"
        Me.chkPianoIndustriale.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPianoIndustriale.Properties.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.chkPianoIndustriale.Properties.Appearance.Options.UseFont = True
        Me.chkPianoIndustriale.Properties.Appearance.Options.UseForeColor = True
        Me.chkPianoIndustriale.Properties.Caption = "Piano Industriale"
        Me.chkPianoIndustriale.Size = New System.Drawing.Size(188, 20)
        Me.chkPianoIndustriale.TabIndex = 261
        '
        'chkBudget
        '
        Me.chkBudget.Location = New System.Drawing.Point(6, 86)
        Me.chkBudget.Name = "chkBudget"
        Me.chkBudget.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBudget.Properties.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.chkBudget.Properties.Appearance.Options.UseFont = True
        Me.chkBudget.Properties.Appearance.Options.UseForeColor = True
        Me.chkBudget.Properties.Caption = "Budget di Tesoreria"
        Me.chkBudget.Size = New System.Drawing.Size(188, 20)
        Me.chkBudget.TabIndex = 260
        '
        'chkSemplificata
        '
        Me.chkSemplificata.Location = New System.Drawing.Point(6, 64)
        Me.chkSemplificata.Name = "chkSemplificata"
        Me.chkSemplificata.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSemplificata.Properties.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.chkSemplificata.Properties.Appearance.Options.UseFont = True
        Me.chkSemplificata.Properties.Appearance.Options.UseForeColor = True
        Me.chkSemplificata.Properties.Caption = "Contabilità Semplificata"
        Me.chkSemplificata.Size = New System.Drawing.Size(188, 20)
        Me.chkSemplificata.TabIndex = 259
        '
        'chkCheckUp
        '
        Me.chkCheckUp.Location = New System.Drawing.Point(6, 43)
        Me.chkCheckUp.Name = "chkCheckUp"
        Me.chkCheckUp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCheckUp.Properties.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.chkCheckUp.Properties.Appearance.Options.UseFont = True
        Me.chkCheckUp.Properties.Appearance.Options.UseForeColor = True
        Me.chkCheckUp.Properties.Caption = "Checkup Aziendale"
        Me.chkCheckUp.Size = New System.Drawing.Size(188, 20)
        Me.chkCheckUp.TabIndex = 258
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 190)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(552, 284)
        Me.XtraTabControl1.TabIndex = 264
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelSviluppatore)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl7)
        Me.XtraTabPage1.Controls.Add(Me.panelTS)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl5)
        Me.XtraTabPage1.Controls.Add(Me.txtGiorni)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage1.Controls.Add(Me.txtDataScadenza)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Controls.Add(Me.txtHWID)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage1.Controls.Add(Me.txtSerialNumber)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.txtOwner)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl6)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(550, 255)
        Me.XtraTabPage1.Text = "Identificazione Licenza"
        '
        'PanelSviluppatore
        '
        Me.PanelSviluppatore.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSviluppatore.Location = New System.Drawing.Point(185, 210)
        Me.PanelSviluppatore.Name = "PanelSviluppatore"
        Me.PanelSviluppatore.Size = New System.Drawing.Size(29, 26)
        Me.PanelSviluppatore.TabIndex = 266
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(6, 221)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(113, 15)
        Me.LabelControl7.TabIndex = 265
        Me.LabelControl7.Text = "Opzione Sviluppatore"
        '
        'panelTS
        '
        Me.panelTS.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelTS.Location = New System.Drawing.Point(185, 179)
        Me.panelTS.Name = "panelTS"
        Me.panelTS.Size = New System.Drawing.Size(29, 26)
        Me.panelTS.TabIndex = 264
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(6, 190)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(46, 15)
        Me.LabelControl5.TabIndex = 263
        Me.LabelControl5.Text = "TS Mode"
        '
        'txtGiorni
        '
        Me.txtGiorni.EnterMoveNextControl = True
        Me.txtGiorni.Location = New System.Drawing.Point(185, 139)
        Me.txtGiorni.Name = "txtGiorni"
        Me.txtGiorni.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtGiorni.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtGiorni.Properties.Appearance.Options.UseBackColor = True
        Me.txtGiorni.Properties.Appearance.Options.UseFont = True
        Me.txtGiorni.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtGiorni.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtGiorni.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtGiorni.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGiorni.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtGiorni.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtGiorni.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtGiorni.Properties.HideSelection = False
        Me.txtGiorni.Properties.ReadOnly = True
        Me.txtGiorni.Size = New System.Drawing.Size(359, 24)
        Me.txtGiorni.TabIndex = 262
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(6, 143)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(122, 15)
        Me.LabelControl4.TabIndex = 261
        Me.LabelControl4.Text = "Giorni di licenza residui"
        '
        'txtDataScadenza
        '
        Me.txtDataScadenza.EnterMoveNextControl = True
        Me.txtDataScadenza.Location = New System.Drawing.Point(185, 109)
        Me.txtDataScadenza.Name = "txtDataScadenza"
        Me.txtDataScadenza.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDataScadenza.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDataScadenza.Properties.Appearance.Options.UseBackColor = True
        Me.txtDataScadenza.Properties.Appearance.Options.UseFont = True
        Me.txtDataScadenza.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDataScadenza.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDataScadenza.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtDataScadenza.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataScadenza.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtDataScadenza.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtDataScadenza.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtDataScadenza.Properties.HideSelection = False
        Me.txtDataScadenza.Properties.ReadOnly = True
        Me.txtDataScadenza.Size = New System.Drawing.Size(359, 24)
        Me.txtDataScadenza.TabIndex = 260
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(6, 113)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(91, 15)
        Me.LabelControl2.TabIndex = 259
        Me.LabelControl2.Text = "Scadenza Licenza"
        '
        'txtHWID
        '
        Me.txtHWID.EnterMoveNextControl = True
        Me.txtHWID.Location = New System.Drawing.Point(185, 19)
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
        Me.txtHWID.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtHWID.Properties.HideSelection = False
        Me.txtHWID.Properties.ReadOnly = True
        Me.txtHWID.Size = New System.Drawing.Size(359, 24)
        Me.txtHWID.TabIndex = 258
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(6, 23)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(129, 15)
        Me.LabelControl3.TabIndex = 257
        Me.LabelControl3.Text = "Identificativo Postazione"
        '
        'txtSerialNumber
        '
        Me.txtSerialNumber.EnterMoveNextControl = True
        Me.txtSerialNumber.Location = New System.Drawing.Point(185, 79)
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
        Me.txtSerialNumber.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtSerialNumber.Properties.HideSelection = False
        Me.txtSerialNumber.Properties.ReadOnly = True
        Me.txtSerialNumber.Size = New System.Drawing.Size(359, 24)
        Me.txtSerialNumber.TabIndex = 256
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(6, 83)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(86, 15)
        Me.LabelControl1.TabIndex = 255
        Me.LabelControl1.Text = "Numero Licenza"
        '
        'txtOwner
        '
        Me.txtOwner.EnterMoveNextControl = True
        Me.txtOwner.Location = New System.Drawing.Point(185, 49)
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
        Me.txtOwner.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtOwner.Properties.HideSelection = False
        Me.txtOwner.Properties.ReadOnly = True
        Me.txtOwner.Size = New System.Drawing.Size(359, 24)
        Me.txtOwner.TabIndex = 254
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(6, 53)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(105, 15)
        Me.LabelControl6.TabIndex = 253
        Me.LabelControl6.Text = "Intestazione Licenza"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.chkMonitoraggio)
        Me.XtraTabPage2.Controls.Add(Me.chkPianoDeiConti)
        Me.XtraTabPage2.Controls.Add(Me.chkBilancioAbbreviato)
        Me.XtraTabPage2.Controls.Add(Me.chkConsolidato)
        Me.XtraTabPage2.Controls.Add(Me.chkPianoOro)
        Me.XtraTabPage2.Controls.Add(Me.chkCheckUp)
        Me.XtraTabPage2.Controls.Add(Me.chkValutazione)
        Me.XtraTabPage2.Controls.Add(Me.chkSemplificata)
        Me.XtraTabPage2.Controls.Add(Me.chkPianoIndustriale)
        Me.XtraTabPage2.Controls.Add(Me.chkBudget)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(550, 255)
        Me.XtraTabPage2.Text = "Opzioni Attive"
        '
        'chkPianoDeiConti
        '
        Me.chkPianoDeiConti.Location = New System.Drawing.Point(270, 17)
        Me.chkPianoDeiConti.Name = "chkPianoDeiConti"
        Me.chkPianoDeiConti.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPianoDeiConti.Properties.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.chkPianoDeiConti.Properties.Appearance.Options.UseFont = True
        Me.chkPianoDeiConti.Properties.Appearance.Options.UseForeColor = True
        Me.chkPianoDeiConti.Properties.Caption = "Piano dei Conti Personalizzato"
        Me.chkPianoDeiConti.Size = New System.Drawing.Size(188, 20)
        Me.chkPianoDeiConti.TabIndex = 266
        '
        'chkBilancioAbbreviato
        '
        Me.chkBilancioAbbreviato.Location = New System.Drawing.Point(6, 177)
        Me.chkBilancioAbbreviato.Name = "chkBilancioAbbreviato"
        Me.chkBilancioAbbreviato.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBilancioAbbreviato.Properties.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.chkBilancioAbbreviato.Properties.Appearance.Options.UseFont = True
        Me.chkBilancioAbbreviato.Properties.Appearance.Options.UseForeColor = True
        Me.chkBilancioAbbreviato.Properties.Caption = "Bilancio Abbreviato"
        Me.chkBilancioAbbreviato.Size = New System.Drawing.Size(188, 20)
        Me.chkBilancioAbbreviato.TabIndex = 265
        '
        'chkConsolidato
        '
        Me.chkConsolidato.Location = New System.Drawing.Point(6, 153)
        Me.chkConsolidato.Name = "chkConsolidato"
        Me.chkConsolidato.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConsolidato.Properties.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.chkConsolidato.Properties.Appearance.Options.UseFont = True
        Me.chkConsolidato.Properties.Appearance.Options.UseForeColor = True
        Me.chkConsolidato.Properties.Caption = "Consolidato"
        Me.chkConsolidato.Size = New System.Drawing.Size(188, 20)
        Me.chkConsolidato.TabIndex = 264
        '
        'chkMonitoraggio
        '
        Me.chkMonitoraggio.Location = New System.Drawing.Point(6, 203)
        Me.chkMonitoraggio.Name = "chkMonitoraggio"
        Me.chkMonitoraggio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMonitoraggio.Properties.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.chkMonitoraggio.Properties.Appearance.Options.UseFont = True
        Me.chkMonitoraggio.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitoraggio.Properties.Caption = "Monitoraggio Aziendale"
        Me.chkMonitoraggio.Size = New System.Drawing.Size(188, 20)
        Me.chkMonitoraggio.TabIndex = 267
        '
        'frmInfoLicenzaNuova
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(562, 527)
        Me.ControlBox = False
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.lblLicenza)
        Me.Controls.Add(Me.lblVersione)
        Me.Controls.Add(Me.labelSoftware)
        Me.Controls.Add(Me.SimpleButton14)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.SimpleButton4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmInfoLicenzaNuova"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Informazioni Licenza"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPianoOro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkValutazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPianoIndustriale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBudget.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSemplificata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCheckUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.PanelSviluppatore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGiorni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataScadenza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHWID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSerialNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOwner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.chkPianoDeiConti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBilancioAbbreviato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConsolidato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMonitoraggio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblLicenza As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVersione As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelSoftware As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Timer1 As Timer
    Friend WithEvents chkPianoOro As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkValutazione As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPianoIndustriale As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBudget As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSemplificata As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCheckUp As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtGiorni As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDataScadenza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHWID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSerialNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOwner As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents chkConsolidato As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBilancioAbbreviato As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents panelTS As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelSviluppatore As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkPianoDeiConti As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitoraggio As DevExpress.XtraEditors.CheckEdit
End Class
