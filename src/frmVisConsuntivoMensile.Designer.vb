<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisConsuntivoMensile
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVisConsuntivoMensile))
        Me.btnAzienda = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkM01 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelM02 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkM02 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelM03 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkM03 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelM04 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit4 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkM04 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelM05 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit5 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkM05 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelBudget = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit6 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkBudget = New DevExpress.XtraEditors.CheckEdit()
        Me.panelCalcolo = New DevExpress.XtraEditors.PanelControl()
        Me.lblInserimento = New System.Windows.Forms.Label()
        Me.pb1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SimpleButton27 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.panelM01 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit7 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkRettifiche = New DevExpress.XtraEditors.CheckEdit()
        Me.intAnno = New DevExpress.XtraEditors.CalcEdit()
        Me.Label19 = New DevExpress.XtraEditors.LabelControl()
        Me.panelM06 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit8 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkM06 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelM07 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit9 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkM07 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelM08 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit10 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkM08 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelM09 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit11 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkM09 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelM10 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit12 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkM10 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelM11 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit13 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkM11 = New DevExpress.XtraEditors.CheckEdit()
        Me.panelM12 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit14 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkM12 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkM01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelM02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelM02.SuspendLayout()
        CType(Me.ButtonEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkM02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelM03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelM03.SuspendLayout()
        CType(Me.ButtonEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkM03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelM04, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelM04.SuspendLayout()
        CType(Me.ButtonEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkM04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelM05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelM05.SuspendLayout()
        CType(Me.ButtonEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkM05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelBudget, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelBudget.SuspendLayout()
        CType(Me.ButtonEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBudget.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelCalcolo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelCalcolo.SuspendLayout()
        CType(Me.pb1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelM01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelM01.SuspendLayout()
        CType(Me.ButtonEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRettifiche.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.intAnno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelM06, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelM06.SuspendLayout()
        CType(Me.ButtonEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkM06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelM07, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelM07.SuspendLayout()
        CType(Me.ButtonEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkM07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelM08, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelM08.SuspendLayout()
        CType(Me.ButtonEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkM08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelM09, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelM09.SuspendLayout()
        CType(Me.ButtonEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkM09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelM10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelM10.SuspendLayout()
        CType(Me.ButtonEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkM10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelM11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelM11.SuspendLayout()
        CType(Me.ButtonEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkM11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelM12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelM12.SuspendLayout()
        CType(Me.ButtonEdit14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkM12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'chkM01
        '
        Me.chkM01.Location = New System.Drawing.Point(24, 85)
        Me.chkM01.Name = "chkM01"
        Me.chkM01.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkM01.Properties.Appearance.Options.UseFont = True
        Me.chkM01.Properties.Caption = "Gennaio"
        Me.chkM01.Size = New System.Drawing.Size(132, 21)
        Me.chkM01.TabIndex = 199
        '
        'panelM02
        '
        Me.panelM02.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelM02.Controls.Add(Me.ButtonEdit2)
        Me.panelM02.Location = New System.Drawing.Point(162, 113)
        Me.panelM02.Name = "panelM02"
        Me.panelM02.Size = New System.Drawing.Size(521, 31)
        Me.panelM02.TabIndex = 202
        Me.panelM02.Visible = False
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
        'chkM02
        '
        Me.chkM02.Location = New System.Drawing.Point(24, 117)
        Me.chkM02.Name = "chkM02"
        Me.chkM02.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkM02.Properties.Appearance.Options.UseFont = True
        Me.chkM02.Properties.Caption = "Febbraio"
        Me.chkM02.Size = New System.Drawing.Size(132, 21)
        Me.chkM02.TabIndex = 201
        '
        'panelM03
        '
        Me.panelM03.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelM03.Controls.Add(Me.ButtonEdit3)
        Me.panelM03.Location = New System.Drawing.Point(162, 148)
        Me.panelM03.Name = "panelM03"
        Me.panelM03.Size = New System.Drawing.Size(521, 31)
        Me.panelM03.TabIndex = 204
        Me.panelM03.Visible = False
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
        'chkM03
        '
        Me.chkM03.Location = New System.Drawing.Point(24, 152)
        Me.chkM03.Name = "chkM03"
        Me.chkM03.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkM03.Properties.Appearance.Options.UseFont = True
        Me.chkM03.Properties.Caption = "Marzo"
        Me.chkM03.Size = New System.Drawing.Size(132, 21)
        Me.chkM03.TabIndex = 203
        '
        'panelM04
        '
        Me.panelM04.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelM04.Controls.Add(Me.ButtonEdit4)
        Me.panelM04.Location = New System.Drawing.Point(162, 183)
        Me.panelM04.Name = "panelM04"
        Me.panelM04.Size = New System.Drawing.Size(521, 31)
        Me.panelM04.TabIndex = 206
        Me.panelM04.Visible = False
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
        'chkM04
        '
        Me.chkM04.Location = New System.Drawing.Point(24, 187)
        Me.chkM04.Name = "chkM04"
        Me.chkM04.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkM04.Properties.Appearance.Options.UseFont = True
        Me.chkM04.Properties.Caption = "Aprile"
        Me.chkM04.Size = New System.Drawing.Size(132, 21)
        Me.chkM04.TabIndex = 205
        '
        'panelM05
        '
        Me.panelM05.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelM05.Controls.Add(Me.ButtonEdit5)
        Me.panelM05.Location = New System.Drawing.Point(162, 218)
        Me.panelM05.Name = "panelM05"
        Me.panelM05.Size = New System.Drawing.Size(521, 31)
        Me.panelM05.TabIndex = 208
        Me.panelM05.Visible = False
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
        'chkM05
        '
        Me.chkM05.Location = New System.Drawing.Point(24, 222)
        Me.chkM05.Name = "chkM05"
        Me.chkM05.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkM05.Properties.Appearance.Options.UseFont = True
        Me.chkM05.Properties.Caption = "Maggio"
        Me.chkM05.Size = New System.Drawing.Size(132, 21)
        Me.chkM05.TabIndex = 207
        '
        'panelBudget
        '
        Me.panelBudget.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelBudget.Controls.Add(Me.ButtonEdit6)
        Me.panelBudget.Location = New System.Drawing.Point(162, 527)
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
        Me.chkBudget.Location = New System.Drawing.Point(24, 531)
        Me.chkBudget.Name = "chkBudget"
        Me.chkBudget.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBudget.Properties.Appearance.Options.UseFont = True
        Me.chkBudget.Properties.Caption = "Budget"
        Me.chkBudget.Size = New System.Drawing.Size(109, 21)
        Me.chkBudget.TabIndex = 209
        '
        'panelCalcolo
        '
        Me.panelCalcolo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelCalcolo.Controls.Add(Me.lblInserimento)
        Me.panelCalcolo.Controls.Add(Me.pb1)
        Me.panelCalcolo.Location = New System.Drawing.Point(26, 596)
        Me.panelCalcolo.Name = "panelCalcolo"
        Me.panelCalcolo.Size = New System.Drawing.Size(659, 19)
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
        Me.pb1.Location = New System.Drawing.Point(3, 2)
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
        Me.SimpleButton27.Location = New System.Drawing.Point(574, 564)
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
        Me.SimpleButton3.Location = New System.Drawing.Point(574, 633)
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
        'panelM01
        '
        Me.panelM01.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelM01.Controls.Add(Me.ButtonEdit7)
        Me.panelM01.Location = New System.Drawing.Point(162, 79)
        Me.panelM01.Name = "panelM01"
        Me.panelM01.Size = New System.Drawing.Size(521, 31)
        Me.panelM01.TabIndex = 214
        Me.panelM01.Visible = False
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
        Me.chkRettifiche.Location = New System.Drawing.Point(165, 500)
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
        Me.intAnno.Location = New System.Drawing.Point(165, 46)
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
        'Label19
        '
        Me.Label19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Appearance.Options.UseFont = True
        Me.Label19.Location = New System.Drawing.Point(24, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 15)
        Me.Label19.TabIndex = 216
        Me.Label19.Text = "Anno"
        '
        'panelM06
        '
        Me.panelM06.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelM06.Controls.Add(Me.ButtonEdit8)
        Me.panelM06.Location = New System.Drawing.Point(162, 253)
        Me.panelM06.Name = "panelM06"
        Me.panelM06.Size = New System.Drawing.Size(521, 31)
        Me.panelM06.TabIndex = 219
        Me.panelM06.Visible = False
        '
        'ButtonEdit8
        '
        Me.ButtonEdit8.Location = New System.Drawing.Point(3, 4)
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
        'chkM06
        '
        Me.chkM06.Location = New System.Drawing.Point(24, 257)
        Me.chkM06.Name = "chkM06"
        Me.chkM06.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkM06.Properties.Appearance.Options.UseFont = True
        Me.chkM06.Properties.Caption = "Giugno"
        Me.chkM06.Size = New System.Drawing.Size(132, 21)
        Me.chkM06.TabIndex = 218
        '
        'panelM07
        '
        Me.panelM07.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelM07.Controls.Add(Me.ButtonEdit9)
        Me.panelM07.Location = New System.Drawing.Point(162, 288)
        Me.panelM07.Name = "panelM07"
        Me.panelM07.Size = New System.Drawing.Size(521, 31)
        Me.panelM07.TabIndex = 221
        Me.panelM07.Visible = False
        '
        'ButtonEdit9
        '
        Me.ButtonEdit9.Location = New System.Drawing.Point(3, 4)
        Me.ButtonEdit9.Name = "ButtonEdit9"
        Me.ButtonEdit9.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit9.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit9.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit9.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit9.Properties.ReadOnly = True
        Me.ButtonEdit9.Size = New System.Drawing.Size(511, 22)
        Me.ButtonEdit9.TabIndex = 199
        '
        'chkM07
        '
        Me.chkM07.Location = New System.Drawing.Point(24, 292)
        Me.chkM07.Name = "chkM07"
        Me.chkM07.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkM07.Properties.Appearance.Options.UseFont = True
        Me.chkM07.Properties.Caption = "Luglio"
        Me.chkM07.Size = New System.Drawing.Size(132, 21)
        Me.chkM07.TabIndex = 220
        '
        'panelM08
        '
        Me.panelM08.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelM08.Controls.Add(Me.ButtonEdit10)
        Me.panelM08.Location = New System.Drawing.Point(162, 323)
        Me.panelM08.Name = "panelM08"
        Me.panelM08.Size = New System.Drawing.Size(521, 31)
        Me.panelM08.TabIndex = 223
        Me.panelM08.Visible = False
        '
        'ButtonEdit10
        '
        Me.ButtonEdit10.Location = New System.Drawing.Point(3, 4)
        Me.ButtonEdit10.Name = "ButtonEdit10"
        Me.ButtonEdit10.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit10.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit10.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit10.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit10.Properties.ReadOnly = True
        Me.ButtonEdit10.Size = New System.Drawing.Size(511, 22)
        Me.ButtonEdit10.TabIndex = 199
        '
        'chkM08
        '
        Me.chkM08.Location = New System.Drawing.Point(24, 327)
        Me.chkM08.Name = "chkM08"
        Me.chkM08.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkM08.Properties.Appearance.Options.UseFont = True
        Me.chkM08.Properties.Caption = "Agosto"
        Me.chkM08.Size = New System.Drawing.Size(132, 21)
        Me.chkM08.TabIndex = 222
        '
        'panelM09
        '
        Me.panelM09.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelM09.Controls.Add(Me.ButtonEdit11)
        Me.panelM09.Location = New System.Drawing.Point(162, 358)
        Me.panelM09.Name = "panelM09"
        Me.panelM09.Size = New System.Drawing.Size(521, 31)
        Me.panelM09.TabIndex = 225
        Me.panelM09.Visible = False
        '
        'ButtonEdit11
        '
        Me.ButtonEdit11.Location = New System.Drawing.Point(3, 4)
        Me.ButtonEdit11.Name = "ButtonEdit11"
        Me.ButtonEdit11.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit11.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit11.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit11.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit11.Properties.ReadOnly = True
        Me.ButtonEdit11.Size = New System.Drawing.Size(511, 22)
        Me.ButtonEdit11.TabIndex = 199
        '
        'chkM09
        '
        Me.chkM09.Location = New System.Drawing.Point(24, 362)
        Me.chkM09.Name = "chkM09"
        Me.chkM09.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkM09.Properties.Appearance.Options.UseFont = True
        Me.chkM09.Properties.Caption = "Settembre"
        Me.chkM09.Size = New System.Drawing.Size(132, 21)
        Me.chkM09.TabIndex = 224
        '
        'panelM10
        '
        Me.panelM10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelM10.Controls.Add(Me.ButtonEdit12)
        Me.panelM10.Location = New System.Drawing.Point(162, 393)
        Me.panelM10.Name = "panelM10"
        Me.panelM10.Size = New System.Drawing.Size(521, 31)
        Me.panelM10.TabIndex = 227
        Me.panelM10.Visible = False
        '
        'ButtonEdit12
        '
        Me.ButtonEdit12.Location = New System.Drawing.Point(3, 4)
        Me.ButtonEdit12.Name = "ButtonEdit12"
        Me.ButtonEdit12.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit12.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit12.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit12.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit12.Properties.ReadOnly = True
        Me.ButtonEdit12.Size = New System.Drawing.Size(511, 22)
        Me.ButtonEdit12.TabIndex = 199
        '
        'chkM10
        '
        Me.chkM10.Location = New System.Drawing.Point(24, 397)
        Me.chkM10.Name = "chkM10"
        Me.chkM10.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkM10.Properties.Appearance.Options.UseFont = True
        Me.chkM10.Properties.Caption = "Ottobre"
        Me.chkM10.Size = New System.Drawing.Size(132, 21)
        Me.chkM10.TabIndex = 226
        '
        'panelM11
        '
        Me.panelM11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelM11.Controls.Add(Me.ButtonEdit13)
        Me.panelM11.Location = New System.Drawing.Point(162, 428)
        Me.panelM11.Name = "panelM11"
        Me.panelM11.Size = New System.Drawing.Size(521, 31)
        Me.panelM11.TabIndex = 229
        Me.panelM11.Visible = False
        '
        'ButtonEdit13
        '
        Me.ButtonEdit13.Location = New System.Drawing.Point(3, 4)
        Me.ButtonEdit13.Name = "ButtonEdit13"
        Me.ButtonEdit13.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit13.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit13.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit13.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit13.Properties.ReadOnly = True
        Me.ButtonEdit13.Size = New System.Drawing.Size(511, 22)
        Me.ButtonEdit13.TabIndex = 199
        '
        'chkM11
        '
        Me.chkM11.Location = New System.Drawing.Point(24, 432)
        Me.chkM11.Name = "chkM11"
        Me.chkM11.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkM11.Properties.Appearance.Options.UseFont = True
        Me.chkM11.Properties.Caption = "Novembre"
        Me.chkM11.Size = New System.Drawing.Size(132, 21)
        Me.chkM11.TabIndex = 228
        '
        'panelM12
        '
        Me.panelM12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelM12.Controls.Add(Me.ButtonEdit14)
        Me.panelM12.Location = New System.Drawing.Point(162, 463)
        Me.panelM12.Name = "panelM12"
        Me.panelM12.Size = New System.Drawing.Size(521, 31)
        Me.panelM12.TabIndex = 231
        Me.panelM12.Visible = False
        '
        'ButtonEdit14
        '
        Me.ButtonEdit14.Location = New System.Drawing.Point(3, 4)
        Me.ButtonEdit14.Name = "ButtonEdit14"
        Me.ButtonEdit14.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit14.Properties.Appearance.Options.UseFont = True
        Me.ButtonEdit14.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonEdit14.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonEdit14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit14.Properties.ReadOnly = True
        Me.ButtonEdit14.Size = New System.Drawing.Size(511, 22)
        Me.ButtonEdit14.TabIndex = 199
        '
        'chkM12
        '
        Me.chkM12.Location = New System.Drawing.Point(24, 467)
        Me.chkM12.Name = "chkM12"
        Me.chkM12.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkM12.Properties.Appearance.Options.UseFont = True
        Me.chkM12.Properties.Caption = "Dicembre"
        Me.chkM12.Size = New System.Drawing.Size(132, 21)
        Me.chkM12.TabIndex = 230
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(24, 15)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl3.TabIndex = 222
        Me.LabelControl3.Text = "Azienda"
        '
        'frmVisConsuntivoMensile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(690, 674)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.panelM12)
        Me.Controls.Add(Me.chkM12)
        Me.Controls.Add(Me.panelM11)
        Me.Controls.Add(Me.chkM11)
        Me.Controls.Add(Me.panelM10)
        Me.Controls.Add(Me.chkM10)
        Me.Controls.Add(Me.panelM09)
        Me.Controls.Add(Me.chkM09)
        Me.Controls.Add(Me.panelM08)
        Me.Controls.Add(Me.chkM08)
        Me.Controls.Add(Me.panelM07)
        Me.Controls.Add(Me.chkM07)
        Me.Controls.Add(Me.panelM06)
        Me.Controls.Add(Me.chkM06)
        Me.Controls.Add(Me.intAnno)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.chkRettifiche)
        Me.Controls.Add(Me.panelM01)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton27)
        Me.Controls.Add(Me.panelCalcolo)
        Me.Controls.Add(Me.panelBudget)
        Me.Controls.Add(Me.chkBudget)
        Me.Controls.Add(Me.panelM05)
        Me.Controls.Add(Me.chkM05)
        Me.Controls.Add(Me.panelM04)
        Me.Controls.Add(Me.chkM04)
        Me.Controls.Add(Me.panelM03)
        Me.Controls.Add(Me.chkM03)
        Me.Controls.Add(Me.panelM02)
        Me.Controls.Add(Me.chkM02)
        Me.Controls.Add(Me.chkM01)
        Me.Controls.Add(Me.btnAzienda)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.Image = Global.TALVOVEX.My.Resources.Resources.stack_of_money_30px
        Me.Name = "frmVisConsuntivoMensile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AQHWYR"
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkM01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelM02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelM02.ResumeLayout(False)
        CType(Me.ButtonEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkM02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelM03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelM03.ResumeLayout(False)
        CType(Me.ButtonEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkM03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelM04, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelM04.ResumeLayout(False)
        CType(Me.ButtonEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkM04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelM05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelM05.ResumeLayout(False)
        CType(Me.ButtonEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkM05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelBudget, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelBudget.ResumeLayout(False)
        CType(Me.ButtonEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBudget.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelCalcolo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelCalcolo.ResumeLayout(False)
        Me.panelCalcolo.PerformLayout()
        CType(Me.pb1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelM01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelM01.ResumeLayout(False)
        CType(Me.ButtonEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRettifiche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.intAnno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelM06, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelM06.ResumeLayout(False)
        CType(Me.ButtonEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkM06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelM07, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelM07.ResumeLayout(False)
        CType(Me.ButtonEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkM07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelM08, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelM08.ResumeLayout(False)
        CType(Me.ButtonEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkM08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelM09, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelM09.ResumeLayout(False)
        CType(Me.ButtonEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkM09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelM10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelM10.ResumeLayout(False)
        CType(Me.ButtonEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkM10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelM11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelM11.ResumeLayout(False)
        CType(Me.ButtonEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkM11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelM12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelM12.ResumeLayout(False)
        CType(Me.ButtonEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkM12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAzienda As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkM01 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkM02 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkM03 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit4 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkM04 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit5 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkM05 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit6 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkBudget As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblInserimento As System.Windows.Forms.Label
    Friend WithEvents pb1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SimpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ButtonEdit7 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkRettifiche As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents intAnno As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents ButtonEdit8 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkM06 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit9 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkM07 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit10 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkM08 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit11 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkM09 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit12 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkM10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit13 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkM11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit14 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkM12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents panelM02 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelM03 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelM04 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelM05 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelBudget As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelCalcolo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelM01 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelM06 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelM07 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelM08 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelM09 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelM10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelM11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelM12 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label19 As DevExpress.XtraEditors.LabelControl
End Class
