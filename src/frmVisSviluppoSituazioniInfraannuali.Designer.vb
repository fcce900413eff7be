<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVisSviluppoSituazioniInfraannuali
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    'Per visualizzare il modulo con Progettazione, è necessario utilizzare il metodo 
    'Windows Form Editor o Progettazione. 
    'Non utilizzare l'editor di codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVisSviluppoSituazioniInfraannuali))
		Me.panelN1 = New DevExpress.XtraEditors.PanelControl()
		Me.buttonN1 = New DevExpress.XtraEditors.ButtonEdit()
		Me.chkBilancioN1 = New DevExpress.XtraEditors.CheckEdit()
		Me.panelN2 = New DevExpress.XtraEditors.PanelControl()
		Me.ButtonN2 = New DevExpress.XtraEditors.ButtonEdit()
		Me.chkBilancioN2 = New DevExpress.XtraEditors.CheckEdit()
		Me.panelN3 = New DevExpress.XtraEditors.PanelControl()
		Me.ButtonN3 = New DevExpress.XtraEditors.ButtonEdit()
		Me.chkBilancioN3 = New DevExpress.XtraEditors.CheckEdit()
		Me.panelN4 = New DevExpress.XtraEditors.PanelControl()
		Me.ButtonN4 = New DevExpress.XtraEditors.ButtonEdit()
		Me.chkBilancioN4 = New DevExpress.XtraEditors.CheckEdit()
		Me.panelN5 = New DevExpress.XtraEditors.PanelControl()
		Me.ButtonN5 = New DevExpress.XtraEditors.ButtonEdit()
		Me.chkBilancioN5 = New DevExpress.XtraEditors.CheckEdit()
		Me.panelN6 = New DevExpress.XtraEditors.PanelControl()
		Me.ButtonN6 = New DevExpress.XtraEditors.ButtonEdit()
		Me.chkBilancioN6 = New DevExpress.XtraEditors.CheckEdit()
		Me.panelN7 = New DevExpress.XtraEditors.PanelControl()
		Me.ButtonN7 = New DevExpress.XtraEditors.ButtonEdit()
		Me.chkBilancioN7 = New DevExpress.XtraEditors.CheckEdit()
		Me.panelN8 = New DevExpress.XtraEditors.PanelControl()
		Me.ButtonN8 = New DevExpress.XtraEditors.ButtonEdit()
		Me.chkBilancioN8 = New DevExpress.XtraEditors.CheckEdit()
		Me.panelN9 = New DevExpress.XtraEditors.PanelControl()
		Me.ButtonN9 = New DevExpress.XtraEditors.ButtonEdit()
		Me.chkBilancioN9 = New DevExpress.XtraEditors.CheckEdit()
		Me.panelN10 = New DevExpress.XtraEditors.PanelControl()
		Me.ButtonN10 = New DevExpress.XtraEditors.ButtonEdit()
		Me.chkBilancioN10 = New DevExpress.XtraEditors.CheckEdit()
		Me.panelN11 = New DevExpress.XtraEditors.PanelControl()
		Me.ButtonN11 = New DevExpress.XtraEditors.ButtonEdit()
		Me.chkBilancioN11 = New DevExpress.XtraEditors.CheckEdit()
		Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
		CType(Me.panelN1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panelN1.SuspendLayout()
		CType(Me.buttonN1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkBilancioN1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.panelN2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panelN2.SuspendLayout()
		CType(Me.ButtonN2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkBilancioN2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.panelN3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panelN3.SuspendLayout()
		CType(Me.ButtonN3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkBilancioN3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.panelN4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panelN4.SuspendLayout()
		CType(Me.ButtonN4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkBilancioN4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.panelN5, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panelN5.SuspendLayout()
		CType(Me.ButtonN5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkBilancioN5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.panelN6, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panelN6.SuspendLayout()
		CType(Me.ButtonN6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkBilancioN6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.panelN7, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panelN7.SuspendLayout()
		CType(Me.ButtonN7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkBilancioN7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.panelN8, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panelN8.SuspendLayout()
		CType(Me.ButtonN8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkBilancioN8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.panelN9, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panelN9.SuspendLayout()
		CType(Me.ButtonN9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkBilancioN9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.panelN10, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panelN10.SuspendLayout()
		CType(Me.ButtonN10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkBilancioN10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.panelN11, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panelN11.SuspendLayout()
		CType(Me.ButtonN11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkBilancioN11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'panelN1
		'
		Me.panelN1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.panelN1.Controls.Add(Me.buttonN1)
		Me.panelN1.Location = New System.Drawing.Point(159, 36)
		Me.panelN1.Name = "panelN1"
		Me.panelN1.Size = New System.Drawing.Size(521, 32)
		Me.panelN1.TabIndex = 220
		Me.panelN1.Visible = False
		'
		'buttonN1
		'
		Me.buttonN1.Location = New System.Drawing.Point(3, 5)
		Me.buttonN1.Name = "buttonN1"
		Me.buttonN1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.buttonN1.Properties.Appearance.Options.UseFont = True
		Me.buttonN1.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.buttonN1.Properties.AppearanceFocused.Options.UseFont = True
		Me.buttonN1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.buttonN1.Properties.ReadOnly = True
		Me.buttonN1.Size = New System.Drawing.Size(515, 22)
		Me.buttonN1.TabIndex = 199
		'
		'chkBilancioN1
		'
		Me.chkBilancioN1.Location = New System.Drawing.Point(21, 40)
		Me.chkBilancioN1.Name = "chkBilancioN1"
		Me.chkBilancioN1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBilancioN1.Properties.Appearance.Options.UseFont = True
		Me.chkBilancioN1.Properties.Caption = "Mese -1"
		Me.chkBilancioN1.Size = New System.Drawing.Size(132, 21)
		Me.chkBilancioN1.TabIndex = 219
		'
		'panelN2
		'
		Me.panelN2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.panelN2.Controls.Add(Me.ButtonN2)
		Me.panelN2.Location = New System.Drawing.Point(159, 74)
		Me.panelN2.Name = "panelN2"
		Me.panelN2.Size = New System.Drawing.Size(521, 32)
		Me.panelN2.TabIndex = 222
		Me.panelN2.Visible = False
		'
		'ButtonN2
		'
		Me.ButtonN2.Location = New System.Drawing.Point(3, 5)
		Me.ButtonN2.Name = "ButtonN2"
		Me.ButtonN2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonN2.Properties.Appearance.Options.UseFont = True
		Me.ButtonN2.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.ButtonN2.Properties.AppearanceFocused.Options.UseFont = True
		Me.ButtonN2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.ButtonN2.Properties.ReadOnly = True
		Me.ButtonN2.Size = New System.Drawing.Size(515, 22)
		Me.ButtonN2.TabIndex = 199
		'
		'chkBilancioN2
		'
		Me.chkBilancioN2.Location = New System.Drawing.Point(21, 78)
		Me.chkBilancioN2.Name = "chkBilancioN2"
		Me.chkBilancioN2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBilancioN2.Properties.Appearance.Options.UseFont = True
		Me.chkBilancioN2.Properties.Caption = "Mese -2"
		Me.chkBilancioN2.Size = New System.Drawing.Size(132, 21)
		Me.chkBilancioN2.TabIndex = 221
		'
		'panelN3
		'
		Me.panelN3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.panelN3.Controls.Add(Me.ButtonN3)
		Me.panelN3.Location = New System.Drawing.Point(159, 112)
		Me.panelN3.Name = "panelN3"
		Me.panelN3.Size = New System.Drawing.Size(521, 32)
		Me.panelN3.TabIndex = 224
		Me.panelN3.Visible = False
		'
		'ButtonN3
		'
		Me.ButtonN3.Location = New System.Drawing.Point(3, 5)
		Me.ButtonN3.Name = "ButtonN3"
		Me.ButtonN3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonN3.Properties.Appearance.Options.UseFont = True
		Me.ButtonN3.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.ButtonN3.Properties.AppearanceFocused.Options.UseFont = True
		Me.ButtonN3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.ButtonN3.Properties.ReadOnly = True
		Me.ButtonN3.Size = New System.Drawing.Size(515, 22)
		Me.ButtonN3.TabIndex = 199
		'
		'chkBilancioN3
		'
		Me.chkBilancioN3.Location = New System.Drawing.Point(21, 116)
		Me.chkBilancioN3.Name = "chkBilancioN3"
		Me.chkBilancioN3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBilancioN3.Properties.Appearance.Options.UseFont = True
		Me.chkBilancioN3.Properties.Caption = "Mese -3"
		Me.chkBilancioN3.Size = New System.Drawing.Size(132, 21)
		Me.chkBilancioN3.TabIndex = 223
		'
		'panelN4
		'
		Me.panelN4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.panelN4.Controls.Add(Me.ButtonN4)
		Me.panelN4.Location = New System.Drawing.Point(159, 150)
		Me.panelN4.Name = "panelN4"
		Me.panelN4.Size = New System.Drawing.Size(521, 32)
		Me.panelN4.TabIndex = 226
		Me.panelN4.Visible = False
		'
		'ButtonN4
		'
		Me.ButtonN4.Location = New System.Drawing.Point(3, 5)
		Me.ButtonN4.Name = "ButtonN4"
		Me.ButtonN4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonN4.Properties.Appearance.Options.UseFont = True
		Me.ButtonN4.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.ButtonN4.Properties.AppearanceFocused.Options.UseFont = True
		Me.ButtonN4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.ButtonN4.Properties.ReadOnly = True
		Me.ButtonN4.Size = New System.Drawing.Size(515, 22)
		Me.ButtonN4.TabIndex = 199
		'
		'chkBilancioN4
		'
		Me.chkBilancioN4.Location = New System.Drawing.Point(21, 154)
		Me.chkBilancioN4.Name = "chkBilancioN4"
		Me.chkBilancioN4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBilancioN4.Properties.Appearance.Options.UseFont = True
		Me.chkBilancioN4.Properties.Caption = "Mese -4"
		Me.chkBilancioN4.Size = New System.Drawing.Size(132, 21)
		Me.chkBilancioN4.TabIndex = 225
		'
		'panelN5
		'
		Me.panelN5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.panelN5.Controls.Add(Me.ButtonN5)
		Me.panelN5.Location = New System.Drawing.Point(159, 188)
		Me.panelN5.Name = "panelN5"
		Me.panelN5.Size = New System.Drawing.Size(521, 32)
		Me.panelN5.TabIndex = 228
		Me.panelN5.Visible = False
		'
		'ButtonN5
		'
		Me.ButtonN5.Location = New System.Drawing.Point(3, 5)
		Me.ButtonN5.Name = "ButtonN5"
		Me.ButtonN5.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonN5.Properties.Appearance.Options.UseFont = True
		Me.ButtonN5.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.ButtonN5.Properties.AppearanceFocused.Options.UseFont = True
		Me.ButtonN5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.ButtonN5.Properties.ReadOnly = True
		Me.ButtonN5.Size = New System.Drawing.Size(515, 22)
		Me.ButtonN5.TabIndex = 199
		'
		'chkBilancioN5
		'
		Me.chkBilancioN5.Location = New System.Drawing.Point(21, 192)
		Me.chkBilancioN5.Name = "chkBilancioN5"
		Me.chkBilancioN5.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBilancioN5.Properties.Appearance.Options.UseFont = True
		Me.chkBilancioN5.Properties.Caption = "Mese -5"
		Me.chkBilancioN5.Size = New System.Drawing.Size(132, 21)
		Me.chkBilancioN5.TabIndex = 227
		'
		'panelN6
		'
		Me.panelN6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.panelN6.Controls.Add(Me.ButtonN6)
		Me.panelN6.Location = New System.Drawing.Point(159, 226)
		Me.panelN6.Name = "panelN6"
		Me.panelN6.Size = New System.Drawing.Size(521, 32)
		Me.panelN6.TabIndex = 230
		Me.panelN6.Visible = False
		'
		'ButtonN6
		'
		Me.ButtonN6.Location = New System.Drawing.Point(3, 5)
		Me.ButtonN6.Name = "ButtonN6"
		Me.ButtonN6.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonN6.Properties.Appearance.Options.UseFont = True
		Me.ButtonN6.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.ButtonN6.Properties.AppearanceFocused.Options.UseFont = True
		Me.ButtonN6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.ButtonN6.Properties.ReadOnly = True
		Me.ButtonN6.Size = New System.Drawing.Size(515, 22)
		Me.ButtonN6.TabIndex = 199
		'
		'chkBilancioN6
		'
		Me.chkBilancioN6.Location = New System.Drawing.Point(21, 230)
		Me.chkBilancioN6.Name = "chkBilancioN6"
		Me.chkBilancioN6.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBilancioN6.Properties.Appearance.Options.UseFont = True
		Me.chkBilancioN6.Properties.Caption = "Mese -6"
		Me.chkBilancioN6.Size = New System.Drawing.Size(132, 21)
		Me.chkBilancioN6.TabIndex = 229
		'
		'panelN7
		'
		Me.panelN7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.panelN7.Controls.Add(Me.ButtonN7)
		Me.panelN7.Location = New System.Drawing.Point(159, 264)
		Me.panelN7.Name = "panelN7"
		Me.panelN7.Size = New System.Drawing.Size(521, 32)
		Me.panelN7.TabIndex = 232
		Me.panelN7.Visible = False
		'
		'ButtonN7
		'
		Me.ButtonN7.Location = New System.Drawing.Point(3, 5)
		Me.ButtonN7.Name = "ButtonN7"
		Me.ButtonN7.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonN7.Properties.Appearance.Options.UseFont = True
		Me.ButtonN7.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.ButtonN7.Properties.AppearanceFocused.Options.UseFont = True
		Me.ButtonN7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.ButtonN7.Properties.ReadOnly = True
		Me.ButtonN7.Size = New System.Drawing.Size(515, 22)
		Me.ButtonN7.TabIndex = 199
		'
		'chkBilancioN7
		'
		Me.chkBilancioN7.Location = New System.Drawing.Point(21, 268)
		Me.chkBilancioN7.Name = "chkBilancioN7"
		Me.chkBilancioN7.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBilancioN7.Properties.Appearance.Options.UseFont = True
		Me.chkBilancioN7.Properties.Caption = "Mese -7"
		Me.chkBilancioN7.Size = New System.Drawing.Size(132, 21)
		Me.chkBilancioN7.TabIndex = 231
		'
		'panelN8
		'
		Me.panelN8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.panelN8.Controls.Add(Me.ButtonN8)
		Me.panelN8.Location = New System.Drawing.Point(159, 302)
		Me.panelN8.Name = "panelN8"
		Me.panelN8.Size = New System.Drawing.Size(521, 32)
		Me.panelN8.TabIndex = 234
		Me.panelN8.Visible = False
		'
		'ButtonN8
		'
		Me.ButtonN8.Location = New System.Drawing.Point(3, 5)
		Me.ButtonN8.Name = "ButtonN8"
		Me.ButtonN8.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonN8.Properties.Appearance.Options.UseFont = True
		Me.ButtonN8.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.ButtonN8.Properties.AppearanceFocused.Options.UseFont = True
		Me.ButtonN8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.ButtonN8.Properties.ReadOnly = True
		Me.ButtonN8.Size = New System.Drawing.Size(515, 22)
		Me.ButtonN8.TabIndex = 199
		'
		'chkBilancioN8
		'
		Me.chkBilancioN8.Location = New System.Drawing.Point(21, 306)
		Me.chkBilancioN8.Name = "chkBilancioN8"
		Me.chkBilancioN8.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBilancioN8.Properties.Appearance.Options.UseFont = True
		Me.chkBilancioN8.Properties.Caption = "Mese -8"
		Me.chkBilancioN8.Size = New System.Drawing.Size(132, 21)
		Me.chkBilancioN8.TabIndex = 233
		'
		'panelN9
		'
		Me.panelN9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.panelN9.Controls.Add(Me.ButtonN9)
		Me.panelN9.Location = New System.Drawing.Point(159, 340)
		Me.panelN9.Name = "panelN9"
		Me.panelN9.Size = New System.Drawing.Size(521, 32)
		Me.panelN9.TabIndex = 236
		Me.panelN9.Visible = False
		'
		'ButtonN9
		'
		Me.ButtonN9.Location = New System.Drawing.Point(3, 5)
		Me.ButtonN9.Name = "ButtonN9"
		Me.ButtonN9.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonN9.Properties.Appearance.Options.UseFont = True
		Me.ButtonN9.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.ButtonN9.Properties.AppearanceFocused.Options.UseFont = True
		Me.ButtonN9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.ButtonN9.Properties.ReadOnly = True
		Me.ButtonN9.Size = New System.Drawing.Size(515, 22)
		Me.ButtonN9.TabIndex = 199
		'
		'chkBilancioN9
		'
		Me.chkBilancioN9.Location = New System.Drawing.Point(21, 344)
		Me.chkBilancioN9.Name = "chkBilancioN9"
		Me.chkBilancioN9.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBilancioN9.Properties.Appearance.Options.UseFont = True
		Me.chkBilancioN9.Properties.Caption = "Mese -9"
		Me.chkBilancioN9.Size = New System.Drawing.Size(132, 21)
		Me.chkBilancioN9.TabIndex = 235
		'
		'panelN10
		'
		Me.panelN10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.panelN10.Controls.Add(Me.ButtonN10)
		Me.panelN10.Location = New System.Drawing.Point(159, 378)
		Me.panelN10.Name = "panelN10"
		Me.panelN10.Size = New System.Drawing.Size(521, 32)
		Me.panelN10.TabIndex = 238
		Me.panelN10.Visible = False
		'
		'ButtonN10
		'
		Me.ButtonN10.Location = New System.Drawing.Point(3, 5)
		Me.ButtonN10.Name = "ButtonN10"
		Me.ButtonN10.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonN10.Properties.Appearance.Options.UseFont = True
		Me.ButtonN10.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.ButtonN10.Properties.AppearanceFocused.Options.UseFont = True
		Me.ButtonN10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.ButtonN10.Properties.ReadOnly = True
		Me.ButtonN10.Size = New System.Drawing.Size(515, 22)
		Me.ButtonN10.TabIndex = 199
		'
		'chkBilancioN10
		'
		Me.chkBilancioN10.Location = New System.Drawing.Point(21, 382)
		Me.chkBilancioN10.Name = "chkBilancioN10"
		Me.chkBilancioN10.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBilancioN10.Properties.Appearance.Options.UseFont = True
		Me.chkBilancioN10.Properties.Caption = "Mese -10"
		Me.chkBilancioN10.Size = New System.Drawing.Size(132, 21)
		Me.chkBilancioN10.TabIndex = 237
		'
		'panelN11
		'
		Me.panelN11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.panelN11.Controls.Add(Me.ButtonN11)
		Me.panelN11.Location = New System.Drawing.Point(159, 416)
		Me.panelN11.Name = "panelN11"
		Me.panelN11.Size = New System.Drawing.Size(521, 32)
		Me.panelN11.TabIndex = 240
		Me.panelN11.Visible = False
		'
		'ButtonN11
		'
		Me.ButtonN11.Location = New System.Drawing.Point(3, 5)
		Me.ButtonN11.Name = "ButtonN11"
		Me.ButtonN11.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonN11.Properties.Appearance.Options.UseFont = True
		Me.ButtonN11.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.ButtonN11.Properties.AppearanceFocused.Options.UseFont = True
		Me.ButtonN11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.ButtonN11.Properties.ReadOnly = True
		Me.ButtonN11.Size = New System.Drawing.Size(515, 22)
		Me.ButtonN11.TabIndex = 199
		'
		'chkBilancioN11
		'
		Me.chkBilancioN11.Location = New System.Drawing.Point(21, 420)
		Me.chkBilancioN11.Name = "chkBilancioN11"
		Me.chkBilancioN11.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBilancioN11.Properties.Appearance.Options.UseFont = True
		Me.chkBilancioN11.Properties.Caption = "Mese -11"
		Me.chkBilancioN11.Size = New System.Drawing.Size(132, 21)
		Me.chkBilancioN11.TabIndex = 239
		'
		'SimpleButton3
		'
		Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SimpleButton3.Appearance.Options.UseFont = True
		Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
		Me.SimpleButton3.Location = New System.Drawing.Point(573, 477)
		Me.SimpleButton3.Name = "SimpleButton3"
		Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
		Me.SimpleButton3.TabIndex = 241
		Me.SimpleButton3.Text = "Chiudi"
		'
		'frmVisSviluppoSituazioniInfraannuali
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(690, 516)
		Me.ControlBox = False
		Me.Controls.Add(Me.SimpleButton3)
		Me.Controls.Add(Me.panelN11)
		Me.Controls.Add(Me.chkBilancioN11)
		Me.Controls.Add(Me.panelN10)
		Me.Controls.Add(Me.chkBilancioN10)
		Me.Controls.Add(Me.panelN9)
		Me.Controls.Add(Me.chkBilancioN9)
		Me.Controls.Add(Me.panelN8)
		Me.Controls.Add(Me.chkBilancioN8)
		Me.Controls.Add(Me.panelN7)
		Me.Controls.Add(Me.chkBilancioN7)
		Me.Controls.Add(Me.panelN6)
		Me.Controls.Add(Me.chkBilancioN6)
		Me.Controls.Add(Me.panelN5)
		Me.Controls.Add(Me.chkBilancioN5)
		Me.Controls.Add(Me.panelN4)
		Me.Controls.Add(Me.chkBilancioN4)
		Me.Controls.Add(Me.panelN3)
		Me.Controls.Add(Me.chkBilancioN3)
		Me.Controls.Add(Me.panelN2)
		Me.Controls.Add(Me.chkBilancioN2)
		Me.Controls.Add(Me.panelN1)
		Me.Controls.Add(Me.chkBilancioN1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Name = "frmVisSviluppoSituazioniInfraannuali"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Inserimento situazioni infra-annuali"
		CType(Me.panelN1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panelN1.ResumeLayout(False)
		CType(Me.buttonN1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkBilancioN1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.panelN2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panelN2.ResumeLayout(False)
		CType(Me.ButtonN2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkBilancioN2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.panelN3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panelN3.ResumeLayout(False)
		CType(Me.ButtonN3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkBilancioN3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.panelN4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panelN4.ResumeLayout(False)
		CType(Me.ButtonN4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkBilancioN4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.panelN5, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panelN5.ResumeLayout(False)
		CType(Me.ButtonN5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkBilancioN5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.panelN6, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panelN6.ResumeLayout(False)
		CType(Me.ButtonN6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkBilancioN6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.panelN7, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panelN7.ResumeLayout(False)
		CType(Me.ButtonN7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkBilancioN7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.panelN8, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panelN8.ResumeLayout(False)
		CType(Me.ButtonN8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkBilancioN8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.panelN9, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panelN9.ResumeLayout(False)
		CType(Me.ButtonN9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkBilancioN9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.panelN10, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panelN10.ResumeLayout(False)
		CType(Me.ButtonN10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkBilancioN10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.panelN11, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panelN11.ResumeLayout(False)
		CType(Me.ButtonN11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkBilancioN11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents panelN1 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents buttonN1 As DevExpress.XtraEditors.ButtonEdit
	Friend WithEvents chkBilancioN1 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents panelN2 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents ButtonN2 As DevExpress.XtraEditors.ButtonEdit
	Friend WithEvents chkBilancioN2 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents panelN3 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents ButtonN3 As DevExpress.XtraEditors.ButtonEdit
	Friend WithEvents chkBilancioN3 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents panelN4 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents ButtonN4 As DevExpress.XtraEditors.ButtonEdit
	Friend WithEvents chkBilancioN4 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents panelN5 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents ButtonN5 As DevExpress.XtraEditors.ButtonEdit
	Friend WithEvents chkBilancioN5 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents panelN6 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents ButtonN6 As DevExpress.XtraEditors.ButtonEdit
	Friend WithEvents chkBilancioN6 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents panelN7 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents ButtonN7 As DevExpress.XtraEditors.ButtonEdit
	Friend WithEvents chkBilancioN7 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents panelN8 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents ButtonN8 As DevExpress.XtraEditors.ButtonEdit
	Friend WithEvents chkBilancioN8 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents panelN9 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents ButtonN9 As DevExpress.XtraEditors.ButtonEdit
	Friend WithEvents chkBilancioN9 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents panelN10 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents ButtonN10 As DevExpress.XtraEditors.ButtonEdit
	Friend WithEvents chkBilancioN10 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents panelN11 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents ButtonN11 As DevExpress.XtraEditors.ButtonEdit
	Friend WithEvents chkBilancioN11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton

End Class
