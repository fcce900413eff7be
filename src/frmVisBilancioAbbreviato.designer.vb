<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisBilancioAbbreviato
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVisBilancioAbbreviato))
        Me.btnAzienda = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkUltimoCESP = New DevExpress.XtraEditors.CheckEdit()
        Me.pb1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SimpleButton27 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.ButtonEdit7 = New DevExpress.XtraEditors.ButtonEdit()
        Me.intAnno = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.panelUltimo = New DevExpress.XtraEditors.PanelControl()
        Me.panelCalcolo2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblInserimento = New System.Windows.Forms.Label()
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUltimoCESP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.intAnno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelUltimo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelUltimo.SuspendLayout()
        CType(Me.panelCalcolo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelCalcolo2.SuspendLayout()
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
        Me.chkUltimoCESP.Location = New System.Drawing.Point(24, 94)
        Me.chkUltimoCESP.Name = "chkUltimoCESP"
        Me.chkUltimoCESP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUltimoCESP.Properties.Appearance.Options.UseFont = True
        Me.chkUltimoCESP.Properties.Caption = "Bilancio XBRL"
        Me.chkUltimoCESP.Size = New System.Drawing.Size(132, 21)
        Me.chkUltimoCESP.TabIndex = 199
        '
        'pb1
        '
        Me.pb1.Location = New System.Drawing.Point(3, 29)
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
        Me.SimpleButton27.Location = New System.Drawing.Point(572, 144)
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
        Me.SimpleButton3.Location = New System.Drawing.Point(572, 253)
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
        'ButtonEdit7
        '
        Me.ButtonEdit7.Location = New System.Drawing.Point(3, 8)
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
        'intAnno
        '
        Me.intAnno.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.intAnno.Enabled = False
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
        Me.intAnno.TabIndex = 219
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(27, 15)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl3.TabIndex = 220
        Me.LabelControl3.Text = "Azienda"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(27, 56)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(112, 15)
        Me.LabelControl1.TabIndex = 221
        Me.LabelControl1.Text = "Anno di elaborazione"
        '
        'panelUltimo
        '
        Me.panelUltimo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelUltimo.Controls.Add(Me.ButtonEdit7)
        Me.panelUltimo.Location = New System.Drawing.Point(162, 86)
        Me.panelUltimo.Name = "panelUltimo"
        Me.panelUltimo.Size = New System.Drawing.Size(516, 36)
        Me.panelUltimo.TabIndex = 222
        Me.panelUltimo.Visible = False
        '
        'panelCalcolo2
        '
        Me.panelCalcolo2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelCalcolo2.Controls.Add(Me.lblInserimento)
        Me.panelCalcolo2.Controls.Add(Me.pb1)
        Me.panelCalcolo2.Location = New System.Drawing.Point(24, 185)
        Me.panelCalcolo2.Name = "panelCalcolo2"
        Me.panelCalcolo2.Size = New System.Drawing.Size(659, 50)
        Me.panelCalcolo2.TabIndex = 223
        Me.panelCalcolo2.Visible = False
        '
        'lblInserimento
        '
        Me.lblInserimento.AutoSize = True
        Me.lblInserimento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInserimento.Location = New System.Drawing.Point(7, 7)
        Me.lblInserimento.Name = "lblInserimento"
        Me.lblInserimento.Size = New System.Drawing.Size(0, 15)
        Me.lblInserimento.TabIndex = 212
        '
        'frmVisBilancioAbbreviato
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(690, 298)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelCalcolo2)
        Me.Controls.Add(Me.panelUltimo)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.intAnno)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton27)
        Me.Controls.Add(Me.chkUltimoCESP)
        Me.Controls.Add(Me.btnAzienda)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.Image = My.Resources.Resources.stack_of_money_30px
        Me.Name = "frmVisBilancioAbbreviato"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ADRTWWD"
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUltimoCESP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.intAnno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelUltimo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelUltimo.ResumeLayout(False)
        CType(Me.panelCalcolo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelCalcolo2.ResumeLayout(False)
        Me.panelCalcolo2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnAzienda As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkUltimoCESP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pb1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SimpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ButtonEdit7 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents intAnno As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents panelUltimo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelCalcolo2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInserimento As Windows.Forms.Label
End Class
