<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAggiornamenti
    Inherits DevExpress.XtraEditors.XtraForm

    'Form invokes Dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.chkLoader = New DevExpress.XtraEditors.CheckEdit()
        Me.chkProgramma = New DevExpress.XtraEditors.CheckEdit()
        Me.TimerProgramma = New System.Windows.Forms.Timer(Me.components)
        Me.TimerClose = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLauncher = New System.Windows.Forms.Timer(Me.components)
        CType(Me.chkLoader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProgramma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkLoader
        '
        Me.chkLoader.Enabled = False
        Me.chkLoader.Location = New System.Drawing.Point(24, 38)
        Me.chkLoader.Name = "chkLoader"
        Me.chkLoader.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLoader.Properties.Appearance.Options.UseFont = True
        Me.chkLoader.Properties.Caption = "Aggiornamento Loader"
        Me.chkLoader.Size = New System.Drawing.Size(227, 20)
        Me.chkLoader.TabIndex = 44
        '
        'chkProgramma
        '
        Me.chkProgramma.Enabled = False
        Me.chkProgramma.Location = New System.Drawing.Point(24, 12)
        Me.chkProgramma.Name = "chkProgramma"
        Me.chkProgramma.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProgramma.Properties.Appearance.Options.UseFont = True
        Me.chkProgramma.Properties.Caption = "Aggiornamento Programma"
        Me.chkProgramma.Size = New System.Drawing.Size(227, 20)
        Me.chkProgramma.TabIndex = 45
        '
        'TimerClose
        '
        Me.TimerClose.Interval = 1000
        '
        'frmAggiornamenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(499, 82)
        Me.Controls.Add(Me.chkProgramma)
        Me.Controls.Add(Me.chkLoader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAggiornamenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aggiornamenti"
        CType(Me.chkLoader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkProgramma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkLoader As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkProgramma As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TimerProgramma As Timer
    Friend WithEvents TimerClose As Timer
    Friend WithEvents TimerLauncher As Timer
End Class
