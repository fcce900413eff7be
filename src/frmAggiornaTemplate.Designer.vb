<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAggiornaTemplate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAggiornaTemplate))
        Me.btnTemplate = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkAggiungi = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSostituisci = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.btnTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAggiungi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSostituisci.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnTemplate
        '
        Me.btnTemplate.Location = New System.Drawing.Point(199, 20)
        Me.btnTemplate.Name = "btnTemplate"
        Me.btnTemplate.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTemplate.Properties.Appearance.Options.UseFont = True
        Me.btnTemplate.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTemplate.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnTemplate.Properties.ReadOnly = True
        Me.btnTemplate.Size = New System.Drawing.Size(513, 22)
        Me.btnTemplate.TabIndex = 189
        '
        'chkAggiungi
        '
        Me.chkAggiungi.EditValue = True
        Me.chkAggiungi.Location = New System.Drawing.Point(199, 58)
        Me.chkAggiungi.Name = "chkAggiungi"
        Me.chkAggiungi.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAggiungi.Properties.Appearance.Options.UseFont = True
        Me.chkAggiungi.Properties.Caption = "Aggiungi Riclassificazioni non presenti"
        Me.chkAggiungi.Size = New System.Drawing.Size(256, 21)
        Me.chkAggiungi.TabIndex = 190
        '
        'chkSostituisci
        '
        Me.chkSostituisci.Location = New System.Drawing.Point(199, 85)
        Me.chkSostituisci.Name = "chkSostituisci"
        Me.chkSostituisci.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSostituisci.Properties.Appearance.Options.UseFont = True
        Me.chkSostituisci.Properties.Caption = "Sostituisci Riclassificazioni già presenti"
        Me.chkSostituisci.Size = New System.Drawing.Size(256, 21)
        Me.chkSostituisci.TabIndex = 191
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(498, 129)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 193
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(388, 129)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 192
        Me.SimpleButton3.Text = "Conferma"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.ImageOptions.Image = CType(resources.GetObject("SimpleButton11.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton11.Location = New System.Drawing.Point(608, 129)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton11.TabIndex = 194
        Me.SimpleButton11.Text = "Cancella"
        Me.SimpleButton11.ToolTip = "Cancella tutti gli abbinamenti della riclassificazione"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(12, 23)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(120, 15)
        Me.LabelControl4.TabIndex = 210
        Me.LabelControl4.Text = "Template da importare"
        '
        'frmAggiornaTemplate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(727, 168)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.SimpleButton11)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.chkSostituisci)
        Me.Controls.Add(Me.chkAggiungi)
        Me.Controls.Add(Me.btnTemplate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAggiornaTemplate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aggiorna Template"
        CType(Me.btnTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAggiungi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSostituisci.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnTemplate As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkAggiungi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSostituisci As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
