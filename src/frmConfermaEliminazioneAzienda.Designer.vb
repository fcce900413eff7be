<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfermaEliminazioneAzienda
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfermaEliminazioneAzienda))
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkCancella = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTemplate = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.chkCancella.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(617, 87)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 84
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(507, 87)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 83
        Me.SimpleButton3.Text = "Conferma"
        '
        'chkCancella
        '
        Me.chkCancella.Location = New System.Drawing.Point(23, 12)
        Me.chkCancella.Name = "chkCancella"
        Me.chkCancella.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCancella.Properties.Appearance.Options.UseFont = True
        Me.chkCancella.Properties.Caption = "Cancellare l'AZIENDA "
        Me.chkCancella.Size = New System.Drawing.Size(698, 20)
        Me.chkCancella.TabIndex = 85
        '
        'chkTemplate
        '
        Me.chkTemplate.EditValue = True
        Me.chkTemplate.Location = New System.Drawing.Point(66, 47)
        Me.chkTemplate.Name = "chkTemplate"
        Me.chkTemplate.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTemplate.Properties.Appearance.Options.UseFont = True
        Me.chkTemplate.Properties.Caption = "NON CANCELLARE il template di Riclassificazione"
        Me.chkTemplate.Size = New System.Drawing.Size(655, 20)
        Me.chkTemplate.TabIndex = 86
        '
        'frmConfermaEliminazioneAzienda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(733, 126)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkTemplate)
        Me.Controls.Add(Me.chkCancella)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.Image = My.Resources.Resources.stack_of_money_30px
        Me.Name = "frmConfermaEliminazioneAzienda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Eliminazione Azienda"
        CType(Me.chkCancella.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkCancella As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTemplate As DevExpress.XtraEditors.CheckEdit
End Class
