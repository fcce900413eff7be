<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNuoviPrevisionali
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
    'Non modificarla mediante Editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNuoviPrevisionali))
        Dim TrackBarLabel11 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel12 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel13 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel14 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel15 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel16 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel17 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel18 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel19 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel20 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.NumeroAnni = New DevExpress.XtraEditors.TrackBarControl()
        Me.intANNO = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.NumeroAnni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumeroAnni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.intANNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton8.Appearance.Options.UseFont = True
        Me.SimpleButton8.ImageOptions.Image = CType(resources.GetObject("SimpleButton8.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton8.Location = New System.Drawing.Point(328, 151)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton8.TabIndex = 206
        Me.SimpleButton8.Text = "Annulla"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.ImageOptions.Image = CType(resources.GetObject("SimpleButton10.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton10.Location = New System.Drawing.Point(218, 151)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton10.TabIndex = 205
        Me.SimpleButton10.Text = "Conferma"
        '
        'NumeroAnni
        '
        Me.NumeroAnni.EditValue = 1
        Me.NumeroAnni.Location = New System.Drawing.Point(128, 67)
        Me.NumeroAnni.Name = "NumeroAnni"
        Me.NumeroAnni.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.NumeroAnni.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TrackBarLabel11.Label = "1"
        TrackBarLabel11.Value = 1
        TrackBarLabel12.Label = "2"
        TrackBarLabel12.Value = 2
        TrackBarLabel13.Label = "3"
        TrackBarLabel13.Value = 3
        TrackBarLabel14.Label = "4"
        TrackBarLabel14.Value = 4
        TrackBarLabel15.Label = "5"
        TrackBarLabel15.Value = 5
        TrackBarLabel16.Label = "6"
        TrackBarLabel16.Value = 6
        TrackBarLabel17.Label = "7"
        TrackBarLabel17.Value = 7
        TrackBarLabel18.Label = "8"
        TrackBarLabel18.Value = 8
        TrackBarLabel19.Label = "9"
        TrackBarLabel19.Value = 9
        TrackBarLabel20.Label = "10"
        TrackBarLabel20.Value = 10
        Me.NumeroAnni.Properties.Labels.AddRange(New DevExpress.XtraEditors.Repository.TrackBarLabel() {TrackBarLabel11, TrackBarLabel12, TrackBarLabel13, TrackBarLabel14, TrackBarLabel15, TrackBarLabel16, TrackBarLabel17, TrackBarLabel18, TrackBarLabel19, TrackBarLabel20})
        Me.NumeroAnni.Properties.Minimum = 1
        Me.NumeroAnni.Properties.ShowLabels = True
        Me.NumeroAnni.Size = New System.Drawing.Size(304, 76)
        Me.NumeroAnni.TabIndex = 207
        Me.NumeroAnni.Value = 1
        '
        'intANNO
        '
        Me.intANNO.EditValue = New Decimal(New Integer() {2021, 0, 0, 0})
        Me.intANNO.EnterMoveNextControl = True
        Me.intANNO.Location = New System.Drawing.Point(128, 22)
        Me.intANNO.Name = "intANNO"
        Me.intANNO.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.intANNO.Properties.Appearance.Options.UseFont = True
        Me.intANNO.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.intANNO.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.intANNO.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.intANNO.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.intANNO.Properties.AppearanceFocused.Options.UseFont = True
        Me.intANNO.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.intANNO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.intANNO.Properties.DisplayFormat.FormatString = "n0"
        Me.intANNO.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intANNO.Properties.EditFormat.FormatString = "n0"
        Me.intANNO.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intANNO.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.intANNO.Properties.MaskSettings.Set("mask", "n0")
        Me.intANNO.Properties.NullText = "0"
        Me.intANNO.Properties.Precision = 0
        Me.intANNO.Size = New System.Drawing.Size(96, 22)
        Me.intANNO.TabIndex = 209
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(35, 25)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(29, 15)
        Me.LabelControl1.TabIndex = 227
        Me.LabelControl1.Text = "Anno"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(35, 69)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(83, 15)
        Me.LabelControl2.TabIndex = 228
        Me.LabelControl2.Text = "Numero di anni"
        '
        'frmNuoviPrevisionali
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(449, 193)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.intANNO)
        Me.Controls.Add(Me.NumeroAnni)
        Me.Controls.Add(Me.SimpleButton8)
        Me.Controls.Add(Me.SimpleButton10)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmNuoviPrevisionali"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Inserisci nuovi anni previsionali"
        CType(Me.NumeroAnni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumeroAnni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.intANNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NumeroAnni As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents intANNO As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
