<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditPackage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditPackage))
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodice = New DevExpress.XtraEditors.TextEdit()
        Me.chkControlla_Package = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.intID = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.intIdPackageDipendenza = New DevExpress.XtraEditors.CalcEdit()
        Me.chkSvuotaDirectory = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRiavvia = New DevExpress.XtraEditors.CheckEdit()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtCodice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkControlla_Package.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.intID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.intIdPackageDipendenza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSvuotaDirectory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRiavvia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(25, 62)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl10.TabIndex = 307
        Me.LabelControl10.Text = "CODICE"
        '
        'txtCodice
        '
        Me.txtCodice.EnterMoveNextControl = True
        Me.txtCodice.Location = New System.Drawing.Point(194, 60)
        Me.txtCodice.Name = "txtCodice"
        Me.txtCodice.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCodice.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodice.Properties.Appearance.Options.UseBackColor = True
        Me.txtCodice.Properties.Appearance.Options.UseFont = True
        Me.txtCodice.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtCodice.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodice.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtCodice.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodice.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtCodice.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtCodice.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodice.Properties.HideSelection = False
        Me.txtCodice.Properties.MaxLength = 5
        Me.txtCodice.Size = New System.Drawing.Size(120, 20)
        Me.txtCodice.TabIndex = 306
        '
        'chkControlla_Package
        '
        Me.chkControlla_Package.Location = New System.Drawing.Point(25, 125)
        Me.chkControlla_Package.Name = "chkControlla_Package"
        Me.chkControlla_Package.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkControlla_Package.Properties.Appearance.Options.UseFont = True
        Me.chkControlla_Package.Properties.Caption = "CONTROLLA PACKAGE PRECEDENTE"
        Me.chkControlla_Package.Size = New System.Drawing.Size(268, 21)
        Me.chkControlla_Package.TabIndex = 305
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(25, 88)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(72, 15)
        Me.LabelControl1.TabIndex = 309
        Me.LabelControl1.Text = "DESCRIZIONE"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.EnterMoveNextControl = True
        Me.txtDescrizione.Location = New System.Drawing.Point(194, 86)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescrizione.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDescrizione.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescrizione.Properties.Appearance.Options.UseFont = True
        Me.txtDescrizione.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDescrizione.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDescrizione.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtDescrizione.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescrizione.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtDescrizione.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtDescrizione.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescrizione.Properties.HideSelection = False
        Me.txtDescrizione.Size = New System.Drawing.Size(541, 20)
        Me.txtDescrizione.TabIndex = 308
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(25, 26)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(11, 15)
        Me.LabelControl8.TabIndex = 311
        Me.LabelControl8.Text = "ID"
        '
        'intID
        '
        Me.intID.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.intID.EnterMoveNextControl = True
        Me.intID.Location = New System.Drawing.Point(194, 23)
        Me.intID.Name = "intID"
        Me.intID.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.intID.Properties.Appearance.Options.UseFont = True
        Me.intID.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.intID.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.intID.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.intID.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.intID.Properties.AppearanceFocused.Options.UseFont = True
        Me.intID.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.intID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.intID.Properties.DisplayFormat.FormatString = "n0"
        Me.intID.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intID.Properties.EditFormat.FormatString = "n0"
        Me.intID.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intID.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.intID.Properties.MaskSettings.Set("mask", "n0")
        Me.intID.Properties.NullText = "0"
        Me.intID.Properties.Precision = 0
        Me.intID.Properties.ReadOnly = True
        Me.intID.Size = New System.Drawing.Size(120, 22)
        Me.intID.TabIndex = 310
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(468, 129)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(156, 15)
        Me.LabelControl2.TabIndex = 313
        Me.LabelControl2.Text = "ID PACKAGE DI RIFERIMENTO"
        '
        'intIdPackageDipendenza
        '
        Me.intIdPackageDipendenza.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.intIdPackageDipendenza.EnterMoveNextControl = True
        Me.intIdPackageDipendenza.Location = New System.Drawing.Point(637, 126)
        Me.intIdPackageDipendenza.Name = "intIdPackageDipendenza"
        Me.intIdPackageDipendenza.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.intIdPackageDipendenza.Properties.Appearance.Options.UseFont = True
        Me.intIdPackageDipendenza.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.intIdPackageDipendenza.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.intIdPackageDipendenza.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.intIdPackageDipendenza.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.intIdPackageDipendenza.Properties.AppearanceFocused.Options.UseFont = True
        Me.intIdPackageDipendenza.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.intIdPackageDipendenza.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.intIdPackageDipendenza.Properties.DisplayFormat.FormatString = "n0"
        Me.intIdPackageDipendenza.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intIdPackageDipendenza.Properties.EditFormat.FormatString = "n0"
        Me.intIdPackageDipendenza.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intIdPackageDipendenza.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.intIdPackageDipendenza.Properties.MaskSettings.Set("mask", "n0")
        Me.intIdPackageDipendenza.Properties.NullText = "0"
        Me.intIdPackageDipendenza.Properties.Precision = 0
        Me.intIdPackageDipendenza.Size = New System.Drawing.Size(98, 22)
        Me.intIdPackageDipendenza.TabIndex = 312
        '
        'chkSvuotaDirectory
        '
        Me.chkSvuotaDirectory.Location = New System.Drawing.Point(25, 170)
        Me.chkSvuotaDirectory.Name = "chkSvuotaDirectory"
        Me.chkSvuotaDirectory.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSvuotaDirectory.Properties.Appearance.Options.UseFont = True
        Me.chkSvuotaDirectory.Properties.Caption = "SVUOTA DIRECTORY"
        Me.chkSvuotaDirectory.Size = New System.Drawing.Size(231, 21)
        Me.chkSvuotaDirectory.TabIndex = 314
        '
        'chkRiavvia
        '
        Me.chkRiavvia.Location = New System.Drawing.Point(25, 197)
        Me.chkRiavvia.Name = "chkRiavvia"
        Me.chkRiavvia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRiavvia.Properties.Appearance.Options.UseFont = True
        Me.chkRiavvia.Properties.Caption = "RIAVVIA"
        Me.chkRiavvia.Size = New System.Drawing.Size(231, 21)
        Me.chkRiavvia.TabIndex = 315
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.ImageOptions.Image = CType(resources.GetObject("SimpleButton10.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton10.Location = New System.Drawing.Point(320, 55)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton10.TabIndex = 316
        Me.SimpleButton10.Text = "Upload"
        Me.SimpleButton10.ToolTip = "Upload Package"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(631, 263)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 318
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(521, 263)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 317
        Me.SimpleButton3.Text = "Conferma"
        '
        'frmEditPackage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(746, 305)
        Me.ControlBox = False
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton10)
        Me.Controls.Add(Me.chkRiavvia)
        Me.Controls.Add(Me.chkSvuotaDirectory)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.intIdPackageDipendenza)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.intID)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.txtCodice)
        Me.Controls.Add(Me.chkControlla_Package)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEditPackage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dati Package"
        CType(Me.txtCodice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControlla_Package.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.intID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.intIdPackageDipendenza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSvuotaDirectory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRiavvia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkControlla_Package As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescrizione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents intID As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents intIdPackageDipendenza As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents chkSvuotaDirectory As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRiavvia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
End Class
