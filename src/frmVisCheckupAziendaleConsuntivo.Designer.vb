<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisCheckupAziendaleConsuntivo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVisCheckupAziendaleConsuntivo))
        Me.btnAzienda = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkUltimoCESP = New DevExpress.XtraEditors.CheckEdit()
        Me.panelUltimoCESP1 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkBilancioN1 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelUltimoCESP2 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkBilancioN2 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelUltimoCESP3 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit4 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkBilancioN3 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelUltimoCESP4 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit5 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkBilancioN4 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelBudget = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit6 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkBudget = New DevExpress.XtraEditors.CheckEdit()
        Me.panelCalcolo = New DevExpress.XtraEditors.PanelControl()
        Me.lblInserimento = New System.Windows.Forms.Label()
        Me.pb1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SimpleButton27 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.panelUltimo = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit7 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkRettifiche = New DevExpress.XtraEditors.CheckEdit()
        Me.intAnno = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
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
        CType(Me.panelUltimoCESP3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelUltimoCESP3.SuspendLayout()
        CType(Me.ButtonEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBilancioN3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelUltimoCESP4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelUltimoCESP4.SuspendLayout()
        CType(Me.ButtonEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBilancioN4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelBudget, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelBudget.SuspendLayout()
        CType(Me.ButtonEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBudget.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelCalcolo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelCalcolo.SuspendLayout()
        CType(Me.pb1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelUltimo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelUltimo.SuspendLayout()
        CType(Me.ButtonEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRettifiche.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.intAnno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.chkUltimoCESP.Location = New System.Drawing.Point(24, 98)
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
        Me.panelUltimoCESP1.Location = New System.Drawing.Point(162, 126)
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
        Me.ButtonEdit2.Size = New System.Drawing.Size(511, 22)
        Me.ButtonEdit2.TabIndex = 199
        '
        'chkBilancioN1
        '
        Me.chkBilancioN1.Location = New System.Drawing.Point(24, 130)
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
        Me.panelUltimoCESP2.Location = New System.Drawing.Point(162, 161)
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
        Me.chkBilancioN2.Location = New System.Drawing.Point(24, 165)
        Me.chkBilancioN2.Name = "chkBilancioN2"
        Me.chkBilancioN2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBilancioN2.Properties.Appearance.Options.UseFont = True
        Me.chkBilancioN2.Properties.Caption = "Bilancio Anno-2"
        Me.chkBilancioN2.Size = New System.Drawing.Size(132, 21)
        Me.chkBilancioN2.TabIndex = 203
        '
        'panelUltimoCESP3
        '
        Me.panelUltimoCESP3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelUltimoCESP3.Controls.Add(Me.ButtonEdit4)
        Me.panelUltimoCESP3.Location = New System.Drawing.Point(162, 196)
        Me.panelUltimoCESP3.Name = "panelUltimoCESP3"
        Me.panelUltimoCESP3.Size = New System.Drawing.Size(521, 31)
        Me.panelUltimoCESP3.TabIndex = 206
        Me.panelUltimoCESP3.Visible = False
        '
        'ButtonEdit4
        '
        Me.ButtonEdit4.Location = New System.Drawing.Point(3, 4)
        Me.ButtonEdit4.Name = "ButtonEdit4"
        Me.ButtonEdit4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit4.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit4.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit4.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit4.Properties.ReadOnly = True
        Me.ButtonEdit4.Size = New System.Drawing.Size(511, 22)
        Me.ButtonEdit4.TabIndex = 199
        '
        'chkBilancioN3
        '
        Me.chkBilancioN3.Location = New System.Drawing.Point(24, 200)
        Me.chkBilancioN3.Name = "chkBilancioN3"
        Me.chkBilancioN3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBilancioN3.Properties.Appearance.Options.UseFont = True
        Me.chkBilancioN3.Properties.Caption = "Bilancio Anno-3"
        Me.chkBilancioN3.Size = New System.Drawing.Size(132, 21)
        Me.chkBilancioN3.TabIndex = 205
        '
        'panelUltimoCESP4
        '
        Me.panelUltimoCESP4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelUltimoCESP4.Controls.Add(Me.ButtonEdit5)
        Me.panelUltimoCESP4.Location = New System.Drawing.Point(162, 231)
        Me.panelUltimoCESP4.Name = "panelUltimoCESP4"
        Me.panelUltimoCESP4.Size = New System.Drawing.Size(521, 31)
        Me.panelUltimoCESP4.TabIndex = 208
        Me.panelUltimoCESP4.Visible = False
        '
        'ButtonEdit5
        '
        Me.ButtonEdit5.Location = New System.Drawing.Point(3, 4)
        Me.ButtonEdit5.Name = "ButtonEdit5"
        Me.ButtonEdit5.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit5.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit5.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit5.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit5.Properties.ReadOnly = True
        Me.ButtonEdit5.Size = New System.Drawing.Size(511, 22)
        Me.ButtonEdit5.TabIndex = 199
        '
        'chkBilancioN4
        '
        Me.chkBilancioN4.Location = New System.Drawing.Point(24, 235)
        Me.chkBilancioN4.Name = "chkBilancioN4"
        Me.chkBilancioN4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBilancioN4.Properties.Appearance.Options.UseFont = True
        Me.chkBilancioN4.Properties.Caption = "Bilancio Anno-4"
        Me.chkBilancioN4.Size = New System.Drawing.Size(132, 21)
        Me.chkBilancioN4.TabIndex = 207
        '
        'panelBudget
        '
        Me.panelBudget.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelBudget.Controls.Add(Me.ButtonEdit6)
        Me.panelBudget.Location = New System.Drawing.Point(162, 302)
        Me.panelBudget.Name = "panelBudget"
        Me.panelBudget.Size = New System.Drawing.Size(521, 31)
        Me.panelBudget.TabIndex = 210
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
        'chkBudget
        '
        Me.chkBudget.Location = New System.Drawing.Point(24, 306)
        Me.chkBudget.Name = "chkBudget"
        Me.chkBudget.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBudget.Properties.Appearance.Options.UseFont = True
        Me.chkBudget.Properties.Caption = "Budget"
        Me.chkBudget.Size = New System.Drawing.Size(109, 21)
        Me.chkBudget.TabIndex = 209
        Me.chkBudget.Visible = False
        '
        'panelCalcolo
        '
        Me.panelCalcolo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelCalcolo.Controls.Add(Me.lblInserimento)
        Me.panelCalcolo.Controls.Add(Me.pb1)
        Me.panelCalcolo.Location = New System.Drawing.Point(24, 376)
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
        Me.SimpleButton27.Location = New System.Drawing.Point(572, 344)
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
        Me.SimpleButton3.Location = New System.Drawing.Point(572, 439)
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
        Me.panelUltimo.Location = New System.Drawing.Point(162, 92)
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
        'chkRettifiche
        '
        Me.chkRettifiche.Location = New System.Drawing.Point(165, 269)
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
        Me.intAnno.Size = New System.Drawing.Size(71, 22)
        Me.intAnno.TabIndex = 217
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
        Me.LabelControl1.Location = New System.Drawing.Point(27, 56)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(112, 15)
        Me.LabelControl1.TabIndex = 222
        Me.LabelControl1.Text = "Anno di elaborazione"
        '
        'frmVisCheckupAziendaleConsuntivo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(690, 479)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.intAnno)
        Me.Controls.Add(Me.chkRettifiche)
        Me.Controls.Add(Me.panelUltimo)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton27)
        Me.Controls.Add(Me.panelCalcolo)
        Me.Controls.Add(Me.panelBudget)
        Me.Controls.Add(Me.chkBudget)
        Me.Controls.Add(Me.panelUltimoCESP4)
        Me.Controls.Add(Me.chkBilancioN4)
        Me.Controls.Add(Me.panelUltimoCESP3)
        Me.Controls.Add(Me.chkBilancioN3)
        Me.Controls.Add(Me.panelUltimoCESP2)
        Me.Controls.Add(Me.chkBilancioN2)
        Me.Controls.Add(Me.panelUltimoCESP1)
        Me.Controls.Add(Me.chkBilancioN1)
        Me.Controls.Add(Me.chkUltimoCESP)
        Me.Controls.Add(Me.btnAzienda)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.Image = My.Resources.Resources.stack_of_money_30px
        Me.Name = "frmVisCheckupAziendaleConsuntivo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AFHTYRR"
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
        CType(Me.panelUltimoCESP3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelUltimoCESP3.ResumeLayout(False)
        CType(Me.ButtonEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBilancioN3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelUltimoCESP4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelUltimoCESP4.ResumeLayout(False)
        CType(Me.ButtonEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBilancioN4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelBudget, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelBudget.ResumeLayout(False)
        CType(Me.ButtonEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBudget.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelCalcolo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelCalcolo.ResumeLayout(False)
        Me.panelCalcolo.PerformLayout()
        CType(Me.pb1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelUltimo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelUltimo.ResumeLayout(False)
        CType(Me.ButtonEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRettifiche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.intAnno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnAzienda As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkUltimoCESP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkBilancioN1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkBilancioN2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit4 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkBilancioN3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit5 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkBilancioN4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit6 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkBudget As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblInserimento As Label
    Friend WithEvents pb1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SimpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ButtonEdit7 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkRettifiche As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents intAnno As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents panelUltimoCESP1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimoCESP2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimoCESP3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimoCESP4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelBudget As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelCalcolo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimo As DevExpress.XtraEditors.PanelControl
End Class
