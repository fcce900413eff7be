<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditRigaPrevisionale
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditRigaPrevisionale))
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.valTotale = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.optPercentuale = New DevExpress.XtraEditors.CheckEdit()
        Me.optUniforme = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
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
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.valDIC = New DevExpress.XtraEditors.CalcEdit()
        Me.valNOV = New DevExpress.XtraEditors.CalcEdit()
        Me.valOTT = New DevExpress.XtraEditors.CalcEdit()
        Me.valSET = New DevExpress.XtraEditors.CalcEdit()
        Me.valAGO = New DevExpress.XtraEditors.CalcEdit()
        Me.valLUG = New DevExpress.XtraEditors.CalcEdit()
        Me.valGIU = New DevExpress.XtraEditors.CalcEdit()
        Me.valMAG = New DevExpress.XtraEditors.CalcEdit()
        Me.valAPR = New DevExpress.XtraEditors.CalcEdit()
        Me.valMAR = New DevExpress.XtraEditors.CalcEdit()
        Me.valFEB = New DevExpress.XtraEditors.CalcEdit()
        Me.valGEN = New DevExpress.XtraEditors.CalcEdit()
        Me.pan = New System.Windows.Forms.Panel()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.m12 = New DevExpress.XtraEditors.SpinEdit()
        Me.m11 = New DevExpress.XtraEditors.SpinEdit()
        Me.m10 = New DevExpress.XtraEditors.SpinEdit()
        Me.m09 = New DevExpress.XtraEditors.SpinEdit()
        Me.m08 = New DevExpress.XtraEditors.SpinEdit()
        Me.m07 = New DevExpress.XtraEditors.SpinEdit()
        Me.m06 = New DevExpress.XtraEditors.SpinEdit()
        Me.m05 = New DevExpress.XtraEditors.SpinEdit()
        Me.m04 = New DevExpress.XtraEditors.SpinEdit()
        Me.m03 = New DevExpress.XtraEditors.SpinEdit()
        Me.m02 = New DevExpress.XtraEditors.SpinEdit()
        Me.m01 = New DevExpress.XtraEditors.SpinEdit()
        Me.valImporto = New DevExpress.XtraEditors.CalcEdit()
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtConto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.valTotale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPercentuale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optUniforme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valDIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valNOV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valOTT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valSET.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAGO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valLUG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valGIU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valMAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAPR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valMAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valFEB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valGEN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valImporto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Appearance.Options.UseTextOptions = True
        Me.LabelControl28.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl28.Location = New System.Drawing.Point(541, 258)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(36, 17)
        Me.LabelControl28.TabIndex = 385
        Me.LabelControl28.Text = "Totale"
        '
        'valTotale
        '
        Me.valTotale.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valTotale.EnterMoveNextControl = True
        Me.valTotale.Location = New System.Drawing.Point(605, 257)
        Me.valTotale.Name = "valTotale"
        Me.valTotale.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valTotale.Properties.Appearance.Options.UseFont = True
        Me.valTotale.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valTotale.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valTotale.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valTotale.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valTotale.Properties.AppearanceFocused.Options.UseFont = True
        Me.valTotale.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valTotale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valTotale.Properties.Mask.UseMaskAsDisplayFormat = True
        CType(Me.valTotale.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "c0")
        Me.valTotale.Properties.NullText = "0"
        Me.valTotale.Properties.ReadOnly = True
        Me.valTotale.Size = New System.Drawing.Size(112, 22)
        Me.valTotale.TabIndex = 384
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl14.Location = New System.Drawing.Point(480, 4)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(118, 17)
        Me.LabelControl14.TabIndex = 383
        Me.LabelControl14.Text = "Totale da distribuire"
        '
        'optPercentuale
        '
        Me.optPercentuale.Location = New System.Drawing.Point(317, 102)
        Me.optPercentuale.Name = "optPercentuale"
        Me.optPercentuale.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPercentuale.Properties.Appearance.Options.UseFont = True
        Me.optPercentuale.Properties.AutoHeight = False
        Me.optPercentuale.Properties.Caption = "Distribuisci percentualmente"
        Me.optPercentuale.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.optPercentuale.Size = New System.Drawing.Size(216, 20)
        Me.optPercentuale.TabIndex = 382
        '
        'optUniforme
        '
        Me.optUniforme.EditValue = True
        Me.optUniforme.Location = New System.Drawing.Point(95, 102)
        Me.optUniforme.Name = "optUniforme"
        Me.optUniforme.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUniforme.Properties.Appearance.Options.UseFont = True
        Me.optUniforme.Properties.AutoHeight = False
        Me.optUniforme.Properties.Caption = "Distribuisci uniformemente"
        Me.optUniforme.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.optUniforme.Size = New System.Drawing.Size(216, 20)
        Me.optUniforme.TabIndex = 381
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl15.Location = New System.Drawing.Point(606, 188)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(20, 17)
        Me.LabelControl15.TabIndex = 380
        Me.LabelControl15.Text = "DIC"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl16.Location = New System.Drawing.Point(488, 188)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(28, 17)
        Me.LabelControl16.TabIndex = 379
        Me.LabelControl16.Text = "NOV"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl17.Location = New System.Drawing.Point(369, 188)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(24, 17)
        Me.LabelControl17.TabIndex = 378
        Me.LabelControl17.Text = "OTT"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseTextOptions = True
        Me.LabelControl18.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl18.Location = New System.Drawing.Point(251, 188)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(21, 17)
        Me.LabelControl18.TabIndex = 377
        Me.LabelControl18.Text = "SET"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl19.Location = New System.Drawing.Point(133, 188)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(27, 17)
        Me.LabelControl19.TabIndex = 376
        Me.LabelControl19.Text = "AGO"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Appearance.Options.UseTextOptions = True
        Me.LabelControl20.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl20.Location = New System.Drawing.Point(15, 188)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(24, 17)
        Me.LabelControl20.TabIndex = 375
        Me.LabelControl20.Text = "LUG"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Appearance.Options.UseTextOptions = True
        Me.LabelControl21.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl21.Location = New System.Drawing.Point(605, 142)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(21, 17)
        Me.LabelControl21.TabIndex = 374
        Me.LabelControl21.Text = "GIU"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Appearance.Options.UseTextOptions = True
        Me.LabelControl22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl22.Location = New System.Drawing.Point(487, 143)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(29, 17)
        Me.LabelControl22.TabIndex = 373
        Me.LabelControl22.Text = "MAG"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Appearance.Options.UseTextOptions = True
        Me.LabelControl23.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl23.Location = New System.Drawing.Point(369, 143)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(24, 17)
        Me.LabelControl23.TabIndex = 372
        Me.LabelControl23.Text = "APR"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Appearance.Options.UseTextOptions = True
        Me.LabelControl24.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl24.Location = New System.Drawing.Point(251, 143)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(29, 17)
        Me.LabelControl24.TabIndex = 371
        Me.LabelControl24.Text = "MAR"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Appearance.Options.UseTextOptions = True
        Me.LabelControl25.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl25.Location = New System.Drawing.Point(133, 143)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(20, 17)
        Me.LabelControl25.TabIndex = 370
        Me.LabelControl25.Text = "FEB"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Appearance.Options.UseTextOptions = True
        Me.LabelControl26.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl26.Location = New System.Drawing.Point(15, 143)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(26, 17)
        Me.LabelControl26.TabIndex = 369
        Me.LabelControl26.Text = "GEN"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl13.Location = New System.Drawing.Point(671, 32)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(20, 17)
        Me.LabelControl13.TabIndex = 367
        Me.LabelControl13.Text = "DIC"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl12.Location = New System.Drawing.Point(619, 32)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(28, 17)
        Me.LabelControl12.TabIndex = 366
        Me.LabelControl12.Text = "NOV"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl11.Location = New System.Drawing.Point(567, 32)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(24, 17)
        Me.LabelControl11.TabIndex = 365
        Me.LabelControl11.Text = "OTT"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl10.Location = New System.Drawing.Point(515, 32)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(21, 17)
        Me.LabelControl10.TabIndex = 364
        Me.LabelControl10.Text = "SET"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl9.Location = New System.Drawing.Point(463, 32)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(27, 17)
        Me.LabelControl9.TabIndex = 363
        Me.LabelControl9.Text = "AGO"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl8.Location = New System.Drawing.Point(411, 32)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(24, 17)
        Me.LabelControl8.TabIndex = 362
        Me.LabelControl8.Text = "LUG"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl7.Location = New System.Drawing.Point(359, 32)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(21, 17)
        Me.LabelControl7.TabIndex = 361
        Me.LabelControl7.Text = "GIU"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl6.Location = New System.Drawing.Point(307, 32)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(29, 17)
        Me.LabelControl6.TabIndex = 360
        Me.LabelControl6.Text = "MAG"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl5.Location = New System.Drawing.Point(255, 32)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(24, 17)
        Me.LabelControl5.TabIndex = 359
        Me.LabelControl5.Text = "APR"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.Location = New System.Drawing.Point(201, 32)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(29, 17)
        Me.LabelControl4.TabIndex = 358
        Me.LabelControl4.Text = "MAR"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.Location = New System.Drawing.Point(147, 32)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(20, 17)
        Me.LabelControl3.TabIndex = 357
        Me.LabelControl3.Text = "FEB"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.Location = New System.Drawing.Point(95, 32)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(26, 17)
        Me.LabelControl2.TabIndex = 356
        Me.LabelControl2.Text = "GEN"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.ImageOptions.Image = CType(resources.GetObject("SimpleButton5.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton5.Location = New System.Drawing.Point(15, 236)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton5.TabIndex = 343
        Me.SimpleButton5.Text = "Azzera"
        '
        'valDIC
        '
        Me.valDIC.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valDIC.EnterMoveNextControl = True
        Me.valDIC.Location = New System.Drawing.Point(605, 208)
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
        Me.valDIC.Properties.Mask.UseMaskAsDisplayFormat = True
        CType(Me.valDIC.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "c0")
        Me.valDIC.Properties.NullText = "0"
        Me.valDIC.Size = New System.Drawing.Size(112, 22)
        Me.valDIC.TabIndex = 297
        '
        'valNOV
        '
        Me.valNOV.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valNOV.EnterMoveNextControl = True
        Me.valNOV.Location = New System.Drawing.Point(487, 208)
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
        Me.valNOV.Properties.Mask.UseMaskAsDisplayFormat = True
        CType(Me.valNOV.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "c0")
        Me.valNOV.Properties.NullText = "0"
        Me.valNOV.Size = New System.Drawing.Size(112, 22)
        Me.valNOV.TabIndex = 296
        '
        'valOTT
        '
        Me.valOTT.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valOTT.EnterMoveNextControl = True
        Me.valOTT.Location = New System.Drawing.Point(369, 208)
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
        Me.valOTT.Properties.Mask.UseMaskAsDisplayFormat = True
        CType(Me.valOTT.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "c0")
        Me.valOTT.Properties.NullText = "0"
        Me.valOTT.Size = New System.Drawing.Size(112, 22)
        Me.valOTT.TabIndex = 295
        '
        'valSET
        '
        Me.valSET.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valSET.EnterMoveNextControl = True
        Me.valSET.Location = New System.Drawing.Point(251, 208)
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
        Me.valSET.Properties.Mask.UseMaskAsDisplayFormat = True
        CType(Me.valSET.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "c0")
        Me.valSET.Properties.NullText = "0"
        Me.valSET.Size = New System.Drawing.Size(112, 22)
        Me.valSET.TabIndex = 294
        '
        'valAGO
        '
        Me.valAGO.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valAGO.EnterMoveNextControl = True
        Me.valAGO.Location = New System.Drawing.Point(133, 208)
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
        Me.valAGO.Properties.Mask.UseMaskAsDisplayFormat = True
        CType(Me.valAGO.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "c0")
        Me.valAGO.Properties.NullText = "0"
        Me.valAGO.Size = New System.Drawing.Size(112, 22)
        Me.valAGO.TabIndex = 293
        '
        'valLUG
        '
        Me.valLUG.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valLUG.EnterMoveNextControl = True
        Me.valLUG.Location = New System.Drawing.Point(15, 208)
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
        Me.valLUG.Properties.Mask.UseMaskAsDisplayFormat = True
        CType(Me.valLUG.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "c0")
        Me.valLUG.Properties.NullText = "0"
        Me.valLUG.Size = New System.Drawing.Size(112, 22)
        Me.valLUG.TabIndex = 292
        '
        'valGIU
        '
        Me.valGIU.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valGIU.EnterMoveNextControl = True
        Me.valGIU.Location = New System.Drawing.Point(605, 163)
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
        CType(Me.valGIU.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "c0")
        Me.valGIU.Properties.NullText = "0"
        Me.valGIU.Size = New System.Drawing.Size(112, 22)
        Me.valGIU.TabIndex = 291
        '
        'valMAG
        '
        Me.valMAG.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valMAG.EnterMoveNextControl = True
        Me.valMAG.Location = New System.Drawing.Point(487, 163)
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
        CType(Me.valMAG.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "c0")
        Me.valMAG.Properties.NullText = "0"
        Me.valMAG.Size = New System.Drawing.Size(112, 22)
        Me.valMAG.TabIndex = 290
        '
        'valAPR
        '
        Me.valAPR.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valAPR.EnterMoveNextControl = True
        Me.valAPR.Location = New System.Drawing.Point(369, 163)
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
        CType(Me.valAPR.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "c0")
        Me.valAPR.Properties.NullText = "0"
        Me.valAPR.Size = New System.Drawing.Size(112, 22)
        Me.valAPR.TabIndex = 289
        '
        'valMAR
        '
        Me.valMAR.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valMAR.EnterMoveNextControl = True
        Me.valMAR.Location = New System.Drawing.Point(251, 163)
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
        CType(Me.valMAR.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "c0")
        Me.valMAR.Properties.NullText = "0"
        Me.valMAR.Size = New System.Drawing.Size(112, 22)
        Me.valMAR.TabIndex = 288
        '
        'valFEB
        '
        Me.valFEB.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valFEB.EnterMoveNextControl = True
        Me.valFEB.Location = New System.Drawing.Point(133, 163)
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
        CType(Me.valFEB.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "c0")
        Me.valFEB.Properties.NullText = "0"
        Me.valFEB.Size = New System.Drawing.Size(112, 22)
        Me.valFEB.TabIndex = 287
        '
        'valGEN
        '
        Me.valGEN.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valGEN.EnterMoveNextControl = True
        Me.valGEN.Location = New System.Drawing.Point(15, 163)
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
        Me.valGEN.Properties.Mask.UseMaskAsDisplayFormat = True
        CType(Me.valGEN.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "c0")
        Me.valGEN.Properties.NullText = "0"
        Me.valGEN.Size = New System.Drawing.Size(112, 22)
        Me.valGEN.TabIndex = 286
        '
        'pan
        '
        Me.pan.BackColor = System.Drawing.Color.Red
        Me.pan.Location = New System.Drawing.Point(95, 79)
        Me.pan.Name = "pan"
        Me.pan.Size = New System.Drawing.Size(621, 11)
        Me.pan.TabIndex = 326
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.Location = New System.Drawing.Point(613, 98)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton2.TabIndex = 325
        Me.SimpleButton2.Text = "Distribuisci"
        '
        'm12
        '
        Me.m12.EditValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m12.Enabled = False
        Me.m12.Location = New System.Drawing.Point(671, 52)
        Me.m12.Name = "m12"
        Me.m12.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m12.Properties.Appearance.Options.UseFont = True
        Me.m12.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m12.Properties.AppearanceFocused.Options.UseFont = True
        Me.m12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m12.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m12.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m12.Properties.IsFloatValue = False
        CType(Me.m12.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n0")
        Me.m12.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m12.Size = New System.Drawing.Size(46, 22)
        Me.m12.TabIndex = 323
        '
        'm11
        '
        Me.m11.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.m11.Location = New System.Drawing.Point(619, 52)
        Me.m11.Name = "m11"
        Me.m11.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m11.Properties.Appearance.Options.UseFont = True
        Me.m11.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m11.Properties.AppearanceFocused.Options.UseFont = True
        Me.m11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m11.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m11.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m11.Properties.IsFloatValue = False
        CType(Me.m11.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n0")
        Me.m11.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m11.Size = New System.Drawing.Size(46, 22)
        Me.m11.TabIndex = 321
        '
        'm10
        '
        Me.m10.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.m10.Location = New System.Drawing.Point(567, 52)
        Me.m10.Name = "m10"
        Me.m10.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m10.Properties.Appearance.Options.UseFont = True
        Me.m10.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m10.Properties.AppearanceFocused.Options.UseFont = True
        Me.m10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m10.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m10.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m10.Properties.IsFloatValue = False
        CType(Me.m10.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n0")
        Me.m10.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m10.Size = New System.Drawing.Size(46, 22)
        Me.m10.TabIndex = 319
        '
        'm09
        '
        Me.m09.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.m09.Location = New System.Drawing.Point(515, 52)
        Me.m09.Name = "m09"
        Me.m09.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m09.Properties.Appearance.Options.UseFont = True
        Me.m09.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m09.Properties.AppearanceFocused.Options.UseFont = True
        Me.m09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m09.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m09.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m09.Properties.IsFloatValue = False
        CType(Me.m09.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n0")
        Me.m09.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m09.Size = New System.Drawing.Size(46, 22)
        Me.m09.TabIndex = 317
        '
        'm08
        '
        Me.m08.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.m08.Location = New System.Drawing.Point(463, 52)
        Me.m08.Name = "m08"
        Me.m08.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m08.Properties.Appearance.Options.UseFont = True
        Me.m08.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m08.Properties.AppearanceFocused.Options.UseFont = True
        Me.m08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m08.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m08.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m08.Properties.IsFloatValue = False
        CType(Me.m08.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n0")
        Me.m08.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m08.Size = New System.Drawing.Size(46, 22)
        Me.m08.TabIndex = 315
        '
        'm07
        '
        Me.m07.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.m07.Location = New System.Drawing.Point(411, 52)
        Me.m07.Name = "m07"
        Me.m07.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m07.Properties.Appearance.Options.UseFont = True
        Me.m07.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m07.Properties.AppearanceFocused.Options.UseFont = True
        Me.m07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m07.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m07.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m07.Properties.IsFloatValue = False
        CType(Me.m07.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n0")
        Me.m07.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m07.Size = New System.Drawing.Size(46, 22)
        Me.m07.TabIndex = 313
        '
        'm06
        '
        Me.m06.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.m06.Location = New System.Drawing.Point(359, 52)
        Me.m06.Name = "m06"
        Me.m06.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m06.Properties.Appearance.Options.UseFont = True
        Me.m06.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m06.Properties.AppearanceFocused.Options.UseFont = True
        Me.m06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m06.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m06.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m06.Properties.IsFloatValue = False
        CType(Me.m06.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n0")
        Me.m06.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m06.Size = New System.Drawing.Size(46, 22)
        Me.m06.TabIndex = 311
        '
        'm05
        '
        Me.m05.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.m05.Location = New System.Drawing.Point(307, 52)
        Me.m05.Name = "m05"
        Me.m05.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m05.Properties.Appearance.Options.UseFont = True
        Me.m05.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m05.Properties.AppearanceFocused.Options.UseFont = True
        Me.m05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m05.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m05.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m05.Properties.IsFloatValue = False
        CType(Me.m05.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n0")
        Me.m05.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m05.Size = New System.Drawing.Size(46, 22)
        Me.m05.TabIndex = 309
        '
        'm04
        '
        Me.m04.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.m04.Location = New System.Drawing.Point(255, 52)
        Me.m04.Name = "m04"
        Me.m04.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m04.Properties.Appearance.Options.UseFont = True
        Me.m04.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m04.Properties.AppearanceFocused.Options.UseFont = True
        Me.m04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m04.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m04.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m04.Properties.IsFloatValue = False
        CType(Me.m04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n0")
        Me.m04.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m04.Size = New System.Drawing.Size(46, 22)
        Me.m04.TabIndex = 307
        '
        'm03
        '
        Me.m03.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.m03.Location = New System.Drawing.Point(201, 52)
        Me.m03.Name = "m03"
        Me.m03.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m03.Properties.Appearance.Options.UseFont = True
        Me.m03.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m03.Properties.AppearanceFocused.Options.UseFont = True
        Me.m03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m03.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m03.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m03.Properties.IsFloatValue = False
        CType(Me.m03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n0")
        Me.m03.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m03.Size = New System.Drawing.Size(46, 22)
        Me.m03.TabIndex = 305
        '
        'm02
        '
        Me.m02.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.m02.Location = New System.Drawing.Point(147, 52)
        Me.m02.Name = "m02"
        Me.m02.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m02.Properties.Appearance.Options.UseFont = True
        Me.m02.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m02.Properties.AppearanceFocused.Options.UseFont = True
        Me.m02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m02.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m02.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m02.Properties.IsFloatValue = False
        CType(Me.m02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n0")
        Me.m02.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m02.Size = New System.Drawing.Size(46, 22)
        Me.m02.TabIndex = 302
        '
        'm01
        '
        Me.m01.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.m01.Location = New System.Drawing.Point(95, 52)
        Me.m01.Name = "m01"
        Me.m01.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m01.Properties.Appearance.Options.UseFont = True
        Me.m01.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.m01.Properties.AppearanceFocused.Options.UseFont = True
        Me.m01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.m01.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m01.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.m01.Properties.IsFloatValue = False
        CType(Me.m01.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n0")
        Me.m01.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.m01.Size = New System.Drawing.Size(46, 22)
        Me.m01.TabIndex = 301
        '
        'valImporto
        '
        Me.valImporto.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valImporto.EnterMoveNextControl = True
        Me.valImporto.Location = New System.Drawing.Point(604, 3)
        Me.valImporto.Name = "valImporto"
        Me.valImporto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valImporto.Properties.Appearance.Options.UseFont = True
        Me.valImporto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valImporto.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valImporto.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valImporto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valImporto.Properties.AppearanceFocused.Options.UseFont = True
        Me.valImporto.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valImporto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valImporto.Properties.Mask.UseMaskAsDisplayFormat = True
        CType(Me.valImporto.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "c2")
        Me.valImporto.Properties.NullText = "0"
        Me.valImporto.Size = New System.Drawing.Size(113, 22)
        Me.valImporto.TabIndex = 299
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Enabled = False
        Me.txtDescrizione.EnterMoveNextControl = True
        Me.txtDescrizione.Location = New System.Drawing.Point(148, 48)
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
        Me.txtDescrizione.Size = New System.Drawing.Size(541, 20)
        Me.txtDescrizione.TabIndex = 291
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(24, 50)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl1.TabIndex = 290
        Me.LabelControl1.Text = "Descrizione"
        '
        'txtConto
        '
        Me.txtConto.Enabled = False
        Me.txtConto.EnterMoveNextControl = True
        Me.txtConto.Location = New System.Drawing.Point(148, 22)
        Me.txtConto.Name = "txtConto"
        Me.txtConto.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtConto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtConto.Properties.Appearance.Options.UseBackColor = True
        Me.txtConto.Properties.Appearance.Options.UseFont = True
        Me.txtConto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtConto.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtConto.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtConto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtConto.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtConto.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtConto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtConto.Properties.HideSelection = False
        Me.txtConto.Size = New System.Drawing.Size(541, 20)
        Me.txtConto.TabIndex = 289
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Location = New System.Drawing.Point(24, 24)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl27.TabIndex = 288
        Me.LabelControl27.Text = "Conto"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(622, 390)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 293
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(512, 390)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 292
        Me.SimpleButton3.Text = "Conferma"
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.LabelControl29.Appearance.Options.UseForeColor = True
        Me.LabelControl29.Location = New System.Drawing.Point(560, 371)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(20, 17)
        Me.LabelControl29.TabIndex = 332
        Me.LabelControl29.Text = "F10"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.LabelControl30.Appearance.Options.UseForeColor = True
        Me.LabelControl30.Location = New System.Drawing.Point(669, 371)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(13, 17)
        Me.LabelControl30.TabIndex = 333
        Me.LabelControl30.Text = "F9"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl28)
        Me.PanelControl1.Controls.Add(Me.valImporto)
        Me.PanelControl1.Controls.Add(Me.valTotale)
        Me.PanelControl1.Controls.Add(Me.m01)
        Me.PanelControl1.Controls.Add(Me.LabelControl14)
        Me.PanelControl1.Controls.Add(Me.m02)
        Me.PanelControl1.Controls.Add(Me.optPercentuale)
        Me.PanelControl1.Controls.Add(Me.m03)
        Me.PanelControl1.Controls.Add(Me.optUniforme)
        Me.PanelControl1.Controls.Add(Me.m04)
        Me.PanelControl1.Controls.Add(Me.LabelControl15)
        Me.PanelControl1.Controls.Add(Me.m05)
        Me.PanelControl1.Controls.Add(Me.LabelControl16)
        Me.PanelControl1.Controls.Add(Me.m06)
        Me.PanelControl1.Controls.Add(Me.LabelControl17)
        Me.PanelControl1.Controls.Add(Me.m07)
        Me.PanelControl1.Controls.Add(Me.LabelControl18)
        Me.PanelControl1.Controls.Add(Me.m08)
        Me.PanelControl1.Controls.Add(Me.LabelControl19)
        Me.PanelControl1.Controls.Add(Me.m09)
        Me.PanelControl1.Controls.Add(Me.LabelControl20)
        Me.PanelControl1.Controls.Add(Me.m10)
        Me.PanelControl1.Controls.Add(Me.LabelControl21)
        Me.PanelControl1.Controls.Add(Me.m11)
        Me.PanelControl1.Controls.Add(Me.LabelControl22)
        Me.PanelControl1.Controls.Add(Me.m12)
        Me.PanelControl1.Controls.Add(Me.LabelControl23)
        Me.PanelControl1.Controls.Add(Me.SimpleButton2)
        Me.PanelControl1.Controls.Add(Me.LabelControl24)
        Me.PanelControl1.Controls.Add(Me.pan)
        Me.PanelControl1.Controls.Add(Me.LabelControl25)
        Me.PanelControl1.Controls.Add(Me.valGEN)
        Me.PanelControl1.Controls.Add(Me.LabelControl26)
        Me.PanelControl1.Controls.Add(Me.valFEB)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.valMAR)
        Me.PanelControl1.Controls.Add(Me.LabelControl12)
        Me.PanelControl1.Controls.Add(Me.valAPR)
        Me.PanelControl1.Controls.Add(Me.LabelControl11)
        Me.PanelControl1.Controls.Add(Me.valMAG)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.valGIU)
        Me.PanelControl1.Controls.Add(Me.LabelControl9)
        Me.PanelControl1.Controls.Add(Me.valLUG)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.valAGO)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.valSET)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.valOTT)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.valNOV)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.valDIC)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.SimpleButton5)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(6, 76)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(720, 289)
        Me.PanelControl1.TabIndex = 334
        '
        'frmEditRigaPrevisionale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(736, 430)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl30)
        Me.Controls.Add(Me.LabelControl29)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtConto)
        Me.Controls.Add(Me.LabelControl27)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.Image = My.Resources.Resources.stack_of_money_30px
        Me.KeyPreview = True
        Me.Name = "frmEditRigaPrevisionale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Riga Previsionale"
        CType(Me.valTotale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPercentuale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optUniforme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valDIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valNOV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valOTT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valSET.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAGO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valLUG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valGIU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valMAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAPR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valMAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valFEB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valGEN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valImporto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optPercentuale As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optUniforme As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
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
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents valDIC As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valNOV As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valOTT As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valSET As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valAGO As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valLUG As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valGIU As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valMAG As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valAPR As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valMAR As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valFEB As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valGEN As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents pan As Panel
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents m12 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m11 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m10 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m09 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m08 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m07 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m06 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m05 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m04 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m03 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m02 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents m01 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents valImporto As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtDescrizione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtConto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents valTotale As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
