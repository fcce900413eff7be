<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditLicenza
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditLicenza))
        Me.txtIDCODE = New DevExpress.XtraEditors.TextEdit()
        Me.dtScadenza = New DevExpress.XtraEditors.DateEdit()
        Me.txtUtenza = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.chkScaduto = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtAUTH_IDCODE = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdImporta = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.txtAuth_Utenza = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtIDCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtScadenza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtScadenza.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUtenza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkScaduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAUTH_IDCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAuth_Utenza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtIDCODE
        '
        Me.txtIDCODE.EnterMoveNextControl = True
        Me.txtIDCODE.Location = New System.Drawing.Point(159, 12)
        Me.txtIDCODE.Name = "txtIDCODE"
        Me.txtIDCODE.Properties.ReadOnly = True
        Me.txtIDCODE.Size = New System.Drawing.Size(251, 24)
        Me.txtIDCODE.TabIndex = 0
        '
        'dtScadenza
        '
        Me.dtScadenza.EditValue = New Date(2013, 2, 18, 0, 0, 0, 0)
        Me.dtScadenza.EnterMoveNextControl = True
        Me.dtScadenza.Location = New System.Drawing.Point(159, 42)
        Me.dtScadenza.Name = "dtScadenza"
        Me.dtScadenza.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtScadenza.Properties.Appearance.Options.UseFont = True
        Me.dtScadenza.Properties.Appearance.Options.UseTextOptions = True
        Me.dtScadenza.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtScadenza.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dtScadenza.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtScadenza.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.dtScadenza.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtScadenza.Properties.AppearanceFocused.Options.UseFont = True
        Me.dtScadenza.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.dtScadenza.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtScadenza.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtScadenza.Size = New System.Drawing.Size(108, 22)
        Me.dtScadenza.TabIndex = 1
        '
        'txtUtenza
        '
        Me.txtUtenza.EnterMoveNextControl = True
        Me.txtUtenza.Location = New System.Drawing.Point(159, 70)
        Me.txtUtenza.Name = "txtUtenza"
        Me.txtUtenza.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtUtenza.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtUtenza.Properties.Appearance.Options.UseBackColor = True
        Me.txtUtenza.Properties.Appearance.Options.UseFont = True
        Me.txtUtenza.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtUtenza.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtUtenza.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtUtenza.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtUtenza.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtUtenza.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtUtenza.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtUtenza.Properties.HideSelection = False
        Me.txtUtenza.Size = New System.Drawing.Size(521, 20)
        Me.txtUtenza.TabIndex = 3
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(27, 72)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(72, 15)
        Me.LabelControl6.TabIndex = 198
        Me.LabelControl6.Text = "Nome Utenza"
        '
        'chkScaduto
        '
        Me.chkScaduto.Location = New System.Drawing.Point(330, 42)
        Me.chkScaduto.Name = "chkScaduto"
        Me.chkScaduto.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkScaduto.Properties.Appearance.Options.UseFont = True
        Me.chkScaduto.Properties.Caption = "Scaduto"
        Me.chkScaduto.Size = New System.Drawing.Size(80, 20)
        Me.chkScaduto.TabIndex = 2
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(576, 157)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 6
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(466, 157)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 5
        Me.SimpleButton3.Text = "Conferma"
        '
        'txtAUTH_IDCODE
        '
        Me.txtAUTH_IDCODE.EnterMoveNextControl = True
        Me.txtAUTH_IDCODE.Location = New System.Drawing.Point(159, 96)
        Me.txtAUTH_IDCODE.Name = "txtAUTH_IDCODE"
        Me.txtAUTH_IDCODE.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAUTH_IDCODE.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtAUTH_IDCODE.Properties.Appearance.Options.UseBackColor = True
        Me.txtAUTH_IDCODE.Properties.Appearance.Options.UseFont = True
        Me.txtAUTH_IDCODE.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtAUTH_IDCODE.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtAUTH_IDCODE.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtAUTH_IDCODE.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAUTH_IDCODE.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtAUTH_IDCODE.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtAUTH_IDCODE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAUTH_IDCODE.Properties.HideSelection = False
        Me.txtAUTH_IDCODE.Properties.MaxLength = 10
        Me.txtAUTH_IDCODE.Size = New System.Drawing.Size(141, 20)
        Me.txtAUTH_IDCODE.TabIndex = 4
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(27, 98)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(126, 15)
        Me.LabelControl1.TabIndex = 203
        Me.LabelControl1.Text = "ID CODE AUTORIZZATO"
        '
        'cmdImporta
        '
        Me.cmdImporta.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImporta.Appearance.Options.UseFont = True
        Me.cmdImporta.ImageOptions.Image = My.Resources.Resources.import_document_24x24
        Me.cmdImporta.Location = New System.Drawing.Point(576, 10)
        Me.cmdImporta.Name = "cmdImporta"
        Me.cmdImporta.Size = New System.Drawing.Size(104, 28)
        Me.cmdImporta.TabIndex = 204
        Me.cmdImporta.Text = "Import"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'txtAuth_Utenza
        '
        Me.txtAuth_Utenza.EnterMoveNextControl = True
        Me.txtAuth_Utenza.Location = New System.Drawing.Point(159, 122)
        Me.txtAuth_Utenza.Name = "txtAuth_Utenza"
        Me.txtAuth_Utenza.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAuth_Utenza.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtAuth_Utenza.Properties.Appearance.Options.UseBackColor = True
        Me.txtAuth_Utenza.Properties.Appearance.Options.UseFont = True
        Me.txtAuth_Utenza.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtAuth_Utenza.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtAuth_Utenza.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtAuth_Utenza.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAuth_Utenza.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtAuth_Utenza.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtAuth_Utenza.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAuth_Utenza.Properties.HideSelection = False
        Me.txtAuth_Utenza.Size = New System.Drawing.Size(521, 20)
        Me.txtAuth_Utenza.TabIndex = 205
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(27, 124)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(124, 15)
        Me.LabelControl2.TabIndex = 206
        Me.LabelControl2.Text = "UTENZA AUTORIZZATA"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(27, 45)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl3.TabIndex = 207
        Me.LabelControl3.Text = "Scadenza"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(27, 17)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(45, 15)
        Me.LabelControl4.TabIndex = 208
        Me.LabelControl4.Text = "ID CODE"
        '
        'frmEditLicenza
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 197)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtAuth_Utenza)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.cmdImporta)
        Me.Controls.Add(Me.txtAUTH_IDCODE)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.chkScaduto)
        Me.Controls.Add(Me.txtUtenza)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.dtScadenza)
        Me.Controls.Add(Me.txtIDCODE)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.None
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEditLicenza"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Licenza"
        CType(Me.txtIDCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtScadenza.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtScadenza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUtenza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkScaduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAUTH_IDCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAuth_Utenza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIDCODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtScadenza As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtUtenza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkScaduto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtAUTH_IDCODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdImporta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtAuth_Utenza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
