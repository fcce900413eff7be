<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WaitForm2
    Inherits DevExpress.XtraWaitForm.WaitForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.lblDescrizione = New System.Windows.Forms.Label()
        Me.pbAttesa = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'lblCaption
        '
        Me.lblCaption.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCaption.Location = New System.Drawing.Point(12, 9)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(256, 20)
        Me.lblCaption.TabIndex = 0
        Me.lblCaption.Text = "Attendere"
        '
        'lblDescrizione
        '
        Me.lblDescrizione.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblDescrizione.Location = New System.Drawing.Point(12, 31)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(256, 18)
        Me.lblDescrizione.TabIndex = 1
        Me.lblDescrizione.Text = "Caricamento..."
        '
        'pbAttesa
        '
        Me.pbAttesa.Location = New System.Drawing.Point(12, 54)
        Me.pbAttesa.MarqueeAnimationSpeed = 30
        Me.pbAttesa.Name = "pbAttesa"
        Me.pbAttesa.Size = New System.Drawing.Size(256, 12)
        Me.pbAttesa.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pbAttesa.TabIndex = 2
        '
        'WaitForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(280, 78)
        Me.Controls.Add(Me.pbAttesa)
        Me.Controls.Add(Me.lblDescrizione)
        Me.Controls.Add(Me.lblCaption)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "WaitForm2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "WaitForm2"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents pbAttesa As System.Windows.Forms.ProgressBar
End Class
