<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditPC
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditPC))
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtConto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.intOrdine = New DevExpress.XtraEditors.CalcEdit()
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCategoria = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.chkBudget = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFLG01 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPREVISIONALE = New DevExpress.XtraEditors.CheckEdit()
        Me.tabEdit = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.SimpleButton38 = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.txtRIC4DIR = New DevExpress.XtraEditors.MemoEdit()
        Me.Panel1 = New DevExpress.XtraEditors.RadioGroup()
        Me.Panel2 = New DevExpress.XtraEditors.RadioGroup()
        Me.Panel3 = New DevExpress.XtraEditors.RadioGroup()
        CType(Me.txtConto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.intOrdine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBudget.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFLG01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPREVISIONALE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEdit.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.txtRIC4DIR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(435, 356)
        Me.SimpleButton4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(89, 28)
        Me.SimpleButton4.TabIndex = 4
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(341, 356)
        Me.SimpleButton3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(89, 28)
        Me.SimpleButton3.TabIndex = 3
        Me.SimpleButton3.Text = "Conferma"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(19, 13)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(36, 15)
        Me.LabelControl6.TabIndex = 188
        Me.LabelControl6.Text = "Ordine"
        '
        'txtConto
        '
        Me.txtConto.EnterMoveNextControl = True
        Me.txtConto.Location = New System.Drawing.Point(111, 40)
        Me.txtConto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtConto.Name = "txtConto"
        Me.txtConto.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtConto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtConto.Properties.Appearance.Options.UseBackColor = True
        Me.txtConto.Properties.Appearance.Options.UseFont = True
        Me.txtConto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtConto.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtConto.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtConto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtConto.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtConto.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtConto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtConto.Properties.HideSelection = False
        Me.txtConto.Properties.MaxLength = 50
        Me.txtConto.Size = New System.Drawing.Size(402, 20)
        Me.txtConto.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(19, 42)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl1.TabIndex = 190
        Me.LabelControl1.Text = "Conto"
        '
        'intOrdine
        '
        Me.intOrdine.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.intOrdine.EnterMoveNextControl = True
        Me.intOrdine.Location = New System.Drawing.Point(111, 11)
        Me.intOrdine.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.intOrdine.Name = "intOrdine"
        Me.intOrdine.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.intOrdine.Properties.Appearance.Options.UseFont = True
        Me.intOrdine.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.intOrdine.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.intOrdine.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.intOrdine.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.intOrdine.Properties.AppearanceFocused.Options.UseFont = True
        Me.intOrdine.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.intOrdine.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.intOrdine.Properties.DisplayFormat.FormatString = "n0"
        Me.intOrdine.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intOrdine.Properties.EditFormat.FormatString = "n0"
        Me.intOrdine.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intOrdine.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.intOrdine.Properties.MaskSettings.Set("mask", "n0")
        Me.intOrdine.Properties.NullText = "0"
        Me.intOrdine.Properties.Precision = 0
        Me.intOrdine.Size = New System.Drawing.Size(87, 22)
        Me.intOrdine.TabIndex = 201
        '
        'txtDescrizione
        '
        Me.txtDescrizione.EnterMoveNextControl = True
        Me.txtDescrizione.Location = New System.Drawing.Point(111, 66)
        Me.txtDescrizione.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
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
        Me.txtDescrizione.Properties.MaxLength = 200
        Me.txtDescrizione.Size = New System.Drawing.Size(402, 20)
        Me.txtDescrizione.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(19, 68)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl2.TabIndex = 202
        Me.LabelControl2.Text = "Descrizione"
        '
        'btnCategoria
        '
        Me.btnCategoria.Location = New System.Drawing.Point(111, 92)
        Me.btnCategoria.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCategoria.Name = "btnCategoria"
        Me.btnCategoria.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategoria.Properties.Appearance.Options.UseFont = True
        Me.btnCategoria.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCategoria.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnCategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnCategoria.Properties.ReadOnly = True
        Me.btnCategoria.Size = New System.Drawing.Size(402, 22)
        Me.btnCategoria.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(19, 94)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(51, 15)
        Me.LabelControl3.TabIndex = 237
        Me.LabelControl3.Text = "Categoria"
        '
        'chkBudget
        '
        Me.chkBudget.Location = New System.Drawing.Point(111, 121)
        Me.chkBudget.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkBudget.Name = "chkBudget"
        Me.chkBudget.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBudget.Properties.Appearance.Options.UseFont = True
        Me.chkBudget.Properties.Caption = "Imputazione BUDGET"
        Me.chkBudget.Size = New System.Drawing.Size(375, 20)
        Me.chkBudget.TabIndex = 238
        '
        'chkFLG01
        '
        Me.chkFLG01.Location = New System.Drawing.Point(111, 145)
        Me.chkFLG01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkFLG01.Name = "chkFLG01"
        Me.chkFLG01.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFLG01.Properties.Appearance.Options.UseFont = True
        Me.chkFLG01.Properties.Caption = "Imputazione COSTI FISSI E VARIABILI"
        Me.chkFLG01.Size = New System.Drawing.Size(392, 20)
        Me.chkFLG01.TabIndex = 239
        Me.chkFLG01.Visible = False
        '
        'chkPREVISIONALE
        '
        Me.chkPREVISIONALE.Location = New System.Drawing.Point(111, 169)
        Me.chkPREVISIONALE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkPREVISIONALE.Name = "chkPREVISIONALE"
        Me.chkPREVISIONALE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPREVISIONALE.Properties.Appearance.Options.UseFont = True
        Me.chkPREVISIONALE.Properties.Caption = "Imputazione PREVISIONALI"
        Me.chkPREVISIONALE.Size = New System.Drawing.Size(392, 20)
        Me.chkPREVISIONALE.TabIndex = 240
        '
        'tabEdit
        '
        Me.tabEdit.Location = New System.Drawing.Point(10, 46)
        Me.tabEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tabEdit.Name = "tabEdit"
        Me.tabEdit.SelectedTabPage = Me.XtraTabPage1
        Me.tabEdit.Size = New System.Drawing.Size(520, 290)
        Me.tabEdit.TabIndex = 241
        Me.tabEdit.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton38)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl6)
        Me.XtraTabPage1.Controls.Add(Me.chkPREVISIONALE)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.chkFLG01)
        Me.XtraTabPage1.Controls.Add(Me.txtConto)
        Me.XtraTabPage1.Controls.Add(Me.chkBudget)
        Me.XtraTabPage1.Controls.Add(Me.intOrdine)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Controls.Add(Me.btnCategoria)
        Me.XtraTabPage1.Controls.Add(Me.txtDescrizione)
        Me.XtraTabPage1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(518, 265)
        Me.XtraTabPage1.Text = "Generale"
        '
        'SimpleButton38
        '
        Me.SimpleButton38.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton38.Appearance.Options.UseFont = True
        Me.SimpleButton38.ImageOptions.Image = My.Resources.Resources.push_pin_24x24
        Me.SimpleButton38.Location = New System.Drawing.Point(202, 9)
        Me.SimpleButton38.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton38.Name = "SimpleButton38"
        Me.SimpleButton38.Size = New System.Drawing.Size(68, 21)
        Me.SimpleButton38.TabIndex = 241
        Me.SimpleButton38.Text = "nuovo"
        Me.SimpleButton38.ToolTip = "Preleva un nuovo numero progressivo"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.txtRIC4DIR)
        Me.XtraTabPage2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(518, 265)
        Me.XtraTabPage2.Text = "Riclassificazione 4a direttiva"
        '
        'txtRIC4DIR
        '
        Me.txtRIC4DIR.Location = New System.Drawing.Point(12, 15)
        Me.txtRIC4DIR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRIC4DIR.Name = "txtRIC4DIR"
        Me.txtRIC4DIR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRIC4DIR.Properties.Appearance.Options.UseFont = True
        Me.txtRIC4DIR.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtRIC4DIR.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRIC4DIR.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRIC4DIR.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtRIC4DIR.Size = New System.Drawing.Size(493, 248)
        Me.txtRIC4DIR.TabIndex = 156
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(11, 6)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Properties.Appearance.Options.UseBackColor = True
        Me.Panel1.Properties.Appearance.Options.UseTextOptions = True
        Me.Panel1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Panel1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "CE"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "SP"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "ALTRO")})
        Me.Panel1.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.Panel1.Size = New System.Drawing.Size(153, 33)
        Me.Panel1.TabIndex = 242
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(205, 6)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Properties.Appearance.Options.UseBackColor = True
        Me.Panel2.Properties.Appearance.Options.UseTextOptions = True
        Me.Panel2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Panel2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "DARE"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "AVERE")})
        Me.Panel2.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.Panel2.Size = New System.Drawing.Size(139, 33)
        Me.Panel2.TabIndex = 243
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(367, 6)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Properties.Appearance.Options.UseBackColor = True
        Me.Panel3.Properties.Appearance.Options.UseTextOptions = True
        Me.Panel3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Panel3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel3.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "ATTIVO"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "PASSIVO")})
        Me.Panel3.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.Panel3.Size = New System.Drawing.Size(157, 33)
        Me.Panel3.TabIndex = 244
        '
        'frmEditPC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(541, 391)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tabEdit)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "frmEditPC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Piano dei Conti"
        CType(Me.txtConto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.intOrdine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBudget.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFLG01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPREVISIONALE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEdit.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.txtRIC4DIR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtConto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents intOrdine As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtDescrizione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCategoria As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkBudget As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFLG01 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPREVISIONALE As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabEdit As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtRIC4DIR As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Panel1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Panel2 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Panel3 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SimpleButton38 As DevExpress.XtraEditors.SimpleButton
End Class
