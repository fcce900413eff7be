<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStandard
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStandard))
        Me.chkFattura = New DevExpress.XtraEditors.CheckEdit()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.chkAE = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.ButtonProprietario = New DevExpress.XtraEditors.ButtonEdit()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.CalcEdit9 = New DevExpress.XtraEditors.CalcEdit()
        Me.DateEdit3 = New DevExpress.XtraEditors.DateEdit()
        Me.CalcEdit10 = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcEdit11 = New DevExpress.XtraEditors.CalcEdit()
        Me.chkFF = New DevExpress.XtraEditors.CheckEdit()
        Me.CalcEdit12 = New DevExpress.XtraEditors.CalcEdit()
        Me.SpinEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.SimpleButton42 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton43 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton41 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton40 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton50 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton49 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton45 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton39 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton38 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton37 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton36 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton35 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton34 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton33 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton32 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton31 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton30 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton29 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton27 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton26 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton25 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton24 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton23 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton22 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton21 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton20 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton19 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.intPInps = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbElencoProdotti = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.chkFattura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonProprietario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.intPInps.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbElencoProdotti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkFattura
        '
        Me.chkFattura.EditValue = True
        Me.chkFattura.Location = New System.Drawing.Point(21, 28)
        Me.chkFattura.Name = "chkFattura"
        Me.chkFattura.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFattura.Properties.Appearance.Options.UseFont = True
        Me.chkFattura.Properties.Caption = "Fattura"
        Me.chkFattura.Size = New System.Drawing.Size(80, 21)
        Me.chkFattura.TabIndex = 43
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Location = New System.Drawing.Point(200, 616)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MemoEdit1.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MemoEdit1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.MemoEdit1.Properties.AppearanceFocused.Options.UseFont = True
        Me.MemoEdit1.Size = New System.Drawing.Size(511, 68)
        Me.MemoEdit1.TabIndex = 155
        '
        'chkAE
        '
        Me.chkAE.Location = New System.Drawing.Point(129, 27)
        Me.chkAE.Name = "chkAE"
        Me.chkAE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAE.Properties.Appearance.Options.UseFont = True
        Me.chkAE.Properties.Caption = "Checkbox"
        Me.chkAE.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style1
        Me.chkAE.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.chkAE.Size = New System.Drawing.Size(124, 22)
        Me.chkAE.TabIndex = 149
        '
        'CheckEdit1
        '
        Me.CheckEdit1.EditValue = True
        Me.CheckEdit1.Location = New System.Drawing.Point(157, 68)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit1.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit1.Properties.Caption = "Fattura"
        Me.CheckEdit1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style4
        Me.CheckEdit1.Size = New System.Drawing.Size(80, 22)
        Me.CheckEdit1.TabIndex = 158
        '
        'TextEdit1
        '
        Me.TextEdit1.EnterMoveNextControl = True
        Me.TextEdit1.Location = New System.Drawing.Point(200, 561)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextEdit1.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextEdit1.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.TextEdit1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TextEdit1.Properties.AppearanceFocused.Options.UseFont = True
        Me.TextEdit1.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.TextEdit1.Properties.HideSelection = False
        Me.TextEdit1.Size = New System.Drawing.Size(511, 20)
        Me.TextEdit1.TabIndex = 159
        '
        'ButtonProprietario
        '
        Me.ButtonProprietario.Location = New System.Drawing.Point(200, 585)
        Me.ButtonProprietario.Name = "ButtonProprietario"
        Me.ButtonProprietario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonProprietario.Properties.Appearance.Options.UseFont = True
        Me.ButtonProprietario.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonProprietario.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonProprietario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonProprietario.Properties.ReadOnly = True
        Me.ButtonProprietario.Size = New System.Drawing.Size(511, 22)
        Me.ButtonProprietario.TabIndex = 174
        '
        'TextEdit7
        '
        Me.TextEdit7.EnterMoveNextControl = True
        Me.TextEdit7.Location = New System.Drawing.Point(200, 389)
        Me.TextEdit7.Name = "TextEdit7"
        Me.TextEdit7.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TextEdit7.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextEdit7.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit7.Properties.Appearance.Options.UseFont = True
        Me.TextEdit7.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextEdit7.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextEdit7.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TextEdit7.Properties.AppearanceFocused.Options.UseFont = True
        Me.TextEdit7.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.TextEdit7.Properties.HideSelection = False
        Me.TextEdit7.Size = New System.Drawing.Size(541, 20)
        Me.TextEdit7.TabIndex = 180
        '
        'TextEdit8
        '
        Me.TextEdit8.EnterMoveNextControl = True
        Me.TextEdit8.Location = New System.Drawing.Point(200, 363)
        Me.TextEdit8.Name = "TextEdit8"
        Me.TextEdit8.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TextEdit8.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextEdit8.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit8.Properties.Appearance.Options.UseFont = True
        Me.TextEdit8.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextEdit8.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextEdit8.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.TextEdit8.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TextEdit8.Properties.AppearanceFocused.Options.UseFont = True
        Me.TextEdit8.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TextEdit8.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.TextEdit8.Properties.HideSelection = False
        Me.TextEdit8.Size = New System.Drawing.Size(541, 20)
        Me.TextEdit8.TabIndex = 179
        '
        'CalcEdit9
        '
        Me.CalcEdit9.EditValue = New Decimal(New Integer() {154558, 0, 0, 131072})
        Me.CalcEdit9.EnterMoveNextControl = True
        Me.CalcEdit9.Location = New System.Drawing.Point(200, 528)
        Me.CalcEdit9.Name = "CalcEdit9"
        Me.CalcEdit9.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalcEdit9.Properties.Appearance.Options.UseFont = True
        Me.CalcEdit9.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CalcEdit9.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CalcEdit9.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.CalcEdit9.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CalcEdit9.Properties.AppearanceFocused.Options.UseFont = True
        Me.CalcEdit9.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.CalcEdit9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit9.Properties.Mask.EditMask = "n"
        Me.CalcEdit9.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcEdit9.Properties.NullText = "0"
        Me.CalcEdit9.Size = New System.Drawing.Size(141, 22)
        Me.CalcEdit9.TabIndex = 196
        '
        'DateEdit3
        '
        Me.DateEdit3.EditValue = New Date(2013, 2, 18, 0, 0, 0, 0)
        Me.DateEdit3.EnterMoveNextControl = True
        Me.DateEdit3.Location = New System.Drawing.Point(200, 500)
        Me.DateEdit3.Name = "DateEdit3"
        Me.DateEdit3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateEdit3.Properties.Appearance.Options.UseFont = True
        Me.DateEdit3.Properties.Appearance.Options.UseTextOptions = True
        Me.DateEdit3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DateEdit3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DateEdit3.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DateEdit3.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.DateEdit3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.DateEdit3.Properties.AppearanceFocused.Options.UseFont = True
        Me.DateEdit3.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.DateEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit3.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit3.Size = New System.Drawing.Size(141, 22)
        Me.DateEdit3.TabIndex = 195
        '
        'CalcEdit10
        '
        Me.CalcEdit10.EditValue = New Decimal(New Integer() {154558, 0, 0, 131072})
        Me.CalcEdit10.EnterMoveNextControl = True
        Me.CalcEdit10.Location = New System.Drawing.Point(200, 471)
        Me.CalcEdit10.Name = "CalcEdit10"
        Me.CalcEdit10.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalcEdit10.Properties.Appearance.Options.UseFont = True
        Me.CalcEdit10.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CalcEdit10.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CalcEdit10.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.CalcEdit10.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CalcEdit10.Properties.AppearanceFocused.Options.UseFont = True
        Me.CalcEdit10.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.CalcEdit10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit10.Properties.Mask.EditMask = "c4"
        Me.CalcEdit10.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcEdit10.Properties.NullText = "0"
        Me.CalcEdit10.Size = New System.Drawing.Size(141, 22)
        Me.CalcEdit10.TabIndex = 194
        '
        'CalcEdit11
        '
        Me.CalcEdit11.EditValue = New Decimal(New Integer() {154558, 0, 0, 131072})
        Me.CalcEdit11.EnterMoveNextControl = True
        Me.CalcEdit11.Location = New System.Drawing.Point(200, 441)
        Me.CalcEdit11.Name = "CalcEdit11"
        Me.CalcEdit11.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalcEdit11.Properties.Appearance.Options.UseFont = True
        Me.CalcEdit11.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CalcEdit11.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CalcEdit11.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.CalcEdit11.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CalcEdit11.Properties.AppearanceFocused.Options.UseFont = True
        Me.CalcEdit11.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.CalcEdit11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit11.Properties.Mask.EditMask = "c2"
        Me.CalcEdit11.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcEdit11.Properties.NullText = "0"
        Me.CalcEdit11.Size = New System.Drawing.Size(141, 22)
        Me.CalcEdit11.TabIndex = 193
        '
        'chkFF
        '
        Me.chkFF.Location = New System.Drawing.Point(243, 67)
        Me.chkFF.Name = "chkFF"
        Me.chkFF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFF.Properties.Appearance.Options.UseFont = True
        Me.chkFF.Properties.Caption = "Fatture acquisto"
        Me.chkFF.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style4
        Me.chkFF.Size = New System.Drawing.Size(238, 22)
        Me.chkFF.TabIndex = 198
        '
        'CalcEdit12
        '
        Me.CalcEdit12.EditValue = New Decimal(New Integer() {1400, 0, 0, 0})
        Me.CalcEdit12.EnterMoveNextControl = True
        Me.CalcEdit12.Location = New System.Drawing.Point(200, 413)
        Me.CalcEdit12.Name = "CalcEdit12"
        Me.CalcEdit12.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalcEdit12.Properties.Appearance.Options.UseFont = True
        Me.CalcEdit12.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CalcEdit12.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CalcEdit12.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.CalcEdit12.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CalcEdit12.Properties.AppearanceFocused.Options.UseFont = True
        Me.CalcEdit12.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.CalcEdit12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit12.Properties.DisplayFormat.FormatString = "n0"
        Me.CalcEdit12.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEdit12.Properties.EditFormat.FormatString = "n0"
        Me.CalcEdit12.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEdit12.Properties.Mask.EditMask = "n0"
        Me.CalcEdit12.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcEdit12.Properties.NullText = "0"
        Me.CalcEdit12.Properties.Precision = 0
        Me.CalcEdit12.Size = New System.Drawing.Size(141, 22)
        Me.CalcEdit12.TabIndex = 200
        '
        'SpinEdit1
        '
        Me.SpinEdit1.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEdit1.Location = New System.Drawing.Point(641, 415)
        Me.SpinEdit1.Name = "SpinEdit1"
        Me.SpinEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpinEdit1.Properties.Appearance.Options.UseFont = True
        Me.SpinEdit1.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.SpinEdit1.Properties.AppearanceFocused.Options.UseFont = True
        Me.SpinEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SpinEdit1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit1.Properties.IsFloatValue = False
        Me.SpinEdit1.Properties.Mask.EditMask = "n0"
        Me.SpinEdit1.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.SpinEdit1.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEdit1.Size = New System.Drawing.Size(77, 22)
        Me.SpinEdit1.TabIndex = 201
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Location = New System.Drawing.Point(478, 468)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Size = New System.Drawing.Size(240, 54)
        Me.RadioGroup1.TabIndex = 203
        '
        'SimpleButton42
        '
        Me.SimpleButton42.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton42.Appearance.Options.UseFont = True
        Me.SimpleButton42.Location = New System.Drawing.Point(879, 119)
        Me.SimpleButton42.Name = "SimpleButton42"
        Me.SimpleButton42.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton42.TabIndex = 221
        Me.SimpleButton42.Text = "Aggiorna"
        '
        'SimpleButton43
        '
        Me.SimpleButton43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton43.Appearance.Options.UseFont = True
        Me.SimpleButton43.ImageOptions.Image = My.Resources.Resources._09_24x24
        Me.SimpleButton43.Location = New System.Drawing.Point(721, 281)
        Me.SimpleButton43.Name = "SimpleButton43"
        Me.SimpleButton43.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton43.TabIndex = 227
        Me.SimpleButton43.Text = "Aggiorna"
        '
        'SimpleButton41
        '
        Me.SimpleButton41.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton41.Appearance.Options.UseFont = True
        Me.SimpleButton41.ImageOptions.Image = My.Resources.Resources.select_all_24px
        Me.SimpleButton41.Location = New System.Drawing.Point(916, 208)
        Me.SimpleButton41.Name = "SimpleButton41"
        Me.SimpleButton41.Size = New System.Drawing.Size(31, 28)
        Me.SimpleButton41.TabIndex = 226
        '
        'SimpleButton40
        '
        Me.SimpleButton40.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton40.Appearance.Options.UseFont = True
        Me.SimpleButton40.ImageOptions.Image = My.Resources.Resources.select_none_24px
        Me.SimpleButton40.Location = New System.Drawing.Point(879, 208)
        Me.SimpleButton40.Name = "SimpleButton40"
        Me.SimpleButton40.Size = New System.Drawing.Size(31, 28)
        Me.SimpleButton40.TabIndex = 225
        '
        'SimpleButton50
        '
        Me.SimpleButton50.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton50.Appearance.Options.UseFont = True
        Me.SimpleButton50.ImageOptions.Image = My.Resources.Resources.window_arrange_horizontal_24px
        Me.SimpleButton50.Location = New System.Drawing.Point(923, 364)
        Me.SimpleButton50.Name = "SimpleButton50"
        Me.SimpleButton50.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton50.TabIndex = 224
        Me.SimpleButton50.Text = "INT"
        '
        'SimpleButton49
        '
        Me.SimpleButton49.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton49.Appearance.Options.UseFont = True
        Me.SimpleButton49.ImageOptions.Image = My.Resources.Resources.column_one_24px
        Me.SimpleButton49.Location = New System.Drawing.Point(777, 465)
        Me.SimpleButton49.Name = "SimpleButton49"
        Me.SimpleButton49.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton49.TabIndex = 223
        Me.SimpleButton49.Text = "INT"
        '
        'SimpleButton45
        '
        Me.SimpleButton45.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton45.Appearance.Options.UseFont = True
        Me.SimpleButton45.ImageOptions.Image = My.Resources.Resources.toggle_on_24px
        Me.SimpleButton45.Location = New System.Drawing.Point(879, 153)
        Me.SimpleButton45.Name = "SimpleButton45"
        Me.SimpleButton45.Size = New System.Drawing.Size(31, 28)
        Me.SimpleButton45.TabIndex = 222
        '
        'SimpleButton39
        '
        Me.SimpleButton39.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton39.Appearance.Options.UseFont = True
        Me.SimpleButton39.ImageOptions.Image = My.Resources.Resources._2_24x24
        Me.SimpleButton39.Location = New System.Drawing.Point(133, 208)
        Me.SimpleButton39.Name = "SimpleButton39"
        Me.SimpleButton39.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton39.TabIndex = 205
        Me.SimpleButton39.Text = "Aggiorna"
        '
        'SimpleButton38
        '
        Me.SimpleButton38.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton38.Appearance.Options.UseFont = True
        Me.SimpleButton38.ImageOptions.Image = My.Resources.Resources.push_pin_24x24
        Me.SimpleButton38.Location = New System.Drawing.Point(23, 208)
        Me.SimpleButton38.Name = "SimpleButton38"
        Me.SimpleButton38.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton38.TabIndex = 157
        Me.SimpleButton38.Text = "Aggiorna"
        '
        'SimpleButton37
        '
        Me.SimpleButton37.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton37.Appearance.Options.UseFont = True
        Me.SimpleButton37.ImageOptions.Image = My.Resources.Resources.stampante
        Me.SimpleButton37.Location = New System.Drawing.Point(243, 247)
        Me.SimpleButton37.Name = "SimpleButton37"
        Me.SimpleButton37.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton37.TabIndex = 115
        Me.SimpleButton37.Text = "Aggiorna"
        '
        'SimpleButton36
        '
        Me.SimpleButton36.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton36.Appearance.Options.UseFont = True
        Me.SimpleButton36.ImageOptions.Image = My.Resources.Resources.power_24x24
        Me.SimpleButton36.Location = New System.Drawing.Point(133, 247)
        Me.SimpleButton36.Name = "SimpleButton36"
        Me.SimpleButton36.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton36.TabIndex = 114
        Me.SimpleButton36.Text = "Aggiorna"
        '
        'SimpleButton35
        '
        Me.SimpleButton35.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton35.Appearance.Options.UseFont = True
        Me.SimpleButton35.ImageOptions.Image = My.Resources.Resources.database_24x24
        Me.SimpleButton35.Location = New System.Drawing.Point(353, 315)
        Me.SimpleButton35.Name = "SimpleButton35"
        Me.SimpleButton35.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton35.TabIndex = 113
        Me.SimpleButton35.Text = "Aggiorna"
        '
        'SimpleButton34
        '
        Me.SimpleButton34.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton34.Appearance.Options.UseFont = True
        Me.SimpleButton34.ImageOptions.Image = My.Resources.Resources.key_24x24
        Me.SimpleButton34.Location = New System.Drawing.Point(243, 315)
        Me.SimpleButton34.Name = "SimpleButton34"
        Me.SimpleButton34.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton34.TabIndex = 112
        Me.SimpleButton34.Text = "Aggiorna"
        '
        'SimpleButton33
        '
        Me.SimpleButton33.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton33.Appearance.Options.UseFont = True
        Me.SimpleButton33.ImageOptions.Image = My.Resources.Resources.left_24x24
        Me.SimpleButton33.Location = New System.Drawing.Point(23, 315)
        Me.SimpleButton33.Name = "SimpleButton33"
        Me.SimpleButton33.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton33.TabIndex = 111
        Me.SimpleButton33.Text = "Aggiorna"
        '
        'SimpleButton32
        '
        Me.SimpleButton32.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton32.Appearance.Options.UseFont = True
        Me.SimpleButton32.ImageOptions.Image = My.Resources.Resources.right_24x24
        Me.SimpleButton32.Location = New System.Drawing.Point(133, 315)
        Me.SimpleButton32.Name = "SimpleButton32"
        Me.SimpleButton32.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton32.TabIndex = 110
        Me.SimpleButton32.Text = "Aggiorna"
        '
        'SimpleButton31
        '
        Me.SimpleButton31.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton31.Appearance.Options.UseFont = True
        Me.SimpleButton31.ImageOptions.Image = My.Resources.Resources.list_24x24
        Me.SimpleButton31.Location = New System.Drawing.Point(133, 281)
        Me.SimpleButton31.Name = "SimpleButton31"
        Me.SimpleButton31.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton31.TabIndex = 109
        Me.SimpleButton31.Text = "Aggiorna"
        '
        'SimpleButton30
        '
        Me.SimpleButton30.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton30.Appearance.Options.UseFont = True
        Me.SimpleButton30.ImageOptions.Image = My.Resources.Resources.logout_24x24
        Me.SimpleButton30.Location = New System.Drawing.Point(243, 281)
        Me.SimpleButton30.Name = "SimpleButton30"
        Me.SimpleButton30.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton30.TabIndex = 108
        Me.SimpleButton30.Text = "Aggiorna"
        '
        'SimpleButton29
        '
        Me.SimpleButton29.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton29.Appearance.Options.UseFont = True
        Me.SimpleButton29.ImageOptions.Image = My.Resources.Resources.screwdriver_24x24
        Me.SimpleButton29.Location = New System.Drawing.Point(353, 281)
        Me.SimpleButton29.Name = "SimpleButton29"
        Me.SimpleButton29.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton29.TabIndex = 107
        Me.SimpleButton29.Text = "Aggiorna"
        '
        'SimpleButton27
        '
        Me.SimpleButton27.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton27.Appearance.Options.UseFont = True
        Me.SimpleButton27.ImageOptions.Image = My.Resources.Resources.settings_24x24
        Me.SimpleButton27.Location = New System.Drawing.Point(614, 213)
        Me.SimpleButton27.Name = "SimpleButton27"
        Me.SimpleButton27.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton27.TabIndex = 105
        Me.SimpleButton27.Text = "Aggiorna"
        '
        'SimpleButton26
        '
        Me.SimpleButton26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton26.Appearance.Options.UseFont = True
        Me.SimpleButton26.ImageOptions.Image = CType(resources.GetObject("SimpleButton26.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton26.Location = New System.Drawing.Point(614, 247)
        Me.SimpleButton26.Name = "SimpleButton26"
        Me.SimpleButton26.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton26.TabIndex = 104
        Me.SimpleButton26.Text = "Aggiorna"
        '
        'SimpleButton25
        '
        Me.SimpleButton25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton25.Appearance.Options.UseFont = True
        Me.SimpleButton25.ImageOptions.Image = My.Resources.Resources.down_24x241
        Me.SimpleButton25.Location = New System.Drawing.Point(463, 315)
        Me.SimpleButton25.Name = "SimpleButton25"
        Me.SimpleButton25.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton25.TabIndex = 103
        Me.SimpleButton25.Text = "Aggiorna"
        '
        'SimpleButton24
        '
        Me.SimpleButton24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton24.Appearance.Options.UseFont = True
        Me.SimpleButton24.ImageOptions.Image = My.Resources.Resources.up_24x24
        Me.SimpleButton24.Location = New System.Drawing.Point(573, 315)
        Me.SimpleButton24.Name = "SimpleButton24"
        Me.SimpleButton24.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton24.TabIndex = 102
        Me.SimpleButton24.Text = "Aggiorna"
        '
        'SimpleButton23
        '
        Me.SimpleButton23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton23.Appearance.Options.UseFont = True
        Me.SimpleButton23.ImageOptions.Image = My.Resources.Resources.plus_24x24
        Me.SimpleButton23.Location = New System.Drawing.Point(463, 281)
        Me.SimpleButton23.Name = "SimpleButton23"
        Me.SimpleButton23.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton23.TabIndex = 101
        Me.SimpleButton23.Text = "Aggiorna"
        '
        'SimpleButton22
        '
        Me.SimpleButton22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton22.Appearance.Options.UseFont = True
        Me.SimpleButton22.ImageOptions.Image = My.Resources.Resources.minus_24x24
        Me.SimpleButton22.Location = New System.Drawing.Point(573, 281)
        Me.SimpleButton22.Name = "SimpleButton22"
        Me.SimpleButton22.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton22.TabIndex = 100
        Me.SimpleButton22.Text = "Aggiorna"
        '
        'SimpleButton21
        '
        Me.SimpleButton21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton21.Appearance.Options.UseFont = True
        Me.SimpleButton21.ImageOptions.Image = My.Resources.Resources.repeat_24x24
        Me.SimpleButton21.Location = New System.Drawing.Point(23, 174)
        Me.SimpleButton21.Name = "SimpleButton21"
        Me.SimpleButton21.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton21.TabIndex = 99
        Me.SimpleButton21.Text = "Aggiorna"
        '
        'SimpleButton20
        '
        Me.SimpleButton20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton20.Appearance.Options.UseFont = True
        Me.SimpleButton20.ImageOptions.Image = My.Resources.Resources.search_24x24
        Me.SimpleButton20.Location = New System.Drawing.Point(243, 174)
        Me.SimpleButton20.Name = "SimpleButton20"
        Me.SimpleButton20.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton20.TabIndex = 98
        Me.SimpleButton20.Text = "Aggiorna"
        '
        'SimpleButton19
        '
        Me.SimpleButton19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton19.Appearance.Options.UseFont = True
        Me.SimpleButton19.ImageOptions.Image = CType(resources.GetObject("SimpleButton19.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton19.Location = New System.Drawing.Point(724, 179)
        Me.SimpleButton19.Name = "SimpleButton19"
        Me.SimpleButton19.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton19.TabIndex = 97
        Me.SimpleButton19.Text = "Aggiorna"
        '
        'SimpleButton18
        '
        Me.SimpleButton18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton18.Appearance.Options.UseFont = True
        Me.SimpleButton18.ImageOptions.Image = CType(resources.GetObject("SimpleButton18.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton18.Location = New System.Drawing.Point(724, 247)
        Me.SimpleButton18.Name = "SimpleButton18"
        Me.SimpleButton18.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton18.TabIndex = 96
        Me.SimpleButton18.Text = "Aggiorna"
        '
        'SimpleButton15
        '
        Me.SimpleButton15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton15.Appearance.Options.UseFont = True
        Me.SimpleButton15.ImageOptions.Image = CType(resources.GetObject("SimpleButton15.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton15.Location = New System.Drawing.Point(504, 247)
        Me.SimpleButton15.Name = "SimpleButton15"
        Me.SimpleButton15.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton15.TabIndex = 95
        Me.SimpleButton15.Text = "Aggiorna"
        '
        'SimpleButton16
        '
        Me.SimpleButton16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton16.Appearance.Options.UseFont = True
        Me.SimpleButton16.ImageOptions.Image = CType(resources.GetObject("SimpleButton16.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton16.Location = New System.Drawing.Point(504, 213)
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton16.TabIndex = 94
        Me.SimpleButton16.Text = "Aggiorna"
        '
        'SimpleButton17
        '
        Me.SimpleButton17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton17.Appearance.Options.UseFont = True
        Me.SimpleButton17.ImageOptions.Image = My.Resources.Resources.attatchment_24x24
        Me.SimpleButton17.Location = New System.Drawing.Point(394, 213)
        Me.SimpleButton17.Name = "SimpleButton17"
        Me.SimpleButton17.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton17.TabIndex = 93
        Me.SimpleButton17.Text = "Aggiorna"
        '
        'SimpleButton14
        '
        Me.SimpleButton14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton14.Appearance.Options.UseFont = True
        Me.SimpleButton14.ImageOptions.Image = My.Resources.Resources.delete_24x24
        Me.SimpleButton14.Location = New System.Drawing.Point(614, 179)
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.SimpleButton14.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton14.TabIndex = 92
        Me.SimpleButton14.Text = "Aggiorna"
        '
        'SimpleButton13
        '
        Me.SimpleButton13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton13.Appearance.Options.UseFont = True
        Me.SimpleButton13.ImageOptions.Image = My.Resources.Resources.tag_24x24
        Me.SimpleButton13.Location = New System.Drawing.Point(394, 179)
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.SimpleButton13.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton13.TabIndex = 91
        Me.SimpleButton13.Text = "Aggiorna"
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton12.Appearance.Options.UseFont = True
        Me.SimpleButton12.ImageOptions.Image = My.Resources.Resources.add_24x24
        Me.SimpleButton12.Location = New System.Drawing.Point(504, 179)
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton12.TabIndex = 90
        Me.SimpleButton12.Text = "Aggiorna"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.ImageOptions.Image = My.Resources.Resources.trash_24x24
        Me.SimpleButton11.Location = New System.Drawing.Point(133, 174)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton11.TabIndex = 89
        Me.SimpleButton11.Text = "Aggiorna"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.ImageOptions.Image = My.Resources.Resources.add_24x24
        Me.SimpleButton10.Location = New System.Drawing.Point(23, 247)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton10.TabIndex = 88
        Me.SimpleButton10.Text = "Aggiorna"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.ImageOptions.Image = My.Resources.Resources.document_24x24
        Me.SimpleButton9.Location = New System.Drawing.Point(133, 130)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton9.TabIndex = 87
        Me.SimpleButton9.Text = "Modifica"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton8.Appearance.Options.UseFont = True
        Me.SimpleButton8.ImageOptions.Image = CType(resources.GetObject("SimpleButton8.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton8.Location = New System.Drawing.Point(721, 130)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton8.TabIndex = 86
        Me.SimpleButton8.Text = "Esporta"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.ImageOptions.Image = My.Resources.Resources.import_document_24x24
        Me.SimpleButton7.Location = New System.Drawing.Point(611, 130)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton7.TabIndex = 85
        Me.SimpleButton7.Text = "Importa"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.ImageOptions.Image = CType(resources.GetObject("SimpleButton6.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton6.Location = New System.Drawing.Point(243, 130)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton6.TabIndex = 84
        Me.SimpleButton6.Text = "Elimina"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.ImageOptions.Image = CType(resources.GetObject("SimpleButton5.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton5.Location = New System.Drawing.Point(23, 130)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton5.TabIndex = 83
        Me.SimpleButton5.Text = "Aggiungi"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(501, 130)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 82
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(391, 130)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 81
        Me.SimpleButton3.Text = "Conferma"
        '
        'intPInps
        '
        Me.intPInps.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.intPInps.EnterMoveNextControl = True
        Me.intPInps.Location = New System.Drawing.Point(442, 417)
        Me.intPInps.Name = "intPInps"
        Me.intPInps.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.intPInps.Properties.Appearance.Options.UseFont = True
        Me.intPInps.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.intPInps.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.intPInps.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.intPInps.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.intPInps.Properties.AppearanceFocused.Options.UseFont = True
        Me.intPInps.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.intPInps.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.intPInps.Properties.DisplayFormat.FormatString = "n2"
        Me.intPInps.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intPInps.Properties.EditFormat.FormatString = "n2"
        Me.intPInps.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intPInps.Properties.Mask.EditMask = "n2"
        Me.intPInps.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.intPInps.Properties.NullText = "0"
        Me.intPInps.Properties.Precision = 2
        Me.intPInps.Size = New System.Drawing.Size(93, 22)
        Me.intPInps.TabIndex = 228
        '
        'cmbElencoProdotti
        '
        Me.cmbElencoProdotti.Location = New System.Drawing.Point(200, 690)
        Me.cmbElencoProdotti.Name = "cmbElencoProdotti"
        Me.cmbElencoProdotti.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbElencoProdotti.Properties.Appearance.Options.UseFont = True
        Me.cmbElencoProdotti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbElencoProdotti.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbElencoProdotti.Size = New System.Drawing.Size(458, 22)
        Me.cmbElencoProdotti.TabIndex = 293
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(761, 380)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(104, 36)
        Me.SimpleButton1.TabIndex = 294
        Me.SimpleButton1.Text = "INT"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(20, 656)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl1.TabIndex = 295
        Me.LabelControl1.Text = "LabelControl1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(20, 588)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl2.TabIndex = 296
        Me.LabelControl2.Text = "LabelControl2"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(20, 563)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl3.TabIndex = 297
        Me.LabelControl3.Text = "LabelControl3"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(20, 531)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl4.TabIndex = 298
        Me.LabelControl4.Text = "LabelControl4"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(20, 503)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl5.TabIndex = 299
        Me.LabelControl5.Text = "LabelControl5"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(20, 474)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl6.TabIndex = 300
        Me.LabelControl6.Text = "LabelControl6"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(20, 444)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl7.TabIndex = 301
        Me.LabelControl7.Text = "LabelControl7"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(20, 418)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl8.TabIndex = 302
        Me.LabelControl8.Text = "LabelControl8"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(20, 391)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl9.TabIndex = 303
        Me.LabelControl9.Text = "LabelControl9"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(21, 365)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(80, 15)
        Me.LabelControl10.TabIndex = 304
        Me.LabelControl10.Text = "LabelControl10"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(356, 418)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(80, 15)
        Me.LabelControl11.TabIndex = 305
        Me.LabelControl11.Text = "LabelControl11"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(555, 418)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(80, 15)
        Me.LabelControl12.TabIndex = 306
        Me.LabelControl12.Text = "LabelControl12"
        '
        'Label1
        '
        Me.Label1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Appearance.Options.UseFont = True
        Me.Label1.Location = New System.Drawing.Point(876, 592)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 15)
        Me.Label1.TabIndex = 307
        Me.Label1.Text = "Label1"
        '
        'frmStandard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1077, 747)
        Me.Controls.Add(Me.Label1)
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
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.cmbElencoProdotti)
        Me.Controls.Add(Me.intPInps)
        Me.Controls.Add(Me.SimpleButton43)
        Me.Controls.Add(Me.SimpleButton41)
        Me.Controls.Add(Me.SimpleButton40)
        Me.Controls.Add(Me.SimpleButton50)
        Me.Controls.Add(Me.SimpleButton49)
        Me.Controls.Add(Me.SimpleButton45)
        Me.Controls.Add(Me.SimpleButton42)
        Me.Controls.Add(Me.SimpleButton39)
        Me.Controls.Add(Me.RadioGroup1)
        Me.Controls.Add(Me.SpinEdit1)
        Me.Controls.Add(Me.CalcEdit12)
        Me.Controls.Add(Me.chkFF)
        Me.Controls.Add(Me.CalcEdit9)
        Me.Controls.Add(Me.DateEdit3)
        Me.Controls.Add(Me.CalcEdit10)
        Me.Controls.Add(Me.CalcEdit11)
        Me.Controls.Add(Me.TextEdit7)
        Me.Controls.Add(Me.TextEdit8)
        Me.Controls.Add(Me.ButtonProprietario)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.CheckEdit1)
        Me.Controls.Add(Me.SimpleButton38)
        Me.Controls.Add(Me.MemoEdit1)
        Me.Controls.Add(Me.chkAE)
        Me.Controls.Add(Me.SimpleButton37)
        Me.Controls.Add(Me.SimpleButton36)
        Me.Controls.Add(Me.SimpleButton35)
        Me.Controls.Add(Me.SimpleButton34)
        Me.Controls.Add(Me.SimpleButton33)
        Me.Controls.Add(Me.SimpleButton32)
        Me.Controls.Add(Me.SimpleButton31)
        Me.Controls.Add(Me.SimpleButton30)
        Me.Controls.Add(Me.SimpleButton29)
        Me.Controls.Add(Me.SimpleButton27)
        Me.Controls.Add(Me.SimpleButton26)
        Me.Controls.Add(Me.SimpleButton25)
        Me.Controls.Add(Me.SimpleButton24)
        Me.Controls.Add(Me.SimpleButton23)
        Me.Controls.Add(Me.SimpleButton22)
        Me.Controls.Add(Me.SimpleButton21)
        Me.Controls.Add(Me.SimpleButton20)
        Me.Controls.Add(Me.SimpleButton19)
        Me.Controls.Add(Me.SimpleButton18)
        Me.Controls.Add(Me.SimpleButton15)
        Me.Controls.Add(Me.SimpleButton16)
        Me.Controls.Add(Me.SimpleButton17)
        Me.Controls.Add(Me.SimpleButton14)
        Me.Controls.Add(Me.SimpleButton13)
        Me.Controls.Add(Me.SimpleButton12)
        Me.Controls.Add(Me.SimpleButton11)
        Me.Controls.Add(Me.SimpleButton10)
        Me.Controls.Add(Me.SimpleButton9)
        Me.Controls.Add(Me.SimpleButton8)
        Me.Controls.Add(Me.SimpleButton7)
        Me.Controls.Add(Me.SimpleButton6)
        Me.Controls.Add(Me.SimpleButton5)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.chkFattura)
        Me.Name = "frmStandard"
        Me.Text = "Form1"
        CType(Me.chkFattura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonProprietario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.intPInps.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbElencoProdotti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkFattura As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton22 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton24 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton25 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton26 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton29 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton30 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton31 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton32 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton33 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton34 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton35 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton36 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton37 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents chkAE As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton38 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ButtonProprietario As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents TextEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CalcEdit9 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents DateEdit3 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CalcEdit10 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcEdit11 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents chkFF As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CalcEdit12 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents SpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SimpleButton39 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton50 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton49 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton45 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton42 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton40 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton41 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton43 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents intPInps As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents cmbElencoProdotti As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
End Class
