<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditRettifica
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditRettifica))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.valIMPORTO = New DevExpress.XtraEditors.CalcEdit()
        Me.valAvere = New DevExpress.XtraEditors.CalcEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.valDare = New DevExpress.XtraEditors.CalcEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.valValore = New DevExpress.XtraEditors.CalcEdit()
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtConto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.valIMPORTO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valAvere.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valDare.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valValore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(293, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(236, 19)
        Me.Label4.TabIndex = 221
        Me.Label4.Text = "Valori di rettifica"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'valIMPORTO
        '
        Me.valIMPORTO.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valIMPORTO.Enabled = False
        Me.valIMPORTO.EnterMoveNextControl = True
        Me.valIMPORTO.Location = New System.Drawing.Point(560, 115)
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
        CType(Me.valIMPORTO.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c2")
        Me.valIMPORTO.Properties.NullText = "0"
        Me.valIMPORTO.Size = New System.Drawing.Size(115, 22)
        Me.valIMPORTO.TabIndex = 220
        '
        'valAvere
        '
        Me.valAvere.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valAvere.EnterMoveNextControl = True
        Me.valAvere.Location = New System.Drawing.Point(414, 115)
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
        CType(Me.valAvere.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c2")
        Me.valAvere.Properties.NullText = "0"
        Me.valAvere.Size = New System.Drawing.Size(115, 22)
        Me.valAvere.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Red
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(414, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 19)
        Me.Label3.TabIndex = 219
        Me.Label3.Text = "AVERE"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'valDare
        '
        Me.valDare.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valDare.EnterMoveNextControl = True
        Me.valDare.Location = New System.Drawing.Point(293, 115)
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
        CType(Me.valDare.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c2")
        Me.valDare.Properties.NullText = "0"
        Me.valDare.Size = New System.Drawing.Size(115, 22)
        Me.valDare.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(293, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 19)
        Me.Label2.TabIndex = 218
        Me.Label2.Text = "DARE"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(571, 228)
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
        Me.SimpleButton3.Location = New System.Drawing.Point(461, 228)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 2
        Me.SimpleButton3.Text = "Conferma"
        '
        'valValore
        '
        Me.valValore.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valValore.Enabled = False
        Me.valValore.EnterMoveNextControl = True
        Me.valValore.Location = New System.Drawing.Point(134, 115)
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
        CType(Me.valValore.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c2")
        Me.valValore.Properties.NullText = "0"
        Me.valValore.Size = New System.Drawing.Size(115, 22)
        Me.valValore.TabIndex = 217
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Enabled = False
        Me.txtDescrizione.EnterMoveNextControl = True
        Me.txtDescrizione.Location = New System.Drawing.Point(134, 38)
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
        Me.txtDescrizione.TabIndex = 215
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(10, 40)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl1.TabIndex = 214
        Me.LabelControl1.Text = "Descrizione"
        '
        'txtConto
        '
        Me.txtConto.Enabled = False
        Me.txtConto.EnterMoveNextControl = True
        Me.txtConto.Location = New System.Drawing.Point(134, 12)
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
        Me.txtConto.TabIndex = 213
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(10, 14)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl6.TabIndex = 212
        Me.LabelControl6.Text = "Conto"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(10, 118)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(84, 15)
        Me.LabelControl2.TabIndex = 222
        Me.LabelControl2.Text = "Valore calcolato"
        '
        'frmEditRettifica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(698, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.valIMPORTO)
        Me.Controls.Add(Me.valAvere)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.valDare)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.valValore)
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtConto)
        Me.Controls.Add(Me.LabelControl6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.Image = Global.TALVOVEX.My.Resources.Resources.stack_of_money_30px
        Me.Name = "frmEditRettifica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Inserimento Rettifica"
        CType(Me.valIMPORTO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valAvere.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valDare.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valValore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As Label
    Friend WithEvents valIMPORTO As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents valAvere As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label3 As Label
    Friend WithEvents valDare As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label2 As Label
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents valValore As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtDescrizione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtConto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
