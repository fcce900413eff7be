<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEdit_Modelli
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEdit_Modelli))
        Me.dtData = New DevExpress.XtraEditors.DateEdit()
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVersione = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNOME_FILE = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.txtID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTIPOLOGIA = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.chkAlimentabile = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkExcel = New DevExpress.XtraEditors.CheckEdit()
        Me.ButtonProprietario = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOpzione = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonPdC = New DevExpress.XtraEditors.ButtonEdit()
        CType(Me.dtData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVersione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNOME_FILE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTIPOLOGIA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlimentabile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExcel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonProprietario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOpzione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonPdC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtData
        '
        Me.dtData.EditValue = New Date(2013, 2, 18, 0, 0, 0, 0)
        Me.dtData.EnterMoveNextControl = True
        Me.dtData.Location = New System.Drawing.Point(139, 48)
        Me.dtData.Name = "dtData"
        Me.dtData.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtData.Properties.Appearance.Options.UseFont = True
        Me.dtData.Properties.Appearance.Options.UseTextOptions = True
        Me.dtData.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtData.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dtData.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtData.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.dtData.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtData.Properties.AppearanceFocused.Options.UseFont = True
        Me.dtData.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.dtData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtData.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtData.Size = New System.Drawing.Size(119, 22)
        Me.dtData.TabIndex = 1
        '
        'txtDescrizione
        '
        Me.txtDescrizione.EnterMoveNextControl = True
        Me.txtDescrizione.Location = New System.Drawing.Point(139, 83)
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
        Me.txtDescrizione.Properties.MaxLength = 50
        Me.txtDescrizione.Size = New System.Drawing.Size(541, 20)
        Me.txtDescrizione.TabIndex = 2
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(27, 85)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl6.TabIndex = 198
        Me.LabelControl6.Text = "Descrizione"
        '
        'txtVersione
        '
        Me.txtVersione.EnterMoveNextControl = True
        Me.txtVersione.Location = New System.Drawing.Point(139, 109)
        Me.txtVersione.Name = "txtVersione"
        Me.txtVersione.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtVersione.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtVersione.Properties.Appearance.Options.UseBackColor = True
        Me.txtVersione.Properties.Appearance.Options.UseFont = True
        Me.txtVersione.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtVersione.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtVersione.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtVersione.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtVersione.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtVersione.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtVersione.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtVersione.Properties.HideSelection = False
        Me.txtVersione.Properties.MaxLength = 50
        Me.txtVersione.Size = New System.Drawing.Size(160, 20)
        Me.txtVersione.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(27, 111)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(45, 15)
        Me.LabelControl1.TabIndex = 200
        Me.LabelControl1.Text = "Versione"
        '
        'txtNOME_FILE
        '
        Me.txtNOME_FILE.EnterMoveNextControl = True
        Me.txtNOME_FILE.Location = New System.Drawing.Point(139, 135)
        Me.txtNOME_FILE.Name = "txtNOME_FILE"
        Me.txtNOME_FILE.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtNOME_FILE.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNOME_FILE.Properties.Appearance.Options.UseBackColor = True
        Me.txtNOME_FILE.Properties.Appearance.Options.UseFont = True
        Me.txtNOME_FILE.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtNOME_FILE.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNOME_FILE.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtNOME_FILE.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNOME_FILE.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtNOME_FILE.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtNOME_FILE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNOME_FILE.Properties.HideSelection = False
        Me.txtNOME_FILE.Properties.MaxLength = 100
        Me.txtNOME_FILE.Size = New System.Drawing.Size(541, 20)
        Me.txtNOME_FILE.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(27, 137)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(54, 15)
        Me.LabelControl2.TabIndex = 202
        Me.LabelControl2.Text = "Nome File"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(576, 370)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 5
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(466, 370)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 4
        Me.SimpleButton3.Text = "Conferma"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.ImageOptions.Image = My.Resources.Resources.import_document_24x24
        Me.SimpleButton7.Location = New System.Drawing.Point(24, 370)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(146, 28)
        Me.SimpleButton7.TabIndex = 206
        Me.SimpleButton7.Text = "UPLOAD FILE"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'txtID
        '
        Me.txtID.EnterMoveNextControl = True
        Me.txtID.Location = New System.Drawing.Point(139, 12)
        Me.txtID.Name = "txtID"
        Me.txtID.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtID.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtID.Properties.Appearance.Options.UseBackColor = True
        Me.txtID.Properties.Appearance.Options.UseFont = True
        Me.txtID.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtID.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtID.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtID.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtID.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtID.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtID.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtID.Properties.HideSelection = False
        Me.txtID.Properties.MaxLength = 7
        Me.txtID.Size = New System.Drawing.Size(160, 20)
        Me.txtID.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(27, 14)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(11, 15)
        Me.LabelControl3.TabIndex = 207
        Me.LabelControl3.Text = "ID"
        '
        'txtTIPOLOGIA
        '
        Me.txtTIPOLOGIA.EnterMoveNextControl = True
        Me.txtTIPOLOGIA.Location = New System.Drawing.Point(139, 161)
        Me.txtTIPOLOGIA.Name = "txtTIPOLOGIA"
        Me.txtTIPOLOGIA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtTIPOLOGIA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTIPOLOGIA.Properties.Appearance.Options.UseBackColor = True
        Me.txtTIPOLOGIA.Properties.Appearance.Options.UseFont = True
        Me.txtTIPOLOGIA.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTIPOLOGIA.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTIPOLOGIA.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtTIPOLOGIA.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTIPOLOGIA.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtTIPOLOGIA.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtTIPOLOGIA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTIPOLOGIA.Properties.HideSelection = False
        Me.txtTIPOLOGIA.Properties.MaxLength = 100
        Me.txtTIPOLOGIA.Size = New System.Drawing.Size(160, 20)
        Me.txtTIPOLOGIA.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(27, 163)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl4.TabIndex = 209
        Me.LabelControl4.Text = "Tipologia"
        '
        'chkAlimentabile
        '
        Me.chkAlimentabile.EditValue = True
        Me.chkAlimentabile.Location = New System.Drawing.Point(139, 278)
        Me.chkAlimentabile.Name = "chkAlimentabile"
        Me.chkAlimentabile.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlimentabile.Properties.Appearance.Options.UseFont = True
        Me.chkAlimentabile.Properties.Caption = "Alimentabile da programma"
        Me.chkAlimentabile.Size = New System.Drawing.Size(231, 21)
        Me.chkAlimentabile.TabIndex = 214
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.ImageOptions.Image = CType(resources.GetObject("SimpleButton6.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton6.Location = New System.Drawing.Point(176, 370)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton6.TabIndex = 215
        Me.SimpleButton6.Text = "Elimina"
        '
        'chkExcel
        '
        Me.chkExcel.EditValue = True
        Me.chkExcel.Location = New System.Drawing.Point(139, 251)
        Me.chkExcel.Name = "chkExcel"
        Me.chkExcel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcel.Properties.Appearance.Options.UseFont = True
        Me.chkExcel.Properties.Caption = "Excel"
        Me.chkExcel.Size = New System.Drawing.Size(231, 21)
        Me.chkExcel.TabIndex = 216
        '
        'ButtonProprietario
        '
        Me.ButtonProprietario.Location = New System.Drawing.Point(305, 159)
        Me.ButtonProprietario.Name = "ButtonProprietario"
        Me.ButtonProprietario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonProprietario.Properties.Appearance.Options.UseFont = True
        Me.ButtonProprietario.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonProprietario.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonProprietario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonProprietario.Properties.ReadOnly = True
        Me.ButtonProprietario.Size = New System.Drawing.Size(375, 22)
        Me.ButtonProprietario.TabIndex = 217
        '
        'txtOpzione
        '
        Me.txtOpzione.EnterMoveNextControl = True
        Me.txtOpzione.Location = New System.Drawing.Point(139, 320)
        Me.txtOpzione.Name = "txtOpzione"
        Me.txtOpzione.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtOpzione.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtOpzione.Properties.Appearance.Options.UseBackColor = True
        Me.txtOpzione.Properties.Appearance.Options.UseFont = True
        Me.txtOpzione.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtOpzione.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtOpzione.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtOpzione.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtOpzione.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtOpzione.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtOpzione.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtOpzione.Properties.HideSelection = False
        Me.txtOpzione.Properties.MaxLength = 100
        Me.txtOpzione.Size = New System.Drawing.Size(544, 20)
        Me.txtOpzione.TabIndex = 218
        Me.txtOpzione.Visible = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(27, 322)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(86, 15)
        Me.LabelControl5.TabIndex = 219
        Me.LabelControl5.Text = "Opzione Licenza"
        Me.LabelControl5.Visible = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(27, 51)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(24, 15)
        Me.LabelControl7.TabIndex = 220
        Me.LabelControl7.Text = "Data"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(27, 202)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(70, 15)
        Me.LabelControl8.TabIndex = 221
        Me.LabelControl8.Text = "Versione PdC"
        '
        'ButtonPdC
        '
        Me.ButtonPdC.Location = New System.Drawing.Point(139, 199)
        Me.ButtonPdC.Name = "ButtonPdC"
        Me.ButtonPdC.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPdC.Properties.Appearance.Options.UseFont = True
        Me.ButtonPdC.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ButtonPdC.Properties.AppearanceFocused.Options.UseFont = True
        Me.ButtonPdC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonPdC.Properties.ReadOnly = True
        Me.ButtonPdC.Size = New System.Drawing.Size(541, 22)
        Me.ButtonPdC.TabIndex = 222
        '
        'frmEdit_Modelli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(695, 420)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonPdC)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.txtOpzione)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.ButtonProprietario)
        Me.Controls.Add(Me.chkExcel)
        Me.Controls.Add(Me.SimpleButton6)
        Me.Controls.Add(Me.chkAlimentabile)
        Me.Controls.Add(Me.txtTIPOLOGIA)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.SimpleButton7)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.txtNOME_FILE)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtVersione)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.dtData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEdit_Modelli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modello File"
        CType(Me.dtData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVersione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNOME_FILE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTIPOLOGIA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlimentabile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExcel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonProprietario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOpzione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonPdC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dtData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDescrizione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVersione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNOME_FILE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTIPOLOGIA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAlimentabile As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkExcel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonProprietario As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOpzione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonPdC As DevExpress.XtraEditors.ButtonEdit
End Class
