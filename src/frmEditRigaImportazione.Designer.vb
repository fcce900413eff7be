<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditRigaImportazione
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditRigaImportazione))
        Me.txtConto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.valValore = New DevExpress.XtraEditors.CalcEdit()
        Me.btnConto = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnCategoria = New DevExpress.XtraEditors.ButtonEdit()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.valDare = New DevExpress.XtraEditors.CalcEdit()
        Me.valAvere = New DevExpress.XtraEditors.CalcEdit()
        Me.valIMPORTO = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm2), True, True)
        CType(Me.txtConto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valValore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnConto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valDare.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAvere.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valIMPORTO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtConto
        '
        Me.txtConto.Enabled = False
        Me.txtConto.EnterMoveNextControl = True
        Me.txtConto.Location = New System.Drawing.Point(145, 12)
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
        Me.txtConto.TabIndex = 181
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(21, 14)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl6.TabIndex = 180
        Me.LabelControl6.Text = "Conto"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Enabled = False
        Me.txtDescrizione.EnterMoveNextControl = True
        Me.txtDescrizione.Location = New System.Drawing.Point(145, 38)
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
        Me.txtDescrizione.TabIndex = 183
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(21, 40)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl1.TabIndex = 182
        Me.LabelControl1.Text = "Descrizione"
        '
        'valValore
        '
        Me.valValore.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valValore.Enabled = False
        Me.valValore.EnterMoveNextControl = True
        Me.valValore.Location = New System.Drawing.Point(330, 113)
        Me.valValore.Name = "valValore"
        Me.valValore.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valValore.Properties.Appearance.Options.UseFont = True
        Me.valValore.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valValore.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valValore.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valValore.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valValore.Properties.AppearanceFocused.Options.UseFont = True
        Me.valValore.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valValore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valValore.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valValore.Properties.MaskSettings.Set("mask", "c2")
        Me.valValore.Properties.NullText = "0"
        Me.valValore.Size = New System.Drawing.Size(115, 22)
        Me.valValore.TabIndex = 195
        Me.valValore.Visible = False
        '
        'btnConto
        '
        Me.btnConto.Location = New System.Drawing.Point(145, 152)
        Me.btnConto.Name = "btnConto"
        Me.btnConto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConto.Properties.Appearance.Options.UseFont = True
        Me.btnConto.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnConto.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnConto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnConto.Properties.ReadOnly = True
        Me.btnConto.Size = New System.Drawing.Size(541, 22)
        Me.btnConto.TabIndex = 196
        '
        'btnCategoria
        '
        Me.btnCategoria.Location = New System.Drawing.Point(145, 180)
        Me.btnCategoria.Name = "btnCategoria"
        Me.btnCategoria.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategoria.Properties.Appearance.Options.UseFont = True
        Me.btnCategoria.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCategoria.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnCategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnCategoria.Properties.ReadOnly = True
        Me.btnCategoria.Size = New System.Drawing.Size(541, 22)
        Me.btnCategoria.TabIndex = 198
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.ImageOptions.Image = My.Resources.Resources.trash_24x24
        Me.SimpleButton11.Location = New System.Drawing.Point(692, 148)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(29, 28)
        Me.SimpleButton11.TabIndex = 199
        Me.SimpleButton11.ToolTip = "Elimina percorso predefinito"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(617, 226)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 3
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(507, 226)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 2
        Me.SimpleButton3.Text = "Conferma"
        '
        'Timer1
        '
        '
        'valDare
        '
        Me.valDare.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valDare.EnterMoveNextControl = True
        Me.valDare.Location = New System.Drawing.Point(450, 113)
        Me.valDare.Name = "valDare"
        Me.valDare.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valDare.Properties.Appearance.Options.UseFont = True
        Me.valDare.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valDare.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valDare.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valDare.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valDare.Properties.AppearanceFocused.Options.UseFont = True
        Me.valDare.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valDare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valDare.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valDare.Properties.MaskSettings.Set("mask", "c2")
        Me.valDare.Properties.NullText = "0"
        Me.valDare.Size = New System.Drawing.Size(115, 22)
        Me.valDare.TabIndex = 0
        Me.valDare.Visible = False
        '
        'valAvere
        '
        Me.valAvere.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valAvere.EnterMoveNextControl = True
        Me.valAvere.Location = New System.Drawing.Point(571, 113)
        Me.valAvere.Name = "valAvere"
        Me.valAvere.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valAvere.Properties.Appearance.Options.UseFont = True
        Me.valAvere.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valAvere.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valAvere.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valAvere.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valAvere.Properties.AppearanceFocused.Options.UseFont = True
        Me.valAvere.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valAvere.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valAvere.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valAvere.Properties.MaskSettings.Set("mask", "c2")
        Me.valAvere.Properties.NullText = "0"
        Me.valAvere.Size = New System.Drawing.Size(115, 22)
        Me.valAvere.TabIndex = 1
        Me.valAvere.Visible = False
        '
        'valIMPORTO
        '
        Me.valIMPORTO.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valIMPORTO.Enabled = False
        Me.valIMPORTO.EnterMoveNextControl = True
        Me.valIMPORTO.Location = New System.Drawing.Point(145, 90)
        Me.valIMPORTO.Name = "valIMPORTO"
        Me.valIMPORTO.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valIMPORTO.Properties.Appearance.Options.UseFont = True
        Me.valIMPORTO.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.valIMPORTO.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.valIMPORTO.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.valIMPORTO.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.valIMPORTO.Properties.AppearanceFocused.Options.UseFont = True
        Me.valIMPORTO.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.valIMPORTO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.valIMPORTO.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.valIMPORTO.Properties.MaskSettings.Set("mask", "c2")
        Me.valIMPORTO.Properties.NullText = "0"
        Me.valIMPORTO.Size = New System.Drawing.Size(115, 22)
        Me.valIMPORTO.TabIndex = 206
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(21, 93)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(89, 15)
        Me.LabelControl2.TabIndex = 208
        Me.LabelControl2.Text = "Valore Importato"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(21, 155)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(85, 15)
        Me.LabelControl3.TabIndex = 209
        Me.LabelControl3.Text = "Riclassificazione"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.LabelControl4.Location = New System.Drawing.Point(450, 69)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(236, 19)
        Me.LabelControl4.TabIndex = 210
        Me.LabelControl4.Text = "Valori di rettifica"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.LabelControl5.Location = New System.Drawing.Point(450, 90)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(115, 19)
        Me.LabelControl5.TabIndex = 211
        Me.LabelControl5.Text = "DARE"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.Red
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.LabelControl7.Location = New System.Drawing.Point(571, 90)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(115, 19)
        Me.LabelControl7.TabIndex = 212
        Me.LabelControl7.Text = "AVERE"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(21, 226)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton1.TabIndex = 213
        Me.SimpleButton1.Text = "Suggerisci"
        '
        'SplashScreenManager1
        '
        Me.SplashScreenManager1.ClosingDelay = 500
        '
        'frmEditRigaImportazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(730, 263)
        Me.ControlBox = False
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.valIMPORTO)
        Me.Controls.Add(Me.valAvere)
        Me.Controls.Add(Me.valDare)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton11)
        Me.Controls.Add(Me.btnCategoria)
        Me.Controls.Add(Me.btnConto)
        Me.Controls.Add(Me.valValore)
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtConto)
        Me.Controls.Add(Me.LabelControl6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.Image = My.Resources.Resources.stack_of_money_30px
        Me.Name = "frmEditRigaImportazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Riclassificazione Conto"
        CType(Me.txtConto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valValore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnConto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valDare.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAvere.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valIMPORTO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtConto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescrizione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents valValore As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents btnConto As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnCategoria As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Timer1 As Timer
    Friend WithEvents valDare As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valAvere As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valIMPORTO As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
