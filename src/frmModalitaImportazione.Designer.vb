<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModalitaImportazione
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModalitaImportazione))
        Me.ButtonImportatore = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkPersonalizzato = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ButtonImportatore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPersonalizzato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonImportatore
        '
        Me.ButtonImportatore.Location = New System.Drawing.Point(258, 45)
        Me.ButtonImportatore.Name = "ButtonImportatore"
        Me.ButtonImportatore.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonImportatore.Properties.Appearance.Options.UseFont = True
        Me.ButtonImportatore.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonImportatore.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonImportatore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonImportatore.Properties.ReadOnly = True
        Me.ButtonImportatore.Size = New System.Drawing.Size(513, 22)
        Me.ButtonImportatore.TabIndex = 213
        '
        'chkPersonalizzato
        '
        Me.chkPersonalizzato.Location = New System.Drawing.Point(12, 44)
        Me.chkPersonalizzato.Name = "chkPersonalizzato"
        Me.chkPersonalizzato.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPersonalizzato.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkPersonalizzato.Properties.Appearance.Options.UseFont = True
        Me.chkPersonalizzato.Properties.Appearance.Options.UseForeColor = True
        Me.chkPersonalizzato.Properties.Caption = "Usa importatore personalizzato"
        Me.chkPersonalizzato.Size = New System.Drawing.Size(240, 21)
        Me.chkPersonalizzato.TabIndex = 215
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(667, 89)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 216
        Me.SimpleButton3.Text = "Conferma"
        '
        'frmModalitaImportazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(782, 129)
        Me.ControlBox = False
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.chkPersonalizzato)
        Me.Controls.Add(Me.ButtonImportatore)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmModalitaImportazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleziona la modalità di importazione"
        CType(Me.ButtonImportatore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPersonalizzato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ButtonImportatore As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkPersonalizzato As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
End Class
