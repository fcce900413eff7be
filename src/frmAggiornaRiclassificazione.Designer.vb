<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAggiornaRiclassificazione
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
        Me.components = New System.ComponentModel.Container()
        Me.valImporto = New DevExpress.XtraEditors.CalcEdit()
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtConto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.pbAbbinamento = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.valImporto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAbbinamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'valImporto
        '
        Me.valImporto.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valImporto.Enabled = False
        Me.valImporto.EnterMoveNextControl = True
        Me.valImporto.Location = New System.Drawing.Point(135, 64)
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
        Me.valImporto.Properties.MaskSettings.Set("mask", "c2")
        Me.valImporto.Properties.NullText = "0"
        Me.valImporto.Size = New System.Drawing.Size(115, 22)
        Me.valImporto.TabIndex = 201
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Enabled = False
        Me.txtDescrizione.EnterMoveNextControl = True
        Me.txtDescrizione.Location = New System.Drawing.Point(135, 38)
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
        Me.txtDescrizione.TabIndex = 199
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(11, 40)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl1.TabIndex = 198
        Me.LabelControl1.Text = "Descrizione"
        '
        'txtConto
        '
        Me.txtConto.Enabled = False
        Me.txtConto.EnterMoveNextControl = True
        Me.txtConto.Location = New System.Drawing.Point(135, 12)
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
        Me.txtConto.TabIndex = 197
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(11, 14)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl6.TabIndex = 196
        Me.LabelControl6.Text = "Conto"
        '
        'pbAbbinamento
        '
        Me.pbAbbinamento.Location = New System.Drawing.Point(11, 92)
        Me.pbAbbinamento.Name = "pbAbbinamento"
        Me.pbAbbinamento.Size = New System.Drawing.Size(665, 24)
        Me.pbAbbinamento.TabIndex = 206
        Me.pbAbbinamento.TabStop = False
        '
        'Timer1
        '
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(11, 67)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(43, 15)
        Me.LabelControl2.TabIndex = 207
        Me.LabelControl2.Text = "Importo"
        '
        'frmAggiornaRiclassificazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(689, 123)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.pbAbbinamento)
        Me.Controls.Add(Me.valImporto)
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtConto)
        Me.Controls.Add(Me.LabelControl6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAggiornaRiclassificazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.valImporto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAbbinamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents valImporto As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtDescrizione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtConto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbAbbinamento As PictureBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
