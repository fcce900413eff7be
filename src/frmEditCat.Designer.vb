<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditCat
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditCat))
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.intOrdine = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optSP = New System.Windows.Forms.RadioButton()
        Me.optCE = New System.Windows.Forms.RadioButton()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.intOrdine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(432, 118)
        Me.SimpleButton4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(89, 28)
        Me.SimpleButton4.TabIndex = 187
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(338, 118)
        Me.SimpleButton3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(89, 28)
        Me.SimpleButton3.TabIndex = 186
        Me.SimpleButton3.Text = "Conferma"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.EnterMoveNextControl = True
        Me.txtDescrizione.Location = New System.Drawing.Point(102, 71)
        Me.txtDescrizione.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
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
        Me.txtDescrizione.Properties.MaxLength = 200
        Me.txtDescrizione.Size = New System.Drawing.Size(419, 20)
        Me.txtDescrizione.TabIndex = 210
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(10, 73)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl2.TabIndex = 209
        Me.LabelControl2.Text = "Descrizione"
        '
        'intOrdine
        '
        Me.intOrdine.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.intOrdine.EnterMoveNextControl = True
        Me.intOrdine.Location = New System.Drawing.Point(102, 45)
        Me.intOrdine.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.intOrdine.Name = "intOrdine"
        Me.intOrdine.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.intOrdine.Properties.Appearance.Options.UseFont = True
        Me.intOrdine.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.intOrdine.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.intOrdine.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.intOrdine.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.intOrdine.Properties.AppearanceFocused.Options.UseFont = True
        Me.intOrdine.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.intOrdine.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.intOrdine.Properties.DisplayFormat.FormatString = "n0"
        Me.intOrdine.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intOrdine.Properties.EditFormat.FormatString = "n0"
        Me.intOrdine.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intOrdine.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.intOrdine.Properties.MaskSettings.Set("mask", "n0")
        Me.intOrdine.Properties.NullText = "0"
        Me.intOrdine.Properties.Precision = 0
        Me.intOrdine.Size = New System.Drawing.Size(87, 22)
        Me.intOrdine.TabIndex = 208
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(10, 48)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(36, 15)
        Me.LabelControl6.TabIndex = 207
        Me.LabelControl6.Text = "Ordine"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.optSP)
        Me.Panel1.Controls.Add(Me.optCE)
        Me.Panel1.Location = New System.Drawing.Point(102, 10)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(120, 31)
        Me.Panel1.TabIndex = 206
        '
        'optSP
        '
        Me.optSP.AutoSize = True
        Me.optSP.Location = New System.Drawing.Point(43, 2)
        Me.optSP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optSP.Name = "optSP"
        Me.optSP.Size = New System.Drawing.Size(37, 17)
        Me.optSP.TabIndex = 1
        Me.optSP.Text = "SP"
        Me.optSP.UseVisualStyleBackColor = True
        '
        'optCE
        '
        Me.optCE.AutoSize = True
        Me.optCE.Checked = True
        Me.optCE.Location = New System.Drawing.Point(3, 2)
        Me.optCE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optCE.Name = "optCE"
        Me.optCE.Size = New System.Drawing.Size(38, 17)
        Me.optCE.TabIndex = 0
        Me.optCE.TabStop = True
        Me.optCE.Text = "CE"
        Me.optCE.UseVisualStyleBackColor = True
        '
        'frmEditCat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(533, 158)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.intOrdine)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "frmEditCat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Categoria Piano dei Conti"
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.intOrdine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtDescrizione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents intOrdine As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optSP As System.Windows.Forms.RadioButton
    Friend WithEvents optCE As System.Windows.Forms.RadioButton
End Class
