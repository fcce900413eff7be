<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEditRigaTributario
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditRigaTributario))
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.valGEN = New DevExpress.XtraEditors.CalcEdit()
        Me.valFEB = New DevExpress.XtraEditors.CalcEdit()
        Me.valMAR = New DevExpress.XtraEditors.CalcEdit()
        Me.valAPR = New DevExpress.XtraEditors.CalcEdit()
        Me.valMAG = New DevExpress.XtraEditors.CalcEdit()
        Me.valGIU = New DevExpress.XtraEditors.CalcEdit()
        Me.valLUG = New DevExpress.XtraEditors.CalcEdit()
        Me.valAGO = New DevExpress.XtraEditors.CalcEdit()
        Me.valSET = New DevExpress.XtraEditors.CalcEdit()
        Me.valOTT = New DevExpress.XtraEditors.CalcEdit()
        Me.valNOV = New DevExpress.XtraEditors.CalcEdit()
        Me.valDIC = New DevExpress.XtraEditors.CalcEdit()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.valTotaleCapitale = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.valTotaleOneriFinanziari = New DevExpress.XtraEditors.CalcEdit()
        Me.valDICo = New DevExpress.XtraEditors.CalcEdit()
        Me.valNOVo = New DevExpress.XtraEditors.CalcEdit()
        Me.valOTTo = New DevExpress.XtraEditors.CalcEdit()
        Me.valSETo = New DevExpress.XtraEditors.CalcEdit()
        Me.valAGOo = New DevExpress.XtraEditors.CalcEdit()
        Me.valLUGo = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.valGIUo = New DevExpress.XtraEditors.CalcEdit()
        Me.valMAGo = New DevExpress.XtraEditors.CalcEdit()
        Me.valAPRo = New DevExpress.XtraEditors.CalcEdit()
        Me.valMARo = New DevExpress.XtraEditors.CalcEdit()
        Me.valFEBo = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.valGENo = New DevExpress.XtraEditors.CalcEdit()
        Me.panEDIT = New DevExpress.XtraEditors.PanelControl()
        CType(Me.valGEN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valFEB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valMAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAPR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valMAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valGIU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valLUG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAGO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valSET.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valOTT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valNOV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valDIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valTotaleCapitale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valTotaleOneriFinanziari.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valDICo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valNOVo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valOTTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valSETo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAGOo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valLUGo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valGIUo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valMAGo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAPRo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valMARo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valFEBo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valGENo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panEDIT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panEDIT.SuspendLayout()
        Me.SuspendLayout()
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(761, 331)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 1
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(651, 331)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 0
        Me.SimpleButton3.Text = "Conferma"
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.LabelControl29.Appearance.Options.UseForeColor = True
        Me.LabelControl29.Location = New System.Drawing.Point(699, 312)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(20, 17)
        Me.LabelControl29.TabIndex = 332
        Me.LabelControl29.Text = "F10"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.LabelControl30.Appearance.Options.UseForeColor = True
        Me.LabelControl30.Location = New System.Drawing.Point(808, 311)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(13, 17)
        Me.LabelControl30.TabIndex = 333
        Me.LabelControl30.Text = "F9"
        '
        'valGEN
        '
        Me.valGEN.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valGEN.EnterMoveNextControl = True
        Me.valGEN.Location = New System.Drawing.Point(153, 31)
        Me.valGEN.Name = "valGEN"
        Me.valGEN.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valGEN.Properties.Appearance.Options.UseFont = True
        Me.valGEN.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valGEN.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valGEN.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valGEN.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valGEN.Properties.AppearanceFocused.Options.UseFont = True
        Me.valGEN.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valGEN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valGEN.Properties.DisplayFormat.FormatString = "c2"
        Me.valGEN.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valGEN.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valGEN.Properties.MaskSettings.Set("mask", "c2")
        Me.valGEN.Properties.NullText = "0"
        Me.valGEN.Size = New System.Drawing.Size(112, 22)
        Me.valGEN.TabIndex = 0
        '
        'valFEB
        '
        Me.valFEB.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valFEB.EnterMoveNextControl = True
        Me.valFEB.Location = New System.Drawing.Point(271, 31)
        Me.valFEB.Name = "valFEB"
        Me.valFEB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valFEB.Properties.Appearance.Options.UseFont = True
        Me.valFEB.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valFEB.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valFEB.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valFEB.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valFEB.Properties.AppearanceFocused.Options.UseFont = True
        Me.valFEB.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valFEB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valFEB.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valFEB.Properties.MaskSettings.Set("mask", "c2")
        Me.valFEB.Properties.NullText = "0"
        Me.valFEB.Size = New System.Drawing.Size(112, 22)
        Me.valFEB.TabIndex = 2
        '
        'valMAR
        '
        Me.valMAR.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valMAR.EnterMoveNextControl = True
        Me.valMAR.Location = New System.Drawing.Point(389, 31)
        Me.valMAR.Name = "valMAR"
        Me.valMAR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valMAR.Properties.Appearance.Options.UseFont = True
        Me.valMAR.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valMAR.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valMAR.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valMAR.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valMAR.Properties.AppearanceFocused.Options.UseFont = True
        Me.valMAR.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valMAR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valMAR.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valMAR.Properties.MaskSettings.Set("mask", "c2")
        Me.valMAR.Properties.NullText = "0"
        Me.valMAR.Size = New System.Drawing.Size(112, 22)
        Me.valMAR.TabIndex = 4
        '
        'valAPR
        '
        Me.valAPR.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valAPR.EnterMoveNextControl = True
        Me.valAPR.Location = New System.Drawing.Point(507, 31)
        Me.valAPR.Name = "valAPR"
        Me.valAPR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valAPR.Properties.Appearance.Options.UseFont = True
        Me.valAPR.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valAPR.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valAPR.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valAPR.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valAPR.Properties.AppearanceFocused.Options.UseFont = True
        Me.valAPR.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valAPR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valAPR.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valAPR.Properties.MaskSettings.Set("mask", "c2")
        Me.valAPR.Properties.NullText = "0"
        Me.valAPR.Size = New System.Drawing.Size(112, 22)
        Me.valAPR.TabIndex = 6
        '
        'valMAG
        '
        Me.valMAG.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valMAG.EnterMoveNextControl = True
        Me.valMAG.Location = New System.Drawing.Point(625, 31)
        Me.valMAG.Name = "valMAG"
        Me.valMAG.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valMAG.Properties.Appearance.Options.UseFont = True
        Me.valMAG.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valMAG.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valMAG.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valMAG.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valMAG.Properties.AppearanceFocused.Options.UseFont = True
        Me.valMAG.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valMAG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valMAG.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valMAG.Properties.MaskSettings.Set("mask", "c2")
        Me.valMAG.Properties.NullText = "0"
        Me.valMAG.Size = New System.Drawing.Size(112, 22)
        Me.valMAG.TabIndex = 8
        '
        'valGIU
        '
        Me.valGIU.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valGIU.EnterMoveNextControl = True
        Me.valGIU.Location = New System.Drawing.Point(743, 31)
        Me.valGIU.Name = "valGIU"
        Me.valGIU.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valGIU.Properties.Appearance.Options.UseFont = True
        Me.valGIU.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valGIU.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valGIU.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valGIU.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valGIU.Properties.AppearanceFocused.Options.UseFont = True
        Me.valGIU.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valGIU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valGIU.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valGIU.Properties.MaskSettings.Set("mask", "c2")
        Me.valGIU.Properties.NullText = "0"
        Me.valGIU.Size = New System.Drawing.Size(112, 22)
        Me.valGIU.TabIndex = 10
        '
        'valLUG
        '
        Me.valLUG.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valLUG.EnterMoveNextControl = True
        Me.valLUG.Location = New System.Drawing.Point(153, 136)
        Me.valLUG.Name = "valLUG"
        Me.valLUG.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valLUG.Properties.Appearance.Options.UseFont = True
        Me.valLUG.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valLUG.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valLUG.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valLUG.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valLUG.Properties.AppearanceFocused.Options.UseFont = True
        Me.valLUG.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valLUG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valLUG.Properties.DisplayFormat.FormatString = "c2"
        Me.valLUG.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valLUG.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valLUG.Properties.MaskSettings.Set("mask", "c2")
        Me.valLUG.Properties.NullText = "0"
        Me.valLUG.Size = New System.Drawing.Size(112, 22)
        Me.valLUG.TabIndex = 12
        '
        'valAGO
        '
        Me.valAGO.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valAGO.EnterMoveNextControl = True
        Me.valAGO.Location = New System.Drawing.Point(271, 136)
        Me.valAGO.Name = "valAGO"
        Me.valAGO.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valAGO.Properties.Appearance.Options.UseFont = True
        Me.valAGO.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valAGO.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valAGO.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valAGO.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valAGO.Properties.AppearanceFocused.Options.UseFont = True
        Me.valAGO.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valAGO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valAGO.Properties.DisplayFormat.FormatString = "c2"
        Me.valAGO.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valAGO.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valAGO.Properties.MaskSettings.Set("mask", "c2")
        Me.valAGO.Properties.NullText = "0"
        Me.valAGO.Size = New System.Drawing.Size(112, 22)
        Me.valAGO.TabIndex = 14
        '
        'valSET
        '
        Me.valSET.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valSET.EnterMoveNextControl = True
        Me.valSET.Location = New System.Drawing.Point(389, 136)
        Me.valSET.Name = "valSET"
        Me.valSET.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valSET.Properties.Appearance.Options.UseFont = True
        Me.valSET.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valSET.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valSET.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valSET.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valSET.Properties.AppearanceFocused.Options.UseFont = True
        Me.valSET.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valSET.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valSET.Properties.DisplayFormat.FormatString = "c2"
        Me.valSET.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valSET.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valSET.Properties.MaskSettings.Set("mask", "c2")
        Me.valSET.Properties.NullText = "0"
        Me.valSET.Size = New System.Drawing.Size(112, 22)
        Me.valSET.TabIndex = 16
        '
        'valOTT
        '
        Me.valOTT.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valOTT.EnterMoveNextControl = True
        Me.valOTT.Location = New System.Drawing.Point(507, 136)
        Me.valOTT.Name = "valOTT"
        Me.valOTT.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valOTT.Properties.Appearance.Options.UseFont = True
        Me.valOTT.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valOTT.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valOTT.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valOTT.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valOTT.Properties.AppearanceFocused.Options.UseFont = True
        Me.valOTT.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valOTT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valOTT.Properties.DisplayFormat.FormatString = "c2"
        Me.valOTT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valOTT.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valOTT.Properties.MaskSettings.Set("mask", "c2")
        Me.valOTT.Properties.NullText = "0"
        Me.valOTT.Size = New System.Drawing.Size(112, 22)
        Me.valOTT.TabIndex = 18
        '
        'valNOV
        '
        Me.valNOV.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valNOV.EnterMoveNextControl = True
        Me.valNOV.Location = New System.Drawing.Point(625, 136)
        Me.valNOV.Name = "valNOV"
        Me.valNOV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valNOV.Properties.Appearance.Options.UseFont = True
        Me.valNOV.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valNOV.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valNOV.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valNOV.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valNOV.Properties.AppearanceFocused.Options.UseFont = True
        Me.valNOV.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valNOV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valNOV.Properties.DisplayFormat.FormatString = "c2"
        Me.valNOV.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valNOV.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valNOV.Properties.MaskSettings.Set("mask", "c2")
        Me.valNOV.Properties.NullText = "0"
        Me.valNOV.Size = New System.Drawing.Size(112, 22)
        Me.valNOV.TabIndex = 20
        '
        'valDIC
        '
        Me.valDIC.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valDIC.EnterMoveNextControl = True
        Me.valDIC.Location = New System.Drawing.Point(743, 136)
        Me.valDIC.Name = "valDIC"
        Me.valDIC.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valDIC.Properties.Appearance.Options.UseFont = True
        Me.valDIC.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valDIC.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valDIC.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valDIC.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valDIC.Properties.AppearanceFocused.Options.UseFont = True
        Me.valDIC.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valDIC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valDIC.Properties.DisplayFormat.FormatString = "c2"
        Me.valDIC.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valDIC.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valDIC.Properties.MaskSettings.Set("mask", "c2")
        Me.valDIC.Properties.NullText = "0"
        Me.valDIC.Size = New System.Drawing.Size(112, 22)
        Me.valDIC.TabIndex = 22
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.ImageOptions.Image = CType(resources.GetObject("SimpleButton5.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton5.Location = New System.Drawing.Point(12, 269)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton5.TabIndex = 343
        Me.SimpleButton5.Text = "Azzera"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Appearance.Options.UseTextOptions = True
        Me.LabelControl26.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl26.Location = New System.Drawing.Point(153, 11)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(26, 17)
        Me.LabelControl26.TabIndex = 369
        Me.LabelControl26.Text = "GEN"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Appearance.Options.UseTextOptions = True
        Me.LabelControl25.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl25.Location = New System.Drawing.Point(271, 11)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(22, 17)
        Me.LabelControl25.TabIndex = 370
        Me.LabelControl25.Text = "FEB"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Appearance.Options.UseTextOptions = True
        Me.LabelControl24.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl24.Location = New System.Drawing.Point(389, 11)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(30, 17)
        Me.LabelControl24.TabIndex = 371
        Me.LabelControl24.Text = "MAR"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Appearance.Options.UseTextOptions = True
        Me.LabelControl23.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl23.Location = New System.Drawing.Point(507, 11)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(26, 17)
        Me.LabelControl23.TabIndex = 372
        Me.LabelControl23.Text = "APR"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Appearance.Options.UseTextOptions = True
        Me.LabelControl22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl22.Location = New System.Drawing.Point(625, 11)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(30, 17)
        Me.LabelControl22.TabIndex = 373
        Me.LabelControl22.Text = "MAG"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Appearance.Options.UseTextOptions = True
        Me.LabelControl21.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl21.Location = New System.Drawing.Point(743, 10)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(22, 17)
        Me.LabelControl21.TabIndex = 374
        Me.LabelControl21.Text = "GIU"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Appearance.Options.UseTextOptions = True
        Me.LabelControl20.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl20.Location = New System.Drawing.Point(153, 116)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(25, 17)
        Me.LabelControl20.TabIndex = 375
        Me.LabelControl20.Text = "LUG"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl19.Location = New System.Drawing.Point(271, 116)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(28, 17)
        Me.LabelControl19.TabIndex = 376
        Me.LabelControl19.Text = "AGO"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseTextOptions = True
        Me.LabelControl18.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl18.Location = New System.Drawing.Point(389, 116)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(22, 17)
        Me.LabelControl18.TabIndex = 377
        Me.LabelControl18.Text = "SET"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl17.Location = New System.Drawing.Point(507, 116)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(26, 17)
        Me.LabelControl17.TabIndex = 378
        Me.LabelControl17.Text = "OTT"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl16.Location = New System.Drawing.Point(626, 116)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(29, 17)
        Me.LabelControl16.TabIndex = 379
        Me.LabelControl16.Text = "NOV"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl15.Location = New System.Drawing.Point(744, 116)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(22, 17)
        Me.LabelControl15.TabIndex = 380
        Me.LabelControl15.Text = "DIC"
        '
        'valTotaleCapitale
        '
        Me.valTotaleCapitale.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valTotaleCapitale.EnterMoveNextControl = True
        Me.valTotaleCapitale.Location = New System.Drawing.Point(743, 214)
        Me.valTotaleCapitale.Name = "valTotaleCapitale"
        Me.valTotaleCapitale.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valTotaleCapitale.Properties.Appearance.Options.UseFont = True
        Me.valTotaleCapitale.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valTotaleCapitale.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valTotaleCapitale.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valTotaleCapitale.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valTotaleCapitale.Properties.AppearanceFocused.Options.UseFont = True
        Me.valTotaleCapitale.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valTotaleCapitale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valTotaleCapitale.Properties.DisplayFormat.FormatString = "c2"
        Me.valTotaleCapitale.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valTotaleCapitale.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valTotaleCapitale.Properties.MaskSettings.Set("mask", "c2")
        Me.valTotaleCapitale.Properties.NullText = "0"
        Me.valTotaleCapitale.Properties.ReadOnly = True
        Me.valTotaleCapitale.Size = New System.Drawing.Size(112, 22)
        Me.valTotaleCapitale.TabIndex = 384
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Appearance.Options.UseTextOptions = True
        Me.LabelControl28.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl28.Location = New System.Drawing.Point(570, 215)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(85, 17)
        Me.LabelControl28.TabIndex = 385
        Me.LabelControl28.Text = "Totale capitale"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl5.Location = New System.Drawing.Point(570, 243)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(150, 17)
        Me.LabelControl5.TabIndex = 403
        Me.LabelControl5.Text = "Totale sanzioni e interessi"
        '
        'valTotaleOneriFinanziari
        '
        Me.valTotaleOneriFinanziari.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valTotaleOneriFinanziari.EnterMoveNextControl = True
        Me.valTotaleOneriFinanziari.Location = New System.Drawing.Point(743, 242)
        Me.valTotaleOneriFinanziari.Name = "valTotaleOneriFinanziari"
        Me.valTotaleOneriFinanziari.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valTotaleOneriFinanziari.Properties.Appearance.Options.UseFont = True
        Me.valTotaleOneriFinanziari.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valTotaleOneriFinanziari.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valTotaleOneriFinanziari.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valTotaleOneriFinanziari.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valTotaleOneriFinanziari.Properties.AppearanceFocused.Options.UseFont = True
        Me.valTotaleOneriFinanziari.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valTotaleOneriFinanziari.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valTotaleOneriFinanziari.Properties.DisplayFormat.FormatString = "c2"
        Me.valTotaleOneriFinanziari.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valTotaleOneriFinanziari.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valTotaleOneriFinanziari.Properties.MaskSettings.Set("mask", "c2")
        Me.valTotaleOneriFinanziari.Properties.NullText = "0"
        Me.valTotaleOneriFinanziari.Properties.ReadOnly = True
        Me.valTotaleOneriFinanziari.Size = New System.Drawing.Size(112, 22)
        Me.valTotaleOneriFinanziari.TabIndex = 402
        '
        'valDICo
        '
        Me.valDICo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valDICo.EnterMoveNextControl = True
        Me.valDICo.Location = New System.Drawing.Point(743, 161)
        Me.valDICo.Name = "valDICo"
        Me.valDICo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valDICo.Properties.Appearance.Options.UseFont = True
        Me.valDICo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valDICo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valDICo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valDICo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valDICo.Properties.AppearanceFocused.Options.UseFont = True
        Me.valDICo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valDICo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valDICo.Properties.DisplayFormat.FormatString = "c2"
        Me.valDICo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valDICo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valDICo.Properties.MaskSettings.Set("mask", "c2")
        Me.valDICo.Properties.NullText = "0"
        Me.valDICo.Size = New System.Drawing.Size(112, 22)
        Me.valDICo.TabIndex = 23
        '
        'valNOVo
        '
        Me.valNOVo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valNOVo.EnterMoveNextControl = True
        Me.valNOVo.Location = New System.Drawing.Point(625, 161)
        Me.valNOVo.Name = "valNOVo"
        Me.valNOVo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valNOVo.Properties.Appearance.Options.UseFont = True
        Me.valNOVo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valNOVo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valNOVo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valNOVo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valNOVo.Properties.AppearanceFocused.Options.UseFont = True
        Me.valNOVo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valNOVo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valNOVo.Properties.DisplayFormat.FormatString = "c2"
        Me.valNOVo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valNOVo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valNOVo.Properties.MaskSettings.Set("mask", "c2")
        Me.valNOVo.Properties.NullText = "0"
        Me.valNOVo.Size = New System.Drawing.Size(112, 22)
        Me.valNOVo.TabIndex = 21
        '
        'valOTTo
        '
        Me.valOTTo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valOTTo.EnterMoveNextControl = True
        Me.valOTTo.Location = New System.Drawing.Point(507, 161)
        Me.valOTTo.Name = "valOTTo"
        Me.valOTTo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valOTTo.Properties.Appearance.Options.UseFont = True
        Me.valOTTo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valOTTo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valOTTo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valOTTo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valOTTo.Properties.AppearanceFocused.Options.UseFont = True
        Me.valOTTo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valOTTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valOTTo.Properties.DisplayFormat.FormatString = "c2"
        Me.valOTTo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valOTTo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valOTTo.Properties.MaskSettings.Set("mask", "c2")
        Me.valOTTo.Properties.NullText = "0"
        Me.valOTTo.Size = New System.Drawing.Size(112, 22)
        Me.valOTTo.TabIndex = 19
        '
        'valSETo
        '
        Me.valSETo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valSETo.EnterMoveNextControl = True
        Me.valSETo.Location = New System.Drawing.Point(389, 161)
        Me.valSETo.Name = "valSETo"
        Me.valSETo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valSETo.Properties.Appearance.Options.UseFont = True
        Me.valSETo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valSETo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valSETo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valSETo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valSETo.Properties.AppearanceFocused.Options.UseFont = True
        Me.valSETo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valSETo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valSETo.Properties.DisplayFormat.FormatString = "c2"
        Me.valSETo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valSETo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valSETo.Properties.MaskSettings.Set("mask", "c2")
        Me.valSETo.Properties.NullText = "0"
        Me.valSETo.Size = New System.Drawing.Size(112, 22)
        Me.valSETo.TabIndex = 17
        '
        'valAGOo
        '
        Me.valAGOo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valAGOo.EnterMoveNextControl = True
        Me.valAGOo.Location = New System.Drawing.Point(271, 161)
        Me.valAGOo.Name = "valAGOo"
        Me.valAGOo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valAGOo.Properties.Appearance.Options.UseFont = True
        Me.valAGOo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valAGOo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valAGOo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valAGOo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valAGOo.Properties.AppearanceFocused.Options.UseFont = True
        Me.valAGOo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valAGOo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valAGOo.Properties.DisplayFormat.FormatString = "c2"
        Me.valAGOo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valAGOo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valAGOo.Properties.MaskSettings.Set("mask", "c2")
        Me.valAGOo.Properties.NullText = "0"
        Me.valAGOo.Size = New System.Drawing.Size(112, 22)
        Me.valAGOo.TabIndex = 15
        '
        'valLUGo
        '
        Me.valLUGo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valLUGo.EnterMoveNextControl = True
        Me.valLUGo.Location = New System.Drawing.Point(153, 161)
        Me.valLUGo.Name = "valLUGo"
        Me.valLUGo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valLUGo.Properties.Appearance.Options.UseFont = True
        Me.valLUGo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valLUGo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valLUGo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valLUGo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valLUGo.Properties.AppearanceFocused.Options.UseFont = True
        Me.valLUGo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valLUGo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valLUGo.Properties.DisplayFormat.FormatString = "c2"
        Me.valLUGo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valLUGo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valLUGo.Properties.MaskSettings.Set("mask", "c2")
        Me.valLUGo.Properties.NullText = "0"
        Me.valLUGo.Size = New System.Drawing.Size(112, 22)
        Me.valLUGo.TabIndex = 13
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.Location = New System.Drawing.Point(12, 162)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(111, 17)
        Me.LabelControl3.TabIndex = 395
        Me.LabelControl3.Text = "Sanzioni e Interessi"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.Location = New System.Drawing.Point(12, 137)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(85, 17)
        Me.LabelControl4.TabIndex = 394
        Me.LabelControl4.Text = "Quota capitale"
        '
        'valGIUo
        '
        Me.valGIUo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valGIUo.EnterMoveNextControl = True
        Me.valGIUo.Location = New System.Drawing.Point(743, 56)
        Me.valGIUo.Name = "valGIUo"
        Me.valGIUo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valGIUo.Properties.Appearance.Options.UseFont = True
        Me.valGIUo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valGIUo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valGIUo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valGIUo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valGIUo.Properties.AppearanceFocused.Options.UseFont = True
        Me.valGIUo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valGIUo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valGIUo.Properties.DisplayFormat.FormatString = "c2"
        Me.valGIUo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valGIUo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valGIUo.Properties.MaskSettings.Set("mask", "c2")
        Me.valGIUo.Properties.NullText = "0"
        Me.valGIUo.Size = New System.Drawing.Size(112, 22)
        Me.valGIUo.TabIndex = 11
        '
        'valMAGo
        '
        Me.valMAGo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valMAGo.EnterMoveNextControl = True
        Me.valMAGo.Location = New System.Drawing.Point(625, 56)
        Me.valMAGo.Name = "valMAGo"
        Me.valMAGo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valMAGo.Properties.Appearance.Options.UseFont = True
        Me.valMAGo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valMAGo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valMAGo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valMAGo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valMAGo.Properties.AppearanceFocused.Options.UseFont = True
        Me.valMAGo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valMAGo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valMAGo.Properties.DisplayFormat.FormatString = "c2"
        Me.valMAGo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valMAGo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valMAGo.Properties.MaskSettings.Set("mask", "c2")
        Me.valMAGo.Properties.NullText = "0"
        Me.valMAGo.Size = New System.Drawing.Size(112, 22)
        Me.valMAGo.TabIndex = 9
        '
        'valAPRo
        '
        Me.valAPRo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valAPRo.EnterMoveNextControl = True
        Me.valAPRo.Location = New System.Drawing.Point(505, 56)
        Me.valAPRo.Name = "valAPRo"
        Me.valAPRo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valAPRo.Properties.Appearance.Options.UseFont = True
        Me.valAPRo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valAPRo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valAPRo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valAPRo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valAPRo.Properties.AppearanceFocused.Options.UseFont = True
        Me.valAPRo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valAPRo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valAPRo.Properties.DisplayFormat.FormatString = "c2"
        Me.valAPRo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valAPRo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valAPRo.Properties.MaskSettings.Set("mask", "c2")
        Me.valAPRo.Properties.NullText = "0"
        Me.valAPRo.Size = New System.Drawing.Size(112, 22)
        Me.valAPRo.TabIndex = 7
        '
        'valMARo
        '
        Me.valMARo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valMARo.EnterMoveNextControl = True
        Me.valMARo.Location = New System.Drawing.Point(389, 56)
        Me.valMARo.Name = "valMARo"
        Me.valMARo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valMARo.Properties.Appearance.Options.UseFont = True
        Me.valMARo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valMARo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valMARo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valMARo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valMARo.Properties.AppearanceFocused.Options.UseFont = True
        Me.valMARo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valMARo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valMARo.Properties.DisplayFormat.FormatString = "c2"
        Me.valMARo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valMARo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valMARo.Properties.MaskSettings.Set("mask", "c2")
        Me.valMARo.Properties.NullText = "0"
        Me.valMARo.Size = New System.Drawing.Size(112, 22)
        Me.valMARo.TabIndex = 5
        '
        'valFEBo
        '
        Me.valFEBo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valFEBo.EnterMoveNextControl = True
        Me.valFEBo.Location = New System.Drawing.Point(271, 56)
        Me.valFEBo.Name = "valFEBo"
        Me.valFEBo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valFEBo.Properties.Appearance.Options.UseFont = True
        Me.valFEBo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valFEBo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valFEBo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valFEBo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valFEBo.Properties.AppearanceFocused.Options.UseFont = True
        Me.valFEBo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valFEBo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valFEBo.Properties.DisplayFormat.FormatString = "c2"
        Me.valFEBo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valFEBo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valFEBo.Properties.MaskSettings.Set("mask", "c2")
        Me.valFEBo.Properties.NullText = "0"
        Me.valFEBo.Size = New System.Drawing.Size(112, 22)
        Me.valFEBo.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.Location = New System.Drawing.Point(12, 57)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(111, 17)
        Me.LabelControl2.TabIndex = 388
        Me.LabelControl2.Text = "Sanzioni e Interessi"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.Location = New System.Drawing.Point(12, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(85, 17)
        Me.LabelControl1.TabIndex = 387
        Me.LabelControl1.Text = "Quota capitale"
        '
        'valGENo
        '
        Me.valGENo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valGENo.EnterMoveNextControl = True
        Me.valGENo.Location = New System.Drawing.Point(153, 56)
        Me.valGENo.Name = "valGENo"
        Me.valGENo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valGENo.Properties.Appearance.Options.UseFont = True
        Me.valGENo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valGENo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valGENo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valGENo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valGENo.Properties.AppearanceFocused.Options.UseFont = True
        Me.valGENo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valGENo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valGENo.Properties.DisplayFormat.FormatString = "c2"
        Me.valGENo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valGENo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valGENo.Properties.MaskSettings.Set("mask", "c2")
        Me.valGENo.Properties.NullText = "0"
        Me.valGENo.Size = New System.Drawing.Size(112, 22)
        Me.valGENo.TabIndex = 1
        '
        'panEDIT
        '
        Me.panEDIT.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panEDIT.Controls.Add(Me.LabelControl5)
        Me.panEDIT.Controls.Add(Me.LabelControl1)
        Me.panEDIT.Controls.Add(Me.valTotaleOneriFinanziari)
        Me.panEDIT.Controls.Add(Me.valGEN)
        Me.panEDIT.Controls.Add(Me.valDICo)
        Me.panEDIT.Controls.Add(Me.valFEB)
        Me.panEDIT.Controls.Add(Me.valNOVo)
        Me.panEDIT.Controls.Add(Me.valMAR)
        Me.panEDIT.Controls.Add(Me.valOTTo)
        Me.panEDIT.Controls.Add(Me.valAPR)
        Me.panEDIT.Controls.Add(Me.valSETo)
        Me.panEDIT.Controls.Add(Me.valMAG)
        Me.panEDIT.Controls.Add(Me.valAGOo)
        Me.panEDIT.Controls.Add(Me.valGIU)
        Me.panEDIT.Controls.Add(Me.valLUGo)
        Me.panEDIT.Controls.Add(Me.valLUG)
        Me.panEDIT.Controls.Add(Me.LabelControl3)
        Me.panEDIT.Controls.Add(Me.valAGO)
        Me.panEDIT.Controls.Add(Me.LabelControl4)
        Me.panEDIT.Controls.Add(Me.valSET)
        Me.panEDIT.Controls.Add(Me.valGIUo)
        Me.panEDIT.Controls.Add(Me.valOTT)
        Me.panEDIT.Controls.Add(Me.valMAGo)
        Me.panEDIT.Controls.Add(Me.valNOV)
        Me.panEDIT.Controls.Add(Me.valAPRo)
        Me.panEDIT.Controls.Add(Me.valDIC)
        Me.panEDIT.Controls.Add(Me.valMARo)
        Me.panEDIT.Controls.Add(Me.SimpleButton5)
        Me.panEDIT.Controls.Add(Me.valFEBo)
        Me.panEDIT.Controls.Add(Me.LabelControl26)
        Me.panEDIT.Controls.Add(Me.LabelControl2)
        Me.panEDIT.Controls.Add(Me.LabelControl25)
        Me.panEDIT.Controls.Add(Me.LabelControl24)
        Me.panEDIT.Controls.Add(Me.valGENo)
        Me.panEDIT.Controls.Add(Me.LabelControl23)
        Me.panEDIT.Controls.Add(Me.LabelControl28)
        Me.panEDIT.Controls.Add(Me.LabelControl22)
        Me.panEDIT.Controls.Add(Me.valTotaleCapitale)
        Me.panEDIT.Controls.Add(Me.LabelControl21)
        Me.panEDIT.Controls.Add(Me.LabelControl15)
        Me.panEDIT.Controls.Add(Me.LabelControl20)
        Me.panEDIT.Controls.Add(Me.LabelControl16)
        Me.panEDIT.Controls.Add(Me.LabelControl19)
        Me.panEDIT.Controls.Add(Me.LabelControl17)
        Me.panEDIT.Controls.Add(Me.LabelControl18)
        Me.panEDIT.Location = New System.Drawing.Point(9, 4)
        Me.panEDIT.Name = "panEDIT"
        Me.panEDIT.Size = New System.Drawing.Size(858, 302)
        Me.panEDIT.TabIndex = 334
        '
        'frmEditRigaTributario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(877, 366)
        Me.ControlBox = False
        Me.Controls.Add(Me.panEDIT)
        Me.Controls.Add(Me.LabelControl30)
        Me.Controls.Add(Me.LabelControl29)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.Image = My.Resources.Resources.stack_of_money_30px
        Me.KeyPreview = True
        Me.Name = "frmEditRigaTributario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dettaglio annuale per la rateizzazione tributaria"
        CType(Me.valGEN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valFEB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valMAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAPR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valMAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valGIU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valLUG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAGO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valSET.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valOTT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valNOV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valDIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valTotaleCapitale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valTotaleOneriFinanziari.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valDICo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valNOVo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valOTTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valSETo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAGOo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valLUGo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valGIUo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valMAGo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAPRo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valMARo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valFEBo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valGENo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panEDIT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panEDIT.ResumeLayout(False)
        Me.panEDIT.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents valGEN As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valFEB As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valMAR As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valAPR As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valMAG As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valGIU As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valLUG As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valAGO As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valSET As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valOTT As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valNOV As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valDIC As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents valTotaleCapitale As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents valTotaleOneriFinanziari As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valDICo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valNOVo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valOTTo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valSETo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valAGOo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valLUGo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents valGIUo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valMAGo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valAPRo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valMARo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valFEBo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents valGENo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents panEDIT As DevExpress.XtraEditors.PanelControl
End Class
