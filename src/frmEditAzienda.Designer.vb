<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditAzienda
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditAzienda))
        Me.txtAzienda = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCartella = New DevExpress.XtraEditors.ButtonEdit()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraFolderBrowserDialog1 = New DevExpress.XtraEditors.XtraFolderBrowserDialog(Me.components)
        Me.btnTemplate = New DevExpress.XtraEditors.ButtonEdit()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.btnPianodeiconti = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtPAR01 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPAR02 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPAR03 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPAR04 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton21 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonImportatore = New DevExpress.XtraEditors.ButtonEdit()
        CType(Me.txtAzienda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCartella.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPianodeiconti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPAR01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPAR02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPAR03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPAR04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonImportatore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtAzienda
        '
        Me.txtAzienda.EnterMoveNextControl = True
        Me.txtAzienda.Location = New System.Drawing.Point(185, 14)
        Me.txtAzienda.Name = "txtAzienda"
        Me.txtAzienda.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAzienda.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtAzienda.Properties.Appearance.Options.UseBackColor = True
        Me.txtAzienda.Properties.Appearance.Options.UseFont = True
        Me.txtAzienda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtAzienda.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtAzienda.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtAzienda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAzienda.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtAzienda.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtAzienda.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAzienda.Properties.HideSelection = False
        Me.txtAzienda.Properties.MaxLength = 200
        Me.txtAzienda.Size = New System.Drawing.Size(513, 20)
        Me.txtAzienda.TabIndex = 0
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(17, 19)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(120, 15)
        Me.LabelControl6.TabIndex = 180
        Me.LabelControl6.Text = "Identificazione azienda"
        '
        'btnCartella
        '
        Me.btnCartella.Location = New System.Drawing.Point(185, 43)
        Me.btnCartella.Name = "btnCartella"
        Me.btnCartella.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCartella.Properties.Appearance.Options.UseFont = True
        Me.btnCartella.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCartella.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnCartella.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnCartella.Properties.ReadOnly = True
        Me.btnCartella.Size = New System.Drawing.Size(484, 22)
        Me.btnCartella.TabIndex = 183
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(594, 307)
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
        Me.SimpleButton3.Location = New System.Drawing.Point(484, 307)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 5
        Me.SimpleButton3.Text = "Conferma"
        '
        'XtraFolderBrowserDialog1
        '
        Me.XtraFolderBrowserDialog1.SelectedPath = "XtraFolderBrowserDialog1"
        '
        'btnTemplate
        '
        Me.btnTemplate.Enabled = False
        Me.btnTemplate.Location = New System.Drawing.Point(185, 73)
        Me.btnTemplate.Name = "btnTemplate"
        Me.btnTemplate.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTemplate.Properties.Appearance.Options.UseFont = True
        Me.btnTemplate.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTemplate.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnTemplate.Properties.ReadOnly = True
        Me.btnTemplate.Size = New System.Drawing.Size(484, 22)
        Me.btnTemplate.TabIndex = 192
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.ImageOptions.Image = CType(resources.GetObject("SimpleButton11.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton11.Location = New System.Drawing.Point(675, 39)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(23, 28)
        Me.SimpleButton11.TabIndex = 193
        Me.SimpleButton11.ToolTip = "Elimina percorso predefinito"
        '
        'btnPianodeiconti
        '
        Me.btnPianodeiconti.Enabled = False
        Me.btnPianodeiconti.Location = New System.Drawing.Point(185, 103)
        Me.btnPianodeiconti.Name = "btnPianodeiconti"
        Me.btnPianodeiconti.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPianodeiconti.Properties.Appearance.Options.UseFont = True
        Me.btnPianodeiconti.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPianodeiconti.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnPianodeiconti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnPianodeiconti.Properties.ReadOnly = True
        Me.btnPianodeiconti.Size = New System.Drawing.Size(513, 22)
        Me.btnPianodeiconti.TabIndex = 195
        '
        'txtPAR01
        '
        Me.txtPAR01.EnterMoveNextControl = True
        Me.txtPAR01.Location = New System.Drawing.Point(185, 183)
        Me.txtPAR01.Name = "txtPAR01"
        Me.txtPAR01.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPAR01.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPAR01.Properties.Appearance.Options.UseBackColor = True
        Me.txtPAR01.Properties.Appearance.Options.UseFont = True
        Me.txtPAR01.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtPAR01.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPAR01.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtPAR01.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPAR01.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtPAR01.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtPAR01.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPAR01.Properties.HideSelection = False
        Me.txtPAR01.Size = New System.Drawing.Size(513, 20)
        Me.txtPAR01.TabIndex = 1
        '
        'txtPAR02
        '
        Me.txtPAR02.EnterMoveNextControl = True
        Me.txtPAR02.Location = New System.Drawing.Point(185, 207)
        Me.txtPAR02.Name = "txtPAR02"
        Me.txtPAR02.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPAR02.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPAR02.Properties.Appearance.Options.UseBackColor = True
        Me.txtPAR02.Properties.Appearance.Options.UseFont = True
        Me.txtPAR02.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtPAR02.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPAR02.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtPAR02.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPAR02.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtPAR02.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtPAR02.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPAR02.Properties.HideSelection = False
        Me.txtPAR02.Size = New System.Drawing.Size(513, 20)
        Me.txtPAR02.TabIndex = 2
        '
        'txtPAR03
        '
        Me.txtPAR03.EnterMoveNextControl = True
        Me.txtPAR03.Location = New System.Drawing.Point(185, 231)
        Me.txtPAR03.Name = "txtPAR03"
        Me.txtPAR03.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPAR03.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPAR03.Properties.Appearance.Options.UseBackColor = True
        Me.txtPAR03.Properties.Appearance.Options.UseFont = True
        Me.txtPAR03.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtPAR03.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPAR03.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtPAR03.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPAR03.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtPAR03.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtPAR03.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPAR03.Properties.HideSelection = False
        Me.txtPAR03.Size = New System.Drawing.Size(513, 20)
        Me.txtPAR03.TabIndex = 3
        '
        'txtPAR04
        '
        Me.txtPAR04.EnterMoveNextControl = True
        Me.txtPAR04.Location = New System.Drawing.Point(185, 255)
        Me.txtPAR04.Name = "txtPAR04"
        Me.txtPAR04.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPAR04.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPAR04.Properties.Appearance.Options.UseBackColor = True
        Me.txtPAR04.Properties.Appearance.Options.UseFont = True
        Me.txtPAR04.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtPAR04.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPAR04.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtPAR04.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPAR04.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtPAR04.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtPAR04.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPAR04.Properties.HideSelection = False
        Me.txtPAR04.Size = New System.Drawing.Size(513, 20)
        Me.txtPAR04.TabIndex = 4
        '
        'SimpleButton21
        '
        Me.SimpleButton21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton21.Appearance.Options.UseFont = True
        Me.SimpleButton21.ImageOptions.Image = CType(resources.GetObject("SimpleButton21.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton21.Location = New System.Drawing.Point(675, 69)
        Me.SimpleButton21.Name = "SimpleButton21"
        Me.SimpleButton21.Size = New System.Drawing.Size(23, 28)
        Me.SimpleButton21.TabIndex = 203
        Me.SimpleButton21.ToolTip = "Aggiorna Template"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(15, 46)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(100, 15)
        Me.LabelControl5.TabIndex = 204
        Me.LabelControl5.Text = "Cartella predefinita"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(17, 76)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(142, 15)
        Me.LabelControl7.TabIndex = 205
        Me.LabelControl7.Text = "Modello di riclassificazione"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(17, 106)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(81, 15)
        Me.LabelControl8.TabIndex = 206
        Me.LabelControl8.Text = "Piano dei Conti"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(17, 185)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl9.TabIndex = 207
        Me.LabelControl9.Text = "Parametro 1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(17, 209)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl1.TabIndex = 208
        Me.LabelControl1.Text = "Parametro 2"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(17, 236)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl2.TabIndex = 209
        Me.LabelControl2.Text = "Parametro 3"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(17, 257)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl3.TabIndex = 210
        Me.LabelControl3.Text = "Parametro 4"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(17, 144)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(152, 15)
        Me.LabelControl4.TabIndex = 212
        Me.LabelControl4.Text = "Importatore Personalizzato"
        '
        'ButtonImportatore
        '
        Me.ButtonImportatore.Enabled = False
        Me.ButtonImportatore.Location = New System.Drawing.Point(185, 141)
        Me.ButtonImportatore.Name = "ButtonImportatore"
        Me.ButtonImportatore.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonImportatore.Properties.Appearance.Options.UseFont = True
        Me.ButtonImportatore.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonImportatore.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonImportatore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonImportatore.Properties.ReadOnly = True
        Me.ButtonImportatore.Size = New System.Drawing.Size(513, 22)
        Me.ButtonImportatore.TabIndex = 211
        '
        'frmEditAzienda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(710, 347)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.ButtonImportatore)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.SimpleButton21)
        Me.Controls.Add(Me.txtPAR04)
        Me.Controls.Add(Me.txtPAR03)
        Me.Controls.Add(Me.txtPAR02)
        Me.Controls.Add(Me.txtPAR01)
        Me.Controls.Add(Me.btnPianodeiconti)
        Me.Controls.Add(Me.SimpleButton11)
        Me.Controls.Add(Me.btnTemplate)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.btnCartella)
        Me.Controls.Add(Me.txtAzienda)
        Me.Controls.Add(Me.LabelControl6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEditAzienda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Azienda"
        CType(Me.txtAzienda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCartella.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPianodeiconti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPAR01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPAR02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPAR03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPAR04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonImportatore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtAzienda As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCartella As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraFolderBrowserDialog1 As DevExpress.XtraEditors.XtraFolderBrowserDialog
    Friend WithEvents btnTemplate As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnPianodeiconti As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtPAR01 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPAR02 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPAR03 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPAR04 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonImportatore As DevExpress.XtraEditors.ButtonEdit
End Class
