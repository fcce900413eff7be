<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpostazioni
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
    'Può essere modificata utilizzando Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImpostazioni))
        XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        chkIgnoraAggiornamenti = New DevExpress.XtraEditors.CheckEdit()
        SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        CType(XtraTabControl1, ComponentModel.ISupportInitialize).BeginInit()
        XtraTabControl1.SuspendLayout()
        XtraTabPage1.SuspendLayout()
        CType(chkIgnoraAggiornamenti.Properties, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' XtraTabControl1
        ' 
        XtraTabControl1.Location = New Point(12, 12)
        XtraTabControl1.Name = "XtraTabControl1"
        XtraTabControl1.SelectedTabPage = XtraTabPage1
        XtraTabControl1.Size = New Size(604, 268)
        XtraTabControl1.TabIndex = 0
        XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {XtraTabPage1})
        ' 
        ' XtraTabPage1
        ' 
        XtraTabPage1.Controls.Add(chkIgnoraAggiornamenti)
        XtraTabPage1.Name = "XtraTabPage1"
        XtraTabPage1.Size = New Size(602, 239)
        XtraTabPage1.Text = "Procedure automatiche"
        ' 
        ' chkIgnoraAggiornamenti
        ' 
        chkIgnoraAggiornamenti.EditValue = True
        chkIgnoraAggiornamenti.Location = New Point(14, 30)
        chkIgnoraAggiornamenti.Name = "chkIgnoraAggiornamenti"
        chkIgnoraAggiornamenti.Properties.Appearance.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkIgnoraAggiornamenti.Properties.Appearance.Options.UseFont = True
        chkIgnoraAggiornamenti.Properties.Caption = "Ignora il download degli aggiornamenti"
        chkIgnoraAggiornamenti.Size = New Size(456, 21)
        chkIgnoraAggiornamenti.TabIndex = 44
        ' 
        ' SimpleButton3
        ' 
        SimpleButton3.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        SimpleButton3.Appearance.Options.UseFont = True
        SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), Image)
        SimpleButton3.Location = New Point(512, 297)
        SimpleButton3.Name = "SimpleButton3"
        SimpleButton3.Size = New Size(104, 28)
        SimpleButton3.TabIndex = 200
        SimpleButton3.Text = "Chiudi"
        ' 
        ' frmImpostazioni
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        ClientSize = New Size(628, 337)
        ControlBox = False
        Controls.Add(SimpleButton3)
        Controls.Add(XtraTabControl1)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        Name = "frmImpostazioni"
        StartPosition = FormStartPosition.CenterParent
        Text = "Impostazioni Programma"
        CType(XtraTabControl1, ComponentModel.ISupportInitialize).EndInit()
        XtraTabControl1.ResumeLayout(False)
        XtraTabPage1.ResumeLayout(False)
        CType(chkIgnoraAggiornamenti.Properties, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkIgnoraAggiornamenti As DevExpress.XtraEditors.CheckEdit
End Class
