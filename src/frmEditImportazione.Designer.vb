Partial Class frmEditImportazione
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditImportazione))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression1 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression2 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.chkAI_FullOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.chkImportaAutomaticamenteAI = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAiSearch = New DevExpress.XtraEditors.CheckEdit()
        Me.pbQuadratura = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.GruppoSP = New DevExpress.XtraEditors.GroupControl()
        Me.pbSPElaborato = New DevExpress.XtraEditors.PanelControl()
        Me.pbSPRiclassificato = New DevExpress.XtraEditors.PanelControl()
        Me.pbSPImportato = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.GruppoCE = New DevExpress.XtraEditors.GroupControl()
        Me.pbCEElaborato = New DevExpress.XtraEditors.PanelControl()
        Me.pbCERiclassificato = New DevExpress.XtraEditors.PanelControl()
        Me.pbCEImportato = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.dtData = New DevExpress.XtraEditors.DateEdit()
        Me.btnTemplate = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnAzienda = New DevExpress.XtraEditors.ButtonEdit()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton27 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton37 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton21 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton39 = New DevExpress.XtraEditors.SimpleButton()
        Me.GridCE = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCE = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.GridSP = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.chkVerificaAbbinamento = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkAI_FullOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportaAutomaticamenteAI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAiSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbQuadratura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GruppoSP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GruppoSP.SuspendLayout()
        CType(Me.pbSPElaborato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSPRiclassificato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSPImportato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GruppoCE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GruppoCE.SuspendLayout()
        CType(Me.pbCEElaborato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCERiclassificato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCEImportato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GridCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GridSP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVerificaAbbinamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.Caption = "A"
        Me.GridColumn2.FieldName = "ABBINATO"
        Me.GridColumn2.MaxWidth = 30
        Me.GridColumn2.MinWidth = 30
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 30
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn6.Caption = "A"
        Me.GridColumn6.FieldName = "ABBINATO"
        Me.GridColumn6.MaxWidth = 30
        Me.GridColumn6.MinWidth = 30
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        Me.GridColumn6.Width = 30
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 3)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(935, 432)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.Controls.Add(Me.pbQuadratura)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.lblStatus)
        Me.XtraTabPage1.Controls.Add(Me.GruppoSP)
        Me.XtraTabPage1.Controls.Add(Me.GruppoCE)
        Me.XtraTabPage1.Controls.Add(Me.txtDescrizione)
        Me.XtraTabPage1.Controls.Add(Me.dtData)
        Me.XtraTabPage1.Controls.Add(Me.btnTemplate)
        Me.XtraTabPage1.Controls.Add(Me.btnAzienda)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(933, 403)
        Me.XtraTabPage1.Text = "Dati generali"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.chkAI_FullOnly)
        Me.PanelControl1.Controls.Add(Me.PictureEdit1)
        Me.PanelControl1.Controls.Add(Me.chkImportaAutomaticamenteAI)
        Me.PanelControl1.Controls.Add(Me.chkAiSearch)
        Me.PanelControl1.Location = New System.Drawing.Point(651, 142)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(267, 141)
        Me.PanelControl1.TabIndex = 217
        '
        'chkAI_FullOnly
        '
        Me.chkAI_FullOnly.EditValue = True
        Me.chkAI_FullOnly.Enabled = False
        Me.chkAI_FullOnly.Location = New System.Drawing.Point(43, 99)
        Me.chkAI_FullOnly.Name = "chkAI_FullOnly"
        Me.chkAI_FullOnly.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAI_FullOnly.Properties.Appearance.Options.UseFont = True
        Me.chkAI_FullOnly.Properties.Caption = "Solo corrispondenze complete"
        Me.chkAI_FullOnly.Size = New System.Drawing.Size(202, 20)
        Me.chkAI_FullOnly.TabIndex = 217
        Me.chkAI_FullOnly.ToolTip = "Permette di abbinare automaricamente i conti che non sono presenti nel template d" &
    "ell'azienda"
        Me.chkAI_FullOnly.Visible = False
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(5, 5)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(38, 36)
        Me.PictureEdit1.TabIndex = 215
        '
        'chkImportaAutomaticamenteAI
        '
        Me.chkImportaAutomaticamenteAI.Location = New System.Drawing.Point(17, 73)
        Me.chkImportaAutomaticamenteAI.Name = "chkImportaAutomaticamenteAI"
        Me.chkImportaAutomaticamenteAI.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImportaAutomaticamenteAI.Properties.Appearance.Options.UseFont = True
        Me.chkImportaAutomaticamenteAI.Properties.Caption = "Abilita nell'importazione massiva"
        Me.chkImportaAutomaticamenteAI.Size = New System.Drawing.Size(245, 20)
        Me.chkImportaAutomaticamenteAI.TabIndex = 216
        Me.chkImportaAutomaticamenteAI.ToolTip = "Permette di abbinare automaricamente i conti che non sono presenti nel template d" &
    "ell'azienda"
        '
        'chkAiSearch
        '
        Me.chkAiSearch.Location = New System.Drawing.Point(17, 47)
        Me.chkAiSearch.Name = "chkAiSearch"
        Me.chkAiSearch.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAiSearch.Properties.Appearance.Options.UseFont = True
        Me.chkAiSearch.Properties.Caption = "Permetti l'uso nella ricerca manuale"
        Me.chkAiSearch.Size = New System.Drawing.Size(245, 20)
        Me.chkAiSearch.TabIndex = 214
        Me.chkAiSearch.ToolTip = "Permette di usare il suggerimento dello strumento durante la riclassificazione m" &
    "anuale della voce singola di bilancio"
        '
        'pbQuadratura
        '
        Me.pbQuadratura.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pbQuadratura.Location = New System.Drawing.Point(164, 290)
        Me.pbQuadratura.Name = "pbQuadratura"
        Me.pbQuadratura.Size = New System.Drawing.Size(468, 22)
        Me.pbQuadratura.TabIndex = 213
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(15, 114)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl4.TabIndex = 212
        Me.LabelControl4.Text = "Descrizione"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(15, 87)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(24, 15)
        Me.LabelControl3.TabIndex = 211
        Me.LabelControl3.Text = "Data"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(15, 59)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(129, 15)
        Me.LabelControl2.TabIndex = 210
        Me.LabelControl2.Text = "Modello riclassificazione"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(15, 31)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl1.TabIndex = 209
        Me.LabelControl1.Text = "Azienda"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(161, 324)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 15)
        Me.lblStatus.TabIndex = 208
        '
        'GruppoSP
        '
        Me.GruppoSP.Controls.Add(Me.pbSPElaborato)
        Me.GruppoSP.Controls.Add(Me.pbSPRiclassificato)
        Me.GruppoSP.Controls.Add(Me.pbSPImportato)
        Me.GruppoSP.Controls.Add(Me.LabelControl8)
        Me.GruppoSP.Controls.Add(Me.LabelControl9)
        Me.GruppoSP.Controls.Add(Me.LabelControl10)
        Me.GruppoSP.Location = New System.Drawing.Point(401, 142)
        Me.GruppoSP.Name = "GruppoSP"
        Me.GruppoSP.Size = New System.Drawing.Size(231, 141)
        Me.GruppoSP.TabIndex = 202
        Me.GruppoSP.Text = "SP"
        '
        'pbSPElaborato
        '
        Me.pbSPElaborato.Appearance.BackColor = System.Drawing.Color.Red
        Me.pbSPElaborato.Appearance.Options.UseBackColor = True
        Me.pbSPElaborato.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pbSPElaborato.Location = New System.Drawing.Point(141, 104)
        Me.pbSPElaborato.Name = "pbSPElaborato"
        Me.pbSPElaborato.Size = New System.Drawing.Size(85, 28)
        Me.pbSPElaborato.TabIndex = 222
        '
        'pbSPRiclassificato
        '
        Me.pbSPRiclassificato.Appearance.BackColor = System.Drawing.Color.Red
        Me.pbSPRiclassificato.Appearance.Options.UseBackColor = True
        Me.pbSPRiclassificato.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pbSPRiclassificato.Location = New System.Drawing.Point(141, 74)
        Me.pbSPRiclassificato.Name = "pbSPRiclassificato"
        Me.pbSPRiclassificato.Size = New System.Drawing.Size(85, 28)
        Me.pbSPRiclassificato.TabIndex = 221
        '
        'pbSPImportato
        '
        Me.pbSPImportato.Appearance.BackColor = System.Drawing.Color.Red
        Me.pbSPImportato.Appearance.Options.UseBackColor = True
        Me.pbSPImportato.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pbSPImportato.Location = New System.Drawing.Point(141, 44)
        Me.pbSPImportato.Name = "pbSPImportato"
        Me.pbSPImportato.Size = New System.Drawing.Size(85, 28)
        Me.pbSPImportato.TabIndex = 220
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(16, 110)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(90, 15)
        Me.LabelControl8.TabIndex = 219
        Me.LabelControl8.Text = "Elaborazione dati"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(16, 80)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(85, 15)
        Me.LabelControl9.TabIndex = 218
        Me.LabelControl9.Text = "Riclassificazione"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(16, 51)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(93, 15)
        Me.LabelControl10.TabIndex = 217
        Me.LabelControl10.Text = "Importazione dati"
        '
        'GruppoCE
        '
        Me.GruppoCE.Controls.Add(Me.pbCEElaborato)
        Me.GruppoCE.Controls.Add(Me.pbCERiclassificato)
        Me.GruppoCE.Controls.Add(Me.pbCEImportato)
        Me.GruppoCE.Controls.Add(Me.LabelControl7)
        Me.GruppoCE.Controls.Add(Me.LabelControl6)
        Me.GruppoCE.Controls.Add(Me.LabelControl5)
        Me.GruppoCE.Location = New System.Drawing.Point(164, 142)
        Me.GruppoCE.Name = "GruppoCE"
        Me.GruppoCE.Size = New System.Drawing.Size(231, 141)
        Me.GruppoCE.TabIndex = 201
        Me.GruppoCE.Text = "CE"
        '
        'pbCEElaborato
        '
        Me.pbCEElaborato.Appearance.BackColor = System.Drawing.Color.Red
        Me.pbCEElaborato.Appearance.Options.UseBackColor = True
        Me.pbCEElaborato.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pbCEElaborato.Location = New System.Drawing.Point(142, 104)
        Me.pbCEElaborato.Name = "pbCEElaborato"
        Me.pbCEElaborato.Size = New System.Drawing.Size(84, 28)
        Me.pbCEElaborato.TabIndex = 218
        '
        'pbCERiclassificato
        '
        Me.pbCERiclassificato.Appearance.BackColor = System.Drawing.Color.Red
        Me.pbCERiclassificato.Appearance.Options.UseBackColor = True
        Me.pbCERiclassificato.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pbCERiclassificato.Location = New System.Drawing.Point(142, 74)
        Me.pbCERiclassificato.Name = "pbCERiclassificato"
        Me.pbCERiclassificato.Size = New System.Drawing.Size(84, 28)
        Me.pbCERiclassificato.TabIndex = 217
        '
        'pbCEImportato
        '
        Me.pbCEImportato.Appearance.BackColor = System.Drawing.Color.Red
        Me.pbCEImportato.Appearance.Options.UseBackColor = True
        Me.pbCEImportato.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pbCEImportato.Location = New System.Drawing.Point(142, 44)
        Me.pbCEImportato.Name = "pbCEImportato"
        Me.pbCEImportato.Size = New System.Drawing.Size(84, 28)
        Me.pbCEImportato.TabIndex = 214
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(14, 110)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(90, 15)
        Me.LabelControl7.TabIndex = 216
        Me.LabelControl7.Text = "Elaborazione dati"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(14, 80)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(85, 15)
        Me.LabelControl6.TabIndex = 215
        Me.LabelControl6.Text = "Riclassificazione"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(14, 51)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(93, 15)
        Me.LabelControl5.TabIndex = 214
        Me.LabelControl5.Text = "Importazione dati"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.EnterMoveNextControl = True
        Me.txtDescrizione.Location = New System.Drawing.Point(164, 112)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescrizione.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDescrizione.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescrizione.Properties.Appearance.Options.UseFont = True
        Me.txtDescrizione.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDescrizione.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDescrizione.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtDescrizione.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescrizione.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtDescrizione.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtDescrizione.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescrizione.Properties.HideSelection = False
        Me.txtDescrizione.Properties.MaxLength = 200
        Me.txtDescrizione.Size = New System.Drawing.Size(468, 20)
        Me.txtDescrizione.TabIndex = 200
        '
        'dtData
        '
        Me.dtData.EditValue = New Date(2013, 2, 18, 0, 0, 0, 0)
        Me.dtData.EnterMoveNextControl = True
        Me.dtData.Location = New System.Drawing.Point(164, 84)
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
        Me.dtData.Size = New System.Drawing.Size(109, 22)
        Me.dtData.TabIndex = 198
        '
        'btnTemplate
        '
        Me.btnTemplate.Location = New System.Drawing.Point(164, 56)
        Me.btnTemplate.Name = "btnTemplate"
        Me.btnTemplate.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTemplate.Properties.Appearance.Options.UseFont = True
        Me.btnTemplate.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTemplate.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnTemplate.Properties.ReadOnly = True
        Me.btnTemplate.Size = New System.Drawing.Size(463, 22)
        Me.btnTemplate.TabIndex = 196
        '
        'btnAzienda
        '
        Me.btnAzienda.Location = New System.Drawing.Point(164, 28)
        Me.btnAzienda.Name = "btnAzienda"
        Me.btnAzienda.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAzienda.Properties.Appearance.Options.UseFont = True
        Me.btnAzienda.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAzienda.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnAzienda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnAzienda.Properties.ReadOnly = True
        Me.btnAzienda.Size = New System.Drawing.Size(463, 22)
        Me.btnAzienda.TabIndex = 194
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton10)
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton27)
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton37)
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton16)
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton21)
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton2)
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton39)
        Me.XtraTabPage2.Controls.Add(Me.GridCE)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(933, 403)
        Me.XtraTabPage2.Text = "Conto Economico"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.ImageOptions.Image = CType(resources.GetObject("SimpleButton10.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton10.Location = New System.Drawing.Point(6, 372)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton10.TabIndex = 85
        Me.SimpleButton10.Text = "Abbina"
        '
        'SimpleButton27
        '
        Me.SimpleButton27.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton27.Appearance.Options.UseFont = True
        Me.SimpleButton27.ImageOptions.Image = CType(resources.GetObject("SimpleButton27.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton27.Location = New System.Drawing.Point(336, 372)
        Me.SimpleButton27.Name = "SimpleButton27"
        Me.SimpleButton27.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton27.TabIndex = 215
        Me.SimpleButton27.Text = "Sync"
        Me.SimpleButton27.ToolTip = "Aggiorna il template in base ai dati di questa riclassificazione"
        '
        'SimpleButton37
        '
        Me.SimpleButton37.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton37.Appearance.Options.UseFont = True
        Me.SimpleButton37.ImageOptions.Image = CType(resources.GetObject("SimpleButton37.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton37.Location = New System.Drawing.Point(605, 372)
        Me.SimpleButton37.Name = "SimpleButton37"
        Me.SimpleButton37.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton37.TabIndex = 214
        Me.SimpleButton37.Text = "Stampa"
        '
        'SimpleButton16
        '
        Me.SimpleButton16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton16.Appearance.Options.UseFont = True
        Me.SimpleButton16.ImageOptions.Image = CType(resources.GetObject("SimpleButton16.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton16.Location = New System.Drawing.Point(762, 372)
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.Size = New System.Drawing.Size(57, 28)
        Me.SimpleButton16.TabIndex = 213
        Me.SimpleButton16.Text = "Abb. multiplo"
        Me.SimpleButton16.Visible = False
        '
        'SimpleButton21
        '
        Me.SimpleButton21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton21.Appearance.Options.UseFont = True
        Me.SimpleButton21.ImageOptions.Image = CType(resources.GetObject("SimpleButton21.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton21.Location = New System.Drawing.Point(226, 372)
        Me.SimpleButton21.Name = "SimpleButton21"
        Me.SimpleButton21.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton21.TabIndex = 210
        Me.SimpleButton21.Text = "Verifica"
        Me.SimpleButton21.ToolTip = "Richiama valori da template"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.Location = New System.Drawing.Point(825, 372)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton2.TabIndex = 209
        Me.SimpleButton2.Text = "Elimina i dati"
        Me.SimpleButton2.ToolTip = "Cancella i dati importati"
        '
        'SimpleButton39
        '
        Me.SimpleButton39.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton39.Appearance.Options.UseFont = True
        Me.SimpleButton39.ImageOptions.Image = CType(resources.GetObject("SimpleButton39.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton39.Location = New System.Drawing.Point(116, 372)
        Me.SimpleButton39.Name = "SimpleButton39"
        Me.SimpleButton39.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton39.TabIndex = 206
        Me.SimpleButton39.Text = "Importa"
        Me.SimpleButton39.ToolTip = "Importa i dati da riclassificare relativamente al Conto Economico"
        '
        'GridCE
        '
        Me.GridCE.Location = New System.Drawing.Point(6, 6)
        Me.GridCE.MainView = Me.GridViewCE
        Me.GridCE.Name = "GridCE"
        Me.GridCE.Size = New System.Drawing.Size(924, 360)
        Me.GridCE.TabIndex = 94
        Me.GridCE.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCE})
        '
        'GridViewCE
        '
        Me.GridViewCE.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.Silver
        Me.GridViewCE.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewCE.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.Silver
        Me.GridViewCE.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Gray
        Me.GridViewCE.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridViewCE.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridViewCE.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewCE.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewCE.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridViewCE.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewCE.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Blue
        Me.GridViewCE.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridViewCE.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridViewCE.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridViewCE.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewCE.Appearance.Empty.Options.UseBackColor = True
        Me.GridViewCE.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridViewCE.Appearance.EvenRow.BackColor2 = System.Drawing.Color.GhostWhite
        Me.GridViewCE.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewCE.Appearance.EvenRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewCE.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewCE.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewCE.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewCE.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridViewCE.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewCE.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewCE.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewCE.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridViewCE.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridViewCE.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridViewCE.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.GridViewCE.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewCE.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewCE.Appearance.FilterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewCE.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridViewCE.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridViewCE.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.GridViewCE.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridViewCE.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridViewCE.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridViewCE.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewCE.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewCE.Appearance.FocusedRow.BackColor = System.Drawing.Color.Navy
        Me.GridViewCE.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.GridViewCE.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewCE.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewCE.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewCE.Appearance.FooterPanel.BackColor = System.Drawing.Color.Silver
        Me.GridViewCE.Appearance.FooterPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridViewCE.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewCE.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewCE.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewCE.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewCE.Appearance.GroupButton.BackColor = System.Drawing.Color.Silver
        Me.GridViewCE.Appearance.GroupButton.BorderColor = System.Drawing.Color.Silver
        Me.GridViewCE.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewCE.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewCE.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewCE.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewCE.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridViewCE.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridViewCE.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewCE.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewCE.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewCE.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewCE.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.GridViewCE.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GridViewCE.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewCE.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewCE.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewCE.Appearance.GroupPanel.Options.UseFont = True
        Me.GridViewCE.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewCE.Appearance.GroupRow.BackColor = System.Drawing.Color.Gray
        Me.GridViewCE.Appearance.GroupRow.ForeColor = System.Drawing.Color.Silver
        Me.GridViewCE.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewCE.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewCE.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Silver
        Me.GridViewCE.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridViewCE.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewCE.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewCE.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewCE.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewCE.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewCE.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewCE.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.Gray
        Me.GridViewCE.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewCE.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewCE.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewCE.Appearance.HorzLine.BackColor = System.Drawing.Color.Silver
        Me.GridViewCE.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewCE.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewCE.Appearance.OddRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewCE.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewCE.Appearance.OddRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.GridViewCE.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewCE.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewCE.Appearance.Preview.BackColor = System.Drawing.Color.White
        Me.GridViewCE.Appearance.Preview.ForeColor = System.Drawing.Color.Navy
        Me.GridViewCE.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewCE.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewCE.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewCE.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridViewCE.Appearance.Row.Options.UseBackColor = True
        Me.GridViewCE.Appearance.Row.Options.UseForeColor = True
        Me.GridViewCE.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewCE.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewCE.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewCE.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.GridViewCE.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewCE.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewCE.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewCE.Appearance.VertLine.BackColor = System.Drawing.Color.Silver
        Me.GridViewCE.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewCE.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridViewCE.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn4, Me.GridColumn3, Me.GridColumn9, Me.GridColumn10})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.GridColumn2
        GridFormatRule1.ColumnApplyTo = Me.GridColumn2
        GridFormatRule1.Name = "NONABBINATA"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue1.Expression = "[ABBINATO]=0"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Name = "AI_POWERED"
        FormatConditionRuleExpression1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleExpression1.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression1.Expression = "[AI_POWERED] = 1"
        GridFormatRule2.Rule = FormatConditionRuleExpression1
        Me.GridViewCE.FormatRules.Add(GridFormatRule1)
        Me.GridViewCE.FormatRules.Add(GridFormatRule2)
        Me.GridViewCE.GridControl = Me.GridCE
        Me.GridViewCE.Name = "GridViewCE"
        Me.GridViewCE.OptionsBehavior.Editable = False
        Me.GridViewCE.OptionsPrint.RtfPageFooter = resources.GetString("GridViewCE.OptionsPrint.RtfPageFooter")
        Me.GridViewCE.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewCE.OptionsSelection.MultiSelect = True
        Me.GridViewCE.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewCE.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewCE.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridViewCE.OptionsView.ShowAutoFilterRow = True
        Me.GridViewCE.OptionsView.ShowFooter = True
        Me.GridViewCE.OptionsView.ShowGroupPanel = False
        Me.GridViewCE.PaintStyleName = "MixedXP"
        Me.GridViewCE.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "ID"
        Me.GridColumn1.FieldName = "ID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Width = 62
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "CONTO"
        Me.GridColumn4.FieldName = "CONTO"
        Me.GridColumn4.MaxWidth = 120
        Me.GridColumn4.MinWidth = 120
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 120
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "DESCRIZIONE"
        Me.GridColumn3.FieldName = "DESCRIZIONE"
        Me.GridColumn3.MaxWidth = 315
        Me.GridColumn3.MinWidth = 315
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "DESCRIZIONE", "{0}")})
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 315
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn9.Caption = "IMPORTO"
        Me.GridColumn9.DisplayFormat.FormatString = "c2"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "IMPORTO"
        Me.GridColumn9.MaxWidth = 120
        Me.GridColumn9.MinWidth = 120
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IMPORTO", "{0:c2}")})
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 3
        Me.GridColumn9.Width = 120
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "RICLASSIFICAZIONE"
        Me.GridColumn10.FieldName = "DESCRIZIONE_BPE"
        Me.GridColumn10.MaxWidth = 305
        Me.GridColumn10.MinWidth = 305
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 4
        Me.GridColumn10.Width = 305
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.SimpleButton9)
        Me.XtraTabPage3.Controls.Add(Me.SimpleButton8)
        Me.XtraTabPage3.Controls.Add(Me.SimpleButton6)
        Me.XtraTabPage3.Controls.Add(Me.SimpleButton7)
        Me.XtraTabPage3.Controls.Add(Me.SimpleButton5)
        Me.XtraTabPage3.Controls.Add(Me.SimpleButton11)
        Me.XtraTabPage3.Controls.Add(Me.SimpleButton1)
        Me.XtraTabPage3.Controls.Add(Me.GridSP)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(933, 403)
        Me.XtraTabPage3.Text = "Stato Patrimoniale"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.ImageOptions.Image = CType(resources.GetObject("SimpleButton9.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton9.Location = New System.Drawing.Point(336, 372)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton9.TabIndex = 217
        Me.SimpleButton9.Text = "Sync"
        Me.SimpleButton9.ToolTip = "Aggiorna il template in base ai dati di questa riclassificazione"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton8.Appearance.Options.UseFont = True
        Me.SimpleButton8.ImageOptions.Image = CType(resources.GetObject("SimpleButton8.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton8.Location = New System.Drawing.Point(605, 372)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton8.TabIndex = 216
        Me.SimpleButton8.Text = "Stampa"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.ImageOptions.Image = CType(resources.GetObject("SimpleButton6.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton6.Location = New System.Drawing.Point(776, 372)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(43, 28)
        Me.SimpleButton6.TabIndex = 215
        Me.SimpleButton6.Text = "Abb. multiplo"
        Me.SimpleButton6.Visible = False
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.ImageOptions.Image = CType(resources.GetObject("SimpleButton7.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton7.Location = New System.Drawing.Point(6, 372)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton7.TabIndex = 214
        Me.SimpleButton7.Text = "Abbina"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.ImageOptions.Image = CType(resources.GetObject("SimpleButton5.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton5.Location = New System.Drawing.Point(226, 372)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton5.TabIndex = 211
        Me.SimpleButton5.Text = "Verifica"
        Me.SimpleButton5.ToolTip = "Richiama valori da template"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.ImageOptions.Image = CType(resources.GetObject("SimpleButton11.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton11.Location = New System.Drawing.Point(825, 372)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton11.TabIndex = 208
        Me.SimpleButton11.Text = "Elimina i dati"
        Me.SimpleButton11.ToolTip = "Cancella i dati importati"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(116, 372)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton1.TabIndex = 207
        Me.SimpleButton1.Text = "Importa"
        Me.SimpleButton1.ToolTip = "Importa i dati da riclassificare relativamente allo Stato Patrimoniale"
        '
        'GridSP
        '
        Me.GridSP.Location = New System.Drawing.Point(6, 6)
        Me.GridSP.MainView = Me.GridViewSP
        Me.GridSP.Name = "GridSP"
        Me.GridSP.Size = New System.Drawing.Size(923, 360)
        Me.GridSP.TabIndex = 95
        Me.GridSP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSP})
        '
        'GridViewSP
        '
        Me.GridViewSP.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.Silver
        Me.GridViewSP.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewSP.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.Silver
        Me.GridViewSP.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Gray
        Me.GridViewSP.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridViewSP.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridViewSP.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewSP.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewSP.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridViewSP.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewSP.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Blue
        Me.GridViewSP.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridViewSP.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridViewSP.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridViewSP.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewSP.Appearance.Empty.Options.UseBackColor = True
        Me.GridViewSP.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridViewSP.Appearance.EvenRow.BackColor2 = System.Drawing.Color.GhostWhite
        Me.GridViewSP.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewSP.Appearance.EvenRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewSP.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewSP.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewSP.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewSP.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridViewSP.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewSP.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewSP.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewSP.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridViewSP.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridViewSP.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridViewSP.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.GridViewSP.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewSP.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewSP.Appearance.FilterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewSP.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridViewSP.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridViewSP.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.GridViewSP.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridViewSP.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridViewSP.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridViewSP.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewSP.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewSP.Appearance.FocusedRow.BackColor = System.Drawing.Color.Navy
        Me.GridViewSP.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.GridViewSP.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewSP.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewSP.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewSP.Appearance.FooterPanel.BackColor = System.Drawing.Color.Silver
        Me.GridViewSP.Appearance.FooterPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridViewSP.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewSP.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewSP.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewSP.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewSP.Appearance.GroupButton.BackColor = System.Drawing.Color.Silver
        Me.GridViewSP.Appearance.GroupButton.BorderColor = System.Drawing.Color.Silver
        Me.GridViewSP.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewSP.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewSP.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewSP.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewSP.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridViewSP.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridViewSP.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewSP.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewSP.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewSP.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewSP.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.GridViewSP.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GridViewSP.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewSP.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewSP.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewSP.Appearance.GroupPanel.Options.UseFont = True
        Me.GridViewSP.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewSP.Appearance.GroupRow.BackColor = System.Drawing.Color.Gray
        Me.GridViewSP.Appearance.GroupRow.ForeColor = System.Drawing.Color.Silver
        Me.GridViewSP.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewSP.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewSP.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Silver
        Me.GridViewSP.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridViewSP.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewSP.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewSP.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewSP.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewSP.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewSP.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewSP.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.Gray
        Me.GridViewSP.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewSP.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewSP.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewSP.Appearance.HorzLine.BackColor = System.Drawing.Color.Silver
        Me.GridViewSP.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewSP.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewSP.Appearance.OddRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewSP.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewSP.Appearance.OddRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.GridViewSP.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewSP.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewSP.Appearance.Preview.BackColor = System.Drawing.Color.White
        Me.GridViewSP.Appearance.Preview.ForeColor = System.Drawing.Color.Navy
        Me.GridViewSP.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewSP.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewSP.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewSP.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridViewSP.Appearance.Row.Options.UseBackColor = True
        Me.GridViewSP.Appearance.Row.Options.UseForeColor = True
        Me.GridViewSP.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewSP.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewSP.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewSP.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.GridViewSP.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewSP.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewSP.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewSP.Appearance.VertLine.BackColor = System.Drawing.Color.Silver
        Me.GridViewSP.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewSP.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridViewSP.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn11, Me.GridColumn12})
        GridFormatRule3.ApplyToRow = True
        GridFormatRule3.Column = Me.GridColumn6
        GridFormatRule3.Name = "NONABBINATA"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue2.Expression = "[ABBINATO]=0"
        GridFormatRule3.Rule = FormatConditionRuleValue2
        GridFormatRule4.ApplyToRow = True
        GridFormatRule4.Name = "AI_POWERED"
        FormatConditionRuleExpression2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleExpression2.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression2.Expression = "[AI_POWERED] = 1"
        GridFormatRule4.Rule = FormatConditionRuleExpression2
        Me.GridViewSP.FormatRules.Add(GridFormatRule3)
        Me.GridViewSP.FormatRules.Add(GridFormatRule4)
        Me.GridViewSP.GridControl = Me.GridSP
        Me.GridViewSP.Name = "GridViewSP"
        Me.GridViewSP.OptionsBehavior.Editable = False
        Me.GridViewSP.OptionsPrint.RtfPageFooter = resources.GetString("GridViewSP.OptionsPrint.RtfPageFooter")
        Me.GridViewSP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewSP.OptionsSelection.MultiSelect = True
        Me.GridViewSP.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewSP.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewSP.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridViewSP.OptionsView.ShowAutoFilterRow = True
        Me.GridViewSP.OptionsView.ShowFooter = True
        Me.GridViewSP.OptionsView.ShowGroupPanel = False
        Me.GridViewSP.PaintStyleName = "MixedXP"
        Me.GridViewSP.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "ID"
        Me.GridColumn5.FieldName = "ID"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Width = 62
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "CONTO"
        Me.GridColumn7.FieldName = "CONTO"
        Me.GridColumn7.MaxWidth = 120
        Me.GridColumn7.MinWidth = 120
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        Me.GridColumn7.Width = 120
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "DESCRIZIONE"
        Me.GridColumn8.FieldName = "DESCRIZIONE"
        Me.GridColumn8.MaxWidth = 315
        Me.GridColumn8.MinWidth = 315
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "DESCRIZIONE", "{0}")})
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 2
        Me.GridColumn8.Width = 315
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn11.Caption = "IMPORTO"
        Me.GridColumn11.DisplayFormat.FormatString = "c2"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "IMPORTO"
        Me.GridColumn11.MaxWidth = 120
        Me.GridColumn11.MinWidth = 120
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IMPORTO", "{0:c2}")})
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 3
        Me.GridColumn11.Width = 120
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "RICLASSIFICAZIONE"
        Me.GridColumn12.FieldName = "DESCRIZIONE_BPE"
        Me.GridColumn12.MaxWidth = 305
        Me.GridColumn12.MinWidth = 305
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 4
        Me.GridColumn12.Width = 305
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(843, 441)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 84
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(733, 441)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 83
        Me.SimpleButton3.Text = "Conferma"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'chkVerificaAbbinamento
        '
        Me.chkVerificaAbbinamento.Location = New System.Drawing.Point(19, 446)
        Me.chkVerificaAbbinamento.Name = "chkVerificaAbbinamento"
        Me.chkVerificaAbbinamento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVerificaAbbinamento.Properties.Appearance.Options.UseFont = True
        Me.chkVerificaAbbinamento.Properties.Caption = "Segnala mancato abbinamento da template"
        Me.chkVerificaAbbinamento.Size = New System.Drawing.Size(315, 20)
        Me.chkVerificaAbbinamento.TabIndex = 85
        Me.chkVerificaAbbinamento.Visible = False
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton12.Appearance.Options.UseFont = True
        Me.SimpleButton12.ImageOptions.Image = CType(resources.GetObject("SimpleButton12.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton12.Location = New System.Drawing.Point(349, 441)
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton12.TabIndex = 216
        Me.SimpleButton12.Text = "Test Template"
        Me.SimpleButton12.ToolTip = "Aggiorna il template in base ai dati di questa riclassificazione"
        Me.SimpleButton12.Visible = False
        '
        'frmEditImportazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(954, 481)
        Me.ControlBox = False
        Me.Controls.Add(Me.SimpleButton12)
        Me.Controls.Add(Me.chkVerificaAbbinamento)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.Image = My.Resources.Resources.stack_of_money_30px
        Me.Name = "frmEditImportazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importazione Dati"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.chkAI_FullOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportaAutomaticamenteAI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAiSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbQuadratura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GruppoSP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GruppoSP.ResumeLayout(False)
        Me.GruppoSP.PerformLayout()
        CType(Me.pbSPElaborato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSPRiclassificato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSPImportato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GruppoCE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GruppoCE.ResumeLayout(False)
        Me.GruppoCE.PerformLayout()
        CType(Me.pbCEElaborato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCERiclassificato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCEImportato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GridCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.GridSP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVerificaAbbinamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
