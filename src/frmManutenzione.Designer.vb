<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManutenzione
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmManutenzione))
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm2), True, True)
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRicerca = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtRicerca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(21, 23)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(164, 23)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = "Esporta verso Cloud"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(652, 581)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 82
        Me.SimpleButton3.Text = "Chiudi"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(21, 81)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(164, 23)
        Me.SimpleButton2.TabIndex = 83
        Me.SimpleButton2.Text = "Elimina Cliente da Cloud"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Location = New System.Drawing.Point(21, 52)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(164, 23)
        Me.SimpleButton4.TabIndex = 84
        Me.SimpleButton4.Text = "Esporta Cliente su Excel"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Location = New System.Drawing.Point(288, 23)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(164, 23)
        Me.SimpleButton5.TabIndex = 85
        Me.SimpleButton5.Text = "Sistema Importazione XBRL"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Location = New System.Drawing.Point(288, 52)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(164, 23)
        Me.SimpleButton6.TabIndex = 86
        Me.SimpleButton6.Text = "Integra dati per Previsionali"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Location = New System.Drawing.Point(21, 119)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(164, 23)
        Me.SimpleButton7.TabIndex = 87
        Me.SimpleButton7.Text = "Pulisci Templare Righe"
        '
        'SplashScreenManager1
        '
        Me.SplashScreenManager1.ClosingDelay = 500
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Location = New System.Drawing.Point(21, 148)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(164, 23)
        Me.SimpleButton8.TabIndex = 88
        Me.SimpleButton8.Text = "Esporta Piano dei Conti"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Location = New System.Drawing.Point(21, 177)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(164, 23)
        Me.SimpleButton9.TabIndex = 89
        Me.SimpleButton9.Text = "Sistema Template"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(21, 277)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl10.TabIndex = 306
        Me.LabelControl10.Text = "Stringa"
        '
        'txtRicerca
        '
        Me.txtRicerca.EnterMoveNextControl = True
        Me.txtRicerca.Location = New System.Drawing.Point(75, 275)
        Me.txtRicerca.Name = "txtRicerca"
        Me.txtRicerca.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtRicerca.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRicerca.Properties.Appearance.Options.UseBackColor = True
        Me.txtRicerca.Properties.Appearance.Options.UseFont = True
        Me.txtRicerca.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtRicerca.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRicerca.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtRicerca.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRicerca.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtRicerca.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtRicerca.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRicerca.Properties.HideSelection = False
        Me.txtRicerca.Size = New System.Drawing.Size(410, 20)
        Me.txtRicerca.TabIndex = 305
        '
        'SimpleButton10
        '
        Me.SimpleButton10.ImageOptions.Image = CType(resources.GetObject("SimpleButton10.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton10.Location = New System.Drawing.Point(321, 301)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(164, 39)
        Me.SimpleButton10.TabIndex = 307
        Me.SimpleButton10.Text = "Ricerca affinità"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Location = New System.Drawing.Point(288, 96)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(269, 23)
        Me.SimpleButton11.TabIndex = 308
        Me.SimpleButton11.Text = "Importa Righe su AI_RICLASSIFICAZIONE"
        '
        'frmManutenzione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(768, 621)
        Me.ControlBox = False
        Me.Controls.Add(Me.SimpleButton11)
        Me.Controls.Add(Me.SimpleButton10)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.txtRicerca)
        Me.Controls.Add(Me.SimpleButton9)
        Me.Controls.Add(Me.SimpleButton8)
        Me.Controls.Add(Me.SimpleButton7)
        Me.Controls.Add(Me.SimpleButton6)
        Me.Controls.Add(Me.SimpleButton5)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmManutenzione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Servizi di Manutenzione"
        CType(Me.txtRicerca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRicerca As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
End Class
