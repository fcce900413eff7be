<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEsportaXLS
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEsportaXLS))
        Me.SimpleButton27 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAzienda = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnElaborazione = New DevExpress.XtraEditors.ButtonEdit()
        Me.SimpleButton19 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraSaveFileDialog1 = New DevExpress.XtraEditors.XtraSaveFileDialog(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnElaborazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton27
        '
        Me.SimpleButton27.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton27.Appearance.Options.UseFont = True
        Me.SimpleButton27.ImageOptions.Image = CType(resources.GetObject("SimpleButton27.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton27.Location = New System.Drawing.Point(192, 88)
        Me.SimpleButton27.Name = "SimpleButton27"
        Me.SimpleButton27.Size = New System.Drawing.Size(104, 36)
        Me.SimpleButton27.TabIndex = 240
        Me.SimpleButton27.Text = "Esporta CE"
        '
        'btnAzienda
        '
        Me.btnAzienda.Location = New System.Drawing.Point(192, 12)
        Me.btnAzienda.Name = "btnAzienda"
        Me.btnAzienda.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAzienda.Properties.Appearance.Options.UseFont = True
        Me.btnAzienda.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAzienda.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnAzienda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnAzienda.Properties.ReadOnly = True
        Me.btnAzienda.Size = New System.Drawing.Size(511, 22)
        Me.btnAzienda.TabIndex = 242
        '
        'btnElaborazione
        '
        Me.btnElaborazione.Location = New System.Drawing.Point(192, 40)
        Me.btnElaborazione.Name = "btnElaborazione"
        Me.btnElaborazione.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElaborazione.Properties.Appearance.Options.UseFont = True
        Me.btnElaborazione.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnElaborazione.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnElaborazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnElaborazione.Properties.ReadOnly = True
        Me.btnElaborazione.Size = New System.Drawing.Size(511, 22)
        Me.btnElaborazione.TabIndex = 244
        '
        'SimpleButton19
        '
        Me.SimpleButton19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton19.Appearance.Options.UseFont = True
        Me.SimpleButton19.ImageOptions.Image = CType(resources.GetObject("SimpleButton19.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton19.Location = New System.Drawing.Point(599, 160)
        Me.SimpleButton19.Name = "SimpleButton19"
        Me.SimpleButton19.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton19.TabIndex = 245
        Me.SimpleButton19.Text = "Chiudi"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(302, 88)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(104, 36)
        Me.SimpleButton1.TabIndex = 246
        Me.SimpleButton1.Text = "Esporta SP"
        '
        'XtraSaveFileDialog1
        '
        Me.XtraSaveFileDialog1.FileName = "XtraSaveFileDialog1"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.Location = New System.Drawing.Point(572, 88)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(129, 36)
        Me.SimpleButton2.TabIndex = 247
        Me.SimpleButton2.Text = "Esp. Rettifiche"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl6.TabIndex = 248
        Me.LabelControl6.Text = "Azienda"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 43)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(91, 15)
        Me.LabelControl1.TabIndex = 249
        Me.LabelControl1.Text = "Elaborazione Dati"
        '
        'frmEsportaXLS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(713, 200)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.SimpleButton19)
        Me.Controls.Add(Me.btnElaborazione)
        Me.Controls.Add(Me.btnAzienda)
        Me.Controls.Add(Me.SimpleButton27)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.Image = My.Resources.Resources.stack_of_money_30px
        Me.Name = "frmEsportaXLS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Esporta file in formato Excel"
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnElaborazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SimpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAzienda As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnElaborazione As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents SimpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraSaveFileDialog1 As DevExpress.XtraEditors.XtraSaveFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
