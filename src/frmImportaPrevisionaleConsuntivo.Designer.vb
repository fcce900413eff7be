<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportaPrevisionaleConsuntivo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportaPrevisionaleConsuntivo))
        Me.m01 = New DevExpress.XtraEditors.SpinEdit()
        Me.m02 = New DevExpress.XtraEditors.SpinEdit()
        Me.m03 = New DevExpress.XtraEditors.SpinEdit()
        Me.m04 = New DevExpress.XtraEditors.SpinEdit()
        Me.m05 = New DevExpress.XtraEditors.SpinEdit()
        Me.m06 = New DevExpress.XtraEditors.SpinEdit()
        Me.m07 = New DevExpress.XtraEditors.SpinEdit()
        Me.m08 = New DevExpress.XtraEditors.SpinEdit()
        Me.m09 = New DevExpress.XtraEditors.SpinEdit()
        Me.m10 = New DevExpress.XtraEditors.SpinEdit()
        Me.m11 = New DevExpress.XtraEditors.SpinEdit()
        Me.m12 = New DevExpress.XtraEditors.SpinEdit()
        Me.pan = New System.Windows.Forms.Panel()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonConsuntivo = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.m01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonConsuntivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'm01
        '
        Me.m01.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.m01.Location = New System.Drawing.Point(173, 97)
        Me.m01.Name = "m01"
        Me.m01.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m01.Properties.Appearance.Options.UseFont = True
        Me.m01.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m01.Properties.AppearanceFocused.Options.UseFont = True
        Me.m01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m01.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m01.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m01.Properties.IsFloatValue = False
        Me.m01.Properties.MaskSettings.Set("mask", "n0")
        Me.m01.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m01.Size = New System.Drawing.Size(46, 22)
        Me.m01.TabIndex = 368
        '
        'm02
        '
        Me.m02.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.m02.Location = New System.Drawing.Point(225, 97)
        Me.m02.Name = "m02"
        Me.m02.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m02.Properties.Appearance.Options.UseFont = True
        Me.m02.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m02.Properties.AppearanceFocused.Options.UseFont = True
        Me.m02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m02.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m02.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m02.Properties.IsFloatValue = False
        Me.m02.Properties.MaskSettings.Set("mask", "n0")
        Me.m02.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m02.Size = New System.Drawing.Size(46, 22)
        Me.m02.TabIndex = 369
        '
        'm03
        '
        Me.m03.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.m03.Location = New System.Drawing.Point(279, 97)
        Me.m03.Name = "m03"
        Me.m03.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m03.Properties.Appearance.Options.UseFont = True
        Me.m03.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m03.Properties.AppearanceFocused.Options.UseFont = True
        Me.m03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m03.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m03.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m03.Properties.IsFloatValue = False
        Me.m03.Properties.MaskSettings.Set("mask", "n0")
        Me.m03.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m03.Size = New System.Drawing.Size(46, 22)
        Me.m03.TabIndex = 370
        '
        'm04
        '
        Me.m04.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.m04.Location = New System.Drawing.Point(333, 97)
        Me.m04.Name = "m04"
        Me.m04.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m04.Properties.Appearance.Options.UseFont = True
        Me.m04.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m04.Properties.AppearanceFocused.Options.UseFont = True
        Me.m04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m04.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m04.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m04.Properties.IsFloatValue = False
        Me.m04.Properties.MaskSettings.Set("mask", "n0")
        Me.m04.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m04.Size = New System.Drawing.Size(46, 22)
        Me.m04.TabIndex = 371
        '
        'm05
        '
        Me.m05.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.m05.Location = New System.Drawing.Point(385, 97)
        Me.m05.Name = "m05"
        Me.m05.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m05.Properties.Appearance.Options.UseFont = True
        Me.m05.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m05.Properties.AppearanceFocused.Options.UseFont = True
        Me.m05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m05.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m05.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m05.Properties.IsFloatValue = False
        Me.m05.Properties.MaskSettings.Set("mask", "n0")
        Me.m05.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m05.Size = New System.Drawing.Size(46, 22)
        Me.m05.TabIndex = 372
        '
        'm06
        '
        Me.m06.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.m06.Location = New System.Drawing.Point(437, 97)
        Me.m06.Name = "m06"
        Me.m06.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m06.Properties.Appearance.Options.UseFont = True
        Me.m06.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m06.Properties.AppearanceFocused.Options.UseFont = True
        Me.m06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m06.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m06.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m06.Properties.IsFloatValue = False
        Me.m06.Properties.MaskSettings.Set("mask", "n0")
        Me.m06.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m06.Size = New System.Drawing.Size(46, 22)
        Me.m06.TabIndex = 373
        '
        'm07
        '
        Me.m07.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.m07.Location = New System.Drawing.Point(489, 97)
        Me.m07.Name = "m07"
        Me.m07.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m07.Properties.Appearance.Options.UseFont = True
        Me.m07.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m07.Properties.AppearanceFocused.Options.UseFont = True
        Me.m07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m07.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m07.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m07.Properties.IsFloatValue = False
        Me.m07.Properties.MaskSettings.Set("mask", "n0")
        Me.m07.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m07.Size = New System.Drawing.Size(46, 22)
        Me.m07.TabIndex = 374
        '
        'm08
        '
        Me.m08.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.m08.Location = New System.Drawing.Point(541, 97)
        Me.m08.Name = "m08"
        Me.m08.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m08.Properties.Appearance.Options.UseFont = True
        Me.m08.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m08.Properties.AppearanceFocused.Options.UseFont = True
        Me.m08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m08.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m08.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m08.Properties.IsFloatValue = False
        Me.m08.Properties.MaskSettings.Set("mask", "n0")
        Me.m08.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m08.Size = New System.Drawing.Size(46, 22)
        Me.m08.TabIndex = 375
        '
        'm09
        '
        Me.m09.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.m09.Location = New System.Drawing.Point(593, 97)
        Me.m09.Name = "m09"
        Me.m09.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m09.Properties.Appearance.Options.UseFont = True
        Me.m09.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m09.Properties.AppearanceFocused.Options.UseFont = True
        Me.m09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m09.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m09.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m09.Properties.IsFloatValue = False
        Me.m09.Properties.MaskSettings.Set("mask", "n0")
        Me.m09.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m09.Size = New System.Drawing.Size(46, 22)
        Me.m09.TabIndex = 376
        '
        'm10
        '
        Me.m10.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.m10.Location = New System.Drawing.Point(645, 97)
        Me.m10.Name = "m10"
        Me.m10.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m10.Properties.Appearance.Options.UseFont = True
        Me.m10.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m10.Properties.AppearanceFocused.Options.UseFont = True
        Me.m10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m10.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m10.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m10.Properties.IsFloatValue = False
        Me.m10.Properties.MaskSettings.Set("mask", "n0")
        Me.m10.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m10.Size = New System.Drawing.Size(46, 22)
        Me.m10.TabIndex = 377
        '
        'm11
        '
        Me.m11.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.m11.Location = New System.Drawing.Point(697, 97)
        Me.m11.Name = "m11"
        Me.m11.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m11.Properties.Appearance.Options.UseFont = True
        Me.m11.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m11.Properties.AppearanceFocused.Options.UseFont = True
        Me.m11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m11.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m11.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m11.Properties.IsFloatValue = False
        Me.m11.Properties.MaskSettings.Set("mask", "n0")
        Me.m11.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m11.Size = New System.Drawing.Size(46, 22)
        Me.m11.TabIndex = 378
        '
        'm12
        '
        Me.m12.EditValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.m12.Enabled = False
        Me.m12.Location = New System.Drawing.Point(749, 97)
        Me.m12.Name = "m12"
        Me.m12.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m12.Properties.Appearance.Options.UseFont = True
        Me.m12.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m12.Properties.AppearanceFocused.Options.UseFont = True
        Me.m12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m12.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m12.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m12.Properties.IsFloatValue = False
        Me.m12.Properties.MaskSettings.Set("mask", "n0")
        Me.m12.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m12.Size = New System.Drawing.Size(46, 22)
        Me.m12.TabIndex = 379
        '
        'pan
        '
        Me.pan.BackColor = System.Drawing.Color.Red
        Me.pan.Location = New System.Drawing.Point(173, 124)
        Me.pan.Name = "pan"
        Me.pan.Size = New System.Drawing.Size(622, 11)
        Me.pan.TabIndex = 380
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl13.Location = New System.Drawing.Point(749, 77)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(20, 17)
        Me.LabelControl13.TabIndex = 392
        Me.LabelControl13.Text = "DIC"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl12.Location = New System.Drawing.Point(697, 77)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(28, 17)
        Me.LabelControl12.TabIndex = 391
        Me.LabelControl12.Text = "NOV"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl11.Location = New System.Drawing.Point(645, 77)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(24, 17)
        Me.LabelControl11.TabIndex = 390
        Me.LabelControl11.Text = "OTT"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl10.Location = New System.Drawing.Point(593, 77)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(21, 17)
        Me.LabelControl10.TabIndex = 389
        Me.LabelControl10.Text = "SET"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl9.Location = New System.Drawing.Point(541, 77)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(27, 17)
        Me.LabelControl9.TabIndex = 388
        Me.LabelControl9.Text = "AGO"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl8.Location = New System.Drawing.Point(489, 77)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(24, 17)
        Me.LabelControl8.TabIndex = 387
        Me.LabelControl8.Text = "LUG"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl7.Location = New System.Drawing.Point(437, 77)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(21, 17)
        Me.LabelControl7.TabIndex = 386
        Me.LabelControl7.Text = "GIU"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl6.Location = New System.Drawing.Point(385, 77)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(29, 17)
        Me.LabelControl6.TabIndex = 385
        Me.LabelControl6.Text = "MAG"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl5.Location = New System.Drawing.Point(333, 77)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(24, 17)
        Me.LabelControl5.TabIndex = 384
        Me.LabelControl5.Text = "APR"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.Location = New System.Drawing.Point(279, 77)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(29, 17)
        Me.LabelControl4.TabIndex = 383
        Me.LabelControl4.Text = "MAR"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.Location = New System.Drawing.Point(225, 77)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(20, 17)
        Me.LabelControl3.TabIndex = 382
        Me.LabelControl3.Text = "FEB"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.Location = New System.Drawing.Point(173, 77)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(26, 17)
        Me.LabelControl2.TabIndex = 381
        Me.LabelControl2.Text = "GEN"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(21, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(142, 15)
        Me.LabelControl1.TabIndex = 394
        Me.LabelControl1.Text = "Esportazione di riferimento"
        '
        'ButtonConsuntivo
        '
        Me.ButtonConsuntivo.Location = New System.Drawing.Point(173, 29)
        Me.ButtonConsuntivo.Name = "ButtonConsuntivo"
        Me.ButtonConsuntivo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonConsuntivo.Properties.Appearance.Options.UseFont = True
        Me.ButtonConsuntivo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonConsuntivo.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonConsuntivo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonConsuntivo.Properties.ReadOnly = True
        Me.ButtonConsuntivo.Size = New System.Drawing.Size(622, 22)
        Me.ButtonConsuntivo.TabIndex = 393
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(21, 100)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(111, 15)
        Me.LabelControl14.TabIndex = 395
        Me.LabelControl14.Text = "Distribuzione importi"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(691, 178)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 397
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(581, 178)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 396
        Me.SimpleButton3.Text = "Conferma"
        '
        'frmImportaPrevisionaleConsuntivo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(810, 219)
        Me.ControlBox = False
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.ButtonConsuntivo)
        Me.Controls.Add(Me.m01)
        Me.Controls.Add(Me.m02)
        Me.Controls.Add(Me.m03)
        Me.Controls.Add(Me.m04)
        Me.Controls.Add(Me.m05)
        Me.Controls.Add(Me.m06)
        Me.Controls.Add(Me.m07)
        Me.Controls.Add(Me.m08)
        Me.Controls.Add(Me.m09)
        Me.Controls.Add(Me.m10)
        Me.Controls.Add(Me.m11)
        Me.Controls.Add(Me.m12)
        Me.Controls.Add(Me.pan)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmImportaPrevisionaleConsuntivo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importa da consuntivo"
        CType(Me.m01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonConsuntivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents m01 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m02 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m03 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m04 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m05 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m06 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m07 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m08 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m09 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m10 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m11 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m12 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents pan As Panel
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonConsuntivo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
End Class
