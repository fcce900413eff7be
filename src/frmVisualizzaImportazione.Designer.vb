<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisualizzaImportazione
    Inherits DevExpress.XtraEditors.XtraForm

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
        Me.components = New System.ComponentModel.Container()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtConto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.valImporto = New DevExpress.XtraEditors.CalcEdit()
        Me.pbAbbinamento = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.txtConto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valImporto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAbbinamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.LabelControl6.Location = New System.Drawing.Point(11, 14)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "Conto"
        Me.txtConto.Enabled = False
        Me.txtConto.Location = New System.Drawing.Point(135, 12)
        Me.txtConto.Name = "txtConto"
        Me.txtConto.Size = New System.Drawing.Size(541, 20)
        Me.txtConto.TabIndex = 1
        Me.LabelControl1.Location = New System.Drawing.Point(11, 40)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Descrizione"
        Me.txtDescrizione.Enabled = False
        Me.txtDescrizione.Location = New System.Drawing.Point(135, 38)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(541, 20)
        Me.txtDescrizione.TabIndex = 3
        Me.LabelControl2.Location = New System.Drawing.Point(11, 67)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(43, 15)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Importo"
        Me.valImporto.Enabled = False
        Me.valImporto.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valImporto.Location = New System.Drawing.Point(135, 64)
        Me.valImporto.Name = "valImporto"
        Me.valImporto.Size = New System.Drawing.Size(115, 22)
        Me.valImporto.TabIndex = 5
        Me.pbAbbinamento.Location = New System.Drawing.Point(11, 92)
        Me.pbAbbinamento.Name = "pbAbbinamento"
        Me.pbAbbinamento.Size = New System.Drawing.Size(665, 24)
        Me.pbAbbinamento.TabIndex = 6
        Me.pbAbbinamento.TabStop = False
        Me.Timer1.Interval = 100
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(689, 123)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.txtConto)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.valImporto)
        Me.Controls.Add(Me.pbAbbinamento)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmVisualizzaImportazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importazione dati"
        CType(Me.txtConto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valImporto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAbbinamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtConto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescrizione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents valImporto As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents pbAbbinamento As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
