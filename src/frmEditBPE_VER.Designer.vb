<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditBPE_VER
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditBPE_VER))
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.SimpleButton37 = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.optSPtutti = New System.Windows.Forms.RadioButton()
        Me.optPASSIVO = New System.Windows.Forms.RadioButton()
        Me.optATTIVO = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.optCEtutti = New System.Windows.Forms.RadioButton()
        Me.optAVERE = New System.Windows.Forms.RadioButton()
        Me.optDARE = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optSP = New System.Windows.Forms.RadioButton()
        Me.optCE = New System.Windows.Forms.RadioButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.optCatCESP = New System.Windows.Forms.RadioButton()
        Me.optCatSP = New System.Windows.Forms.RadioButton()
        Me.optCatCE = New System.Windows.Forms.RadioButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlCategorie = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCategorie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtIDCODE = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.chkPdCStandard = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.GridControlCategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPdCStandard.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDescrizione
        '
        Me.txtDescrizione.EnterMoveNextControl = True
        Me.txtDescrizione.Location = New System.Drawing.Point(106, 8)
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
        Me.txtDescrizione.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtDescrizione.Properties.HideSelection = False
        Me.txtDescrizione.Size = New System.Drawing.Size(464, 20)
        Me.txtDescrizione.TabIndex = 181
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(15, 9)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl6.TabIndex = 180
        Me.LabelControl6.Text = "Descrizione"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(725, 378)
        Me.SimpleButton4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(89, 28)
        Me.SimpleButton4.TabIndex = 183
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(631, 378)
        Me.SimpleButton3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(89, 28)
        Me.SimpleButton3.TabIndex = 182
        Me.SimpleButton3.Text = "Conferma"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(8, 60)
        Me.XtraTabControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(814, 304)
        Me.XtraTabControl1.TabIndex = 184
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton37)
        Me.XtraTabPage1.Controls.Add(Me.Panel3)
        Me.XtraTabPage1.Controls.Add(Me.Panel2)
        Me.XtraTabPage1.Controls.Add(Me.Panel1)
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton9)
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton6)
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton5)
        Me.XtraTabPage1.Controls.Add(Me.GridControl1)
        Me.XtraTabPage1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(812, 275)
        Me.XtraTabPage1.Text = "Conti"
        '
        'SimpleButton37
        '
        Me.SimpleButton37.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton37.Appearance.Options.UseFont = True
        Me.SimpleButton37.ImageOptions.Image = My.Resources.Resources.stampante
        Me.SimpleButton37.Location = New System.Drawing.Point(775, 238)
        Me.SimpleButton37.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton37.Name = "SimpleButton37"
        Me.SimpleButton37.Size = New System.Drawing.Size(28, 28)
        Me.SimpleButton37.TabIndex = 238
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.optSPtutti)
        Me.Panel3.Controls.Add(Me.optPASSIVO)
        Me.Panel3.Controls.Add(Me.optATTIVO)
        Me.Panel3.Location = New System.Drawing.Point(577, 238)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(192, 28)
        Me.Panel3.TabIndex = 100
        '
        'optSPtutti
        '
        Me.optSPtutti.AutoSize = True
        Me.optSPtutti.Checked = True
        Me.optSPtutti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSPtutti.Location = New System.Drawing.Point(145, 9)
        Me.optSPtutti.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optSPtutti.Name = "optSPtutti"
        Me.optSPtutti.Size = New System.Drawing.Size(14, 13)
        Me.optSPtutti.TabIndex = 3
        Me.optSPtutti.TabStop = True
        Me.optSPtutti.UseVisualStyleBackColor = True
        '
        'optPASSIVO
        '
        Me.optPASSIVO.AutoSize = True
        Me.optPASSIVO.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPASSIVO.Location = New System.Drawing.Point(71, 6)
        Me.optPASSIVO.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optPASSIVO.Name = "optPASSIVO"
        Me.optPASSIVO.Size = New System.Drawing.Size(68, 17)
        Me.optPASSIVO.TabIndex = 1
        Me.optPASSIVO.Text = "PASSIVO"
        Me.optPASSIVO.UseVisualStyleBackColor = True
        '
        'optATTIVO
        '
        Me.optATTIVO.AutoSize = True
        Me.optATTIVO.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optATTIVO.Location = New System.Drawing.Point(3, 6)
        Me.optATTIVO.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optATTIVO.Name = "optATTIVO"
        Me.optATTIVO.Size = New System.Drawing.Size(62, 17)
        Me.optATTIVO.TabIndex = 0
        Me.optATTIVO.Text = "ATTIVO"
        Me.optATTIVO.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.optCEtutti)
        Me.Panel2.Controls.Add(Me.optAVERE)
        Me.Panel2.Controls.Add(Me.optDARE)
        Me.Panel2.Location = New System.Drawing.Point(420, 238)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(151, 28)
        Me.Panel2.TabIndex = 99
        '
        'optCEtutti
        '
        Me.optCEtutti.AutoSize = True
        Me.optCEtutti.Checked = True
        Me.optCEtutti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCEtutti.Location = New System.Drawing.Point(127, 7)
        Me.optCEtutti.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optCEtutti.Name = "optCEtutti"
        Me.optCEtutti.Size = New System.Drawing.Size(14, 13)
        Me.optCEtutti.TabIndex = 2
        Me.optCEtutti.TabStop = True
        Me.optCEtutti.UseVisualStyleBackColor = True
        '
        'optAVERE
        '
        Me.optAVERE.AutoSize = True
        Me.optAVERE.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAVERE.Location = New System.Drawing.Point(62, 5)
        Me.optAVERE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optAVERE.Name = "optAVERE"
        Me.optAVERE.Size = New System.Drawing.Size(57, 17)
        Me.optAVERE.TabIndex = 1
        Me.optAVERE.Text = "AVERE"
        Me.optAVERE.UseVisualStyleBackColor = True
        '
        'optDARE
        '
        Me.optDARE.AutoSize = True
        Me.optDARE.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDARE.Location = New System.Drawing.Point(3, 5)
        Me.optDARE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optDARE.Name = "optDARE"
        Me.optDARE.Size = New System.Drawing.Size(53, 17)
        Me.optDARE.TabIndex = 0
        Me.optDARE.Text = "DARE"
        Me.optDARE.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.optSP)
        Me.Panel1.Controls.Add(Me.optCE)
        Me.Panel1.Location = New System.Drawing.Point(289, 238)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(126, 28)
        Me.Panel1.TabIndex = 98
        '
        'optSP
        '
        Me.optSP.AutoSize = True
        Me.optSP.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSP.Location = New System.Drawing.Point(64, 5)
        Me.optSP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optSP.Name = "optSP"
        Me.optSP.Size = New System.Drawing.Size(37, 17)
        Me.optSP.TabIndex = 1
        Me.optSP.Text = "SP"
        Me.optSP.UseVisualStyleBackColor = True
        '
        'optCE
        '
        Me.optCE.AutoSize = True
        Me.optCE.Checked = True
        Me.optCE.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCE.Location = New System.Drawing.Point(3, 5)
        Me.optCE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optCE.Name = "optCE"
        Me.optCE.Size = New System.Drawing.Size(38, 17)
        Me.optCE.TabIndex = 0
        Me.optCE.TabStop = True
        Me.optCE.Text = "CE"
        Me.optCE.UseVisualStyleBackColor = True
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.ImageOptions.Image = CType(resources.GetObject("SimpleButton9.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton9.Location = New System.Drawing.Point(97, 237)
        Me.SimpleButton9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(89, 28)
        Me.SimpleButton9.TabIndex = 97
        Me.SimpleButton9.Text = "Modifica"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.ImageOptions.Image = CType(resources.GetObject("SimpleButton6.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton6.Location = New System.Drawing.Point(191, 237)
        Me.SimpleButton6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(89, 28)
        Me.SimpleButton6.TabIndex = 96
        Me.SimpleButton6.Text = "Elimina"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.ImageOptions.Image = CType(resources.GetObject("SimpleButton5.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton5.Location = New System.Drawing.Point(3, 237)
        Me.SimpleButton5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(89, 28)
        Me.SimpleButton5.TabIndex = 95
        Me.SimpleButton5.Text = "Aggiungi"
        '
        'GridControl1
        '
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControl1.Location = New System.Drawing.Point(3, 2)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(802, 229)
        Me.GridControl1.TabIndex = 94
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Gray
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Blue
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.BackColor2 = System.Drawing.Color.GhostWhite
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.EvenRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.Gray
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.Gray
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.OddRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn13, Me.GridColumn12, Me.GridColumn5, Me.GridColumn11, Me.GridColumn4, Me.GridColumn2, Me.GridColumn3})
        Me.GridView1.DetailHeight = 268
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 686
        Me.GridView1.OptionsPrint.RtfPageHeader = resources.GetString("GridView1.OptionsPrint.RtfPageHeader")
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "ID"
        Me.GridColumn1.FieldName = "ID"
        Me.GridColumn1.MinWidth = 17
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Width = 53
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.Caption = "B"
        Me.GridColumn13.FieldName = "BUDGET"
        Me.GridColumn13.MaxWidth = 17
        Me.GridColumn13.MinWidth = 17
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        Me.GridColumn13.Width = 17
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn12.Caption = "P"
        Me.GridColumn12.FieldName = "PREVISIONALE"
        Me.GridColumn12.MaxWidth = 17
        Me.GridColumn12.MinWidth = 17
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 1
        Me.GridColumn12.Width = 17
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "CONTO"
        Me.GridColumn5.FieldName = "CONTO"
        Me.GridColumn5.MaxWidth = 79
        Me.GridColumn5.MinWidth = 79
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        Me.GridColumn5.Width = 79
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "ORDINE"
        Me.GridColumn11.FieldName = "ORDINE"
        Me.GridColumn11.MaxWidth = 69
        Me.GridColumn11.MinWidth = 69
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 2
        Me.GridColumn11.Width = 69
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "DESCRIZIONE"
        Me.GridColumn4.FieldName = "DESCRIZIONE"
        Me.GridColumn4.MaxWidth = 334
        Me.GridColumn4.MinWidth = 334
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 4
        Me.GridColumn4.Width = 334
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "TIPO"
        Me.GridColumn2.FieldName = "TIPO"
        Me.GridColumn2.MaxWidth = 69
        Me.GridColumn2.MinWidth = 69
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 5
        Me.GridColumn2.Width = 69
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "CATEGORIA"
        Me.GridColumn3.FieldName = "CATEGORIA"
        Me.GridColumn3.MaxWidth = 189
        Me.GridColumn3.MinWidth = 189
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 6
        Me.GridColumn3.Width = 189
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.Panel4)
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton1)
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton2)
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton7)
        Me.XtraTabPage2.Controls.Add(Me.GridControlCategorie)
        Me.XtraTabPage2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(812, 275)
        Me.XtraTabPage2.Text = "Categorie"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.optCatCESP)
        Me.Panel4.Controls.Add(Me.optCatSP)
        Me.Panel4.Controls.Add(Me.optCatCE)
        Me.Panel4.Location = New System.Drawing.Point(294, 237)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(215, 28)
        Me.Panel4.TabIndex = 101
        '
        'optCatCESP
        '
        Me.optCatCESP.AutoSize = True
        Me.optCatCESP.Checked = True
        Me.optCatCESP.Location = New System.Drawing.Point(92, 6)
        Me.optCatCESP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optCatCESP.Name = "optCatCESP"
        Me.optCatCESP.Size = New System.Drawing.Size(88, 21)
        Me.optCatCESP.TabIndex = 2
        Me.optCatCESP.TabStop = True
        Me.optCatCESP.Text = "ENTRAMBI"
        Me.optCatCESP.UseVisualStyleBackColor = True
        '
        'optCatSP
        '
        Me.optCatSP.AutoSize = True
        Me.optCatSP.Location = New System.Drawing.Point(49, 6)
        Me.optCatSP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optCatSP.Name = "optCatSP"
        Me.optCatSP.Size = New System.Drawing.Size(40, 21)
        Me.optCatSP.TabIndex = 1
        Me.optCatSP.Text = "SP"
        Me.optCatSP.UseVisualStyleBackColor = True
        '
        'optCatCE
        '
        Me.optCatCE.AutoSize = True
        Me.optCatCE.Location = New System.Drawing.Point(5, 5)
        Me.optCatCE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optCatCE.Name = "optCatCE"
        Me.optCatCE.Size = New System.Drawing.Size(41, 21)
        Me.optCatCE.TabIndex = 0
        Me.optCatCE.Text = "CE"
        Me.optCatCE.UseVisualStyleBackColor = True
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(97, 237)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(89, 28)
        Me.SimpleButton1.TabIndex = 100
        Me.SimpleButton1.Text = "Modifica"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.Location = New System.Drawing.Point(191, 237)
        Me.SimpleButton2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(89, 28)
        Me.SimpleButton2.TabIndex = 99
        Me.SimpleButton2.Text = "Elimina"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.ImageOptions.Image = CType(resources.GetObject("SimpleButton7.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton7.Location = New System.Drawing.Point(3, 237)
        Me.SimpleButton7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(89, 28)
        Me.SimpleButton7.TabIndex = 98
        Me.SimpleButton7.Text = "Aggiungi"
        '
        'GridControlCategorie
        '
        Me.GridControlCategorie.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControlCategorie.Location = New System.Drawing.Point(3, 2)
        Me.GridControlCategorie.MainView = Me.GridViewCategorie
        Me.GridControlCategorie.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControlCategorie.Name = "GridControlCategorie"
        Me.GridControlCategorie.Size = New System.Drawing.Size(801, 230)
        Me.GridControlCategorie.TabIndex = 94
        Me.GridControlCategorie.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCategorie})
        '
        'GridViewCategorie
        '
        Me.GridViewCategorie.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.Silver
        Me.GridViewCategorie.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewCategorie.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.Silver
        Me.GridViewCategorie.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Gray
        Me.GridViewCategorie.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridViewCategorie.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewCategorie.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridViewCategorie.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewCategorie.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Blue
        Me.GridViewCategorie.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridViewCategorie.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewCategorie.Appearance.Empty.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridViewCategorie.Appearance.EvenRow.BackColor2 = System.Drawing.Color.GhostWhite
        Me.GridViewCategorie.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewCategorie.Appearance.EvenRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewCategorie.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewCategorie.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridViewCategorie.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewCategorie.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewCategorie.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewCategorie.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridViewCategorie.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.GridViewCategorie.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewCategorie.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewCategorie.Appearance.FilterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewCategorie.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.GridViewCategorie.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridViewCategorie.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridViewCategorie.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.FocusedRow.BackColor = System.Drawing.Color.Navy
        Me.GridViewCategorie.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.GridViewCategorie.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewCategorie.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.FooterPanel.BackColor = System.Drawing.Color.Silver
        Me.GridViewCategorie.Appearance.FooterPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridViewCategorie.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewCategorie.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewCategorie.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.GroupButton.BackColor = System.Drawing.Color.Silver
        Me.GridViewCategorie.Appearance.GroupButton.BorderColor = System.Drawing.Color.Silver
        Me.GridViewCategorie.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewCategorie.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewCategorie.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridViewCategorie.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridViewCategorie.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewCategorie.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewCategorie.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.GridViewCategorie.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GridViewCategorie.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewCategorie.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewCategorie.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.GroupPanel.Options.UseFont = True
        Me.GridViewCategorie.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.GroupRow.BackColor = System.Drawing.Color.Gray
        Me.GridViewCategorie.Appearance.GroupRow.ForeColor = System.Drawing.Color.Silver
        Me.GridViewCategorie.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Silver
        Me.GridViewCategorie.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridViewCategorie.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewCategorie.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewCategorie.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewCategorie.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewCategorie.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.Gray
        Me.GridViewCategorie.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewCategorie.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.HorzLine.BackColor = System.Drawing.Color.Silver
        Me.GridViewCategorie.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewCategorie.Appearance.OddRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewCategorie.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewCategorie.Appearance.OddRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.GridViewCategorie.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.Preview.BackColor = System.Drawing.Color.White
        Me.GridViewCategorie.Appearance.Preview.ForeColor = System.Drawing.Color.Navy
        Me.GridViewCategorie.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewCategorie.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridViewCategorie.Appearance.Row.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.Row.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewCategorie.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewCategorie.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.GridViewCategorie.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewCategorie.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewCategorie.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewCategorie.Appearance.VertLine.BackColor = System.Drawing.Color.Silver
        Me.GridViewCategorie.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewCategorie.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewCategorie.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10})
        Me.GridViewCategorie.DetailHeight = 268
        Me.GridViewCategorie.GridControl = Me.GridControlCategorie
        Me.GridViewCategorie.Name = "GridViewCategorie"
        Me.GridViewCategorie.OptionsBehavior.Editable = False
        Me.GridViewCategorie.OptionsEditForm.PopupEditFormWidth = 686
        Me.GridViewCategorie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewCategorie.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewCategorie.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewCategorie.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridViewCategorie.OptionsView.ShowAutoFilterRow = True
        Me.GridViewCategorie.OptionsView.ShowGroupPanel = False
        Me.GridViewCategorie.PaintStyleName = "MixedXP"
        Me.GridViewCategorie.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "ID"
        Me.GridColumn6.FieldName = "ID"
        Me.GridColumn6.MinWidth = 17
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Width = 53
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "ORDINE"
        Me.GridColumn7.FieldName = "ORDINE"
        Me.GridColumn7.MaxWidth = 73
        Me.GridColumn7.MinWidth = 73
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 2
        Me.GridColumn7.Width = 73
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "CATEGORIA"
        Me.GridColumn8.FieldName = "CATEGORIA"
        Me.GridColumn8.MaxWidth = 651
        Me.GridColumn8.MinWidth = 651
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 3
        Me.GridColumn8.Width = 651
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn9.Caption = "CE"
        Me.GridColumn9.FieldName = "CE"
        Me.GridColumn9.MaxWidth = 26
        Me.GridColumn9.MinWidth = 26
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 0
        Me.GridColumn9.Width = 26
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn10.Caption = "SP"
        Me.GridColumn10.FieldName = "SP"
        Me.GridColumn10.MaxWidth = 26
        Me.GridColumn10.MinWidth = 26
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 1
        Me.GridColumn10.Width = 26
        '
        'txtIDCODE
        '
        Me.txtIDCODE.EnterMoveNextControl = True
        Me.txtIDCODE.Location = New System.Drawing.Point(106, 32)
        Me.txtIDCODE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtIDCODE.Name = "txtIDCODE"
        Me.txtIDCODE.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtIDCODE.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIDCODE.Properties.Appearance.Options.UseBackColor = True
        Me.txtIDCODE.Properties.Appearance.Options.UseFont = True
        Me.txtIDCODE.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtIDCODE.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIDCODE.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtIDCODE.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIDCODE.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtIDCODE.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtIDCODE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtIDCODE.Properties.HideSelection = False
        Me.txtIDCODE.Properties.MaxLength = 10
        Me.txtIDCODE.Properties.ReadOnly = True
        Me.txtIDCODE.Size = New System.Drawing.Size(127, 20)
        Me.txtIDCODE.TabIndex = 186
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(15, 33)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl1.TabIndex = 185
        Me.LabelControl1.Text = "IDCODE"
        '
        'chkPdCStandard
        '
        Me.chkPdCStandard.Location = New System.Drawing.Point(687, 9)
        Me.chkPdCStandard.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkPdCStandard.Name = "chkPdCStandard"
        Me.chkPdCStandard.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPdCStandard.Properties.Appearance.Options.UseFont = True
        Me.chkPdCStandard.Properties.Caption = "Standard"
        Me.chkPdCStandard.Size = New System.Drawing.Size(109, 21)
        Me.chkPdCStandard.TabIndex = 187
        Me.chkPdCStandard.Visible = False
        '
        'frmEditBPE_VER
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(830, 417)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkPdCStandard)
        Me.Controls.Add(Me.txtIDCODE)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.LabelControl6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "frmEditBPE_VER"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Piano dei Conti"
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.GridControlCategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPdCStandard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDescrizione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlCategorie As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCategorie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Panel1 As Windows.Forms.Panel
    Friend WithEvents optSP As Windows.Forms.RadioButton
    Friend WithEvents optCE As Windows.Forms.RadioButton
    Friend WithEvents Panel3 As Windows.Forms.Panel
    Friend WithEvents optPASSIVO As Windows.Forms.RadioButton
    Friend WithEvents optATTIVO As Windows.Forms.RadioButton
    Friend WithEvents Panel2 As Windows.Forms.Panel
    Friend WithEvents optAVERE As Windows.Forms.RadioButton
    Friend WithEvents optDARE As Windows.Forms.RadioButton
    Friend WithEvents Panel4 As Windows.Forms.Panel
    Friend WithEvents optCatCESP As Windows.Forms.RadioButton
    Friend WithEvents optCatSP As Windows.Forms.RadioButton
    Friend WithEvents optCatCE As Windows.Forms.RadioButton
    Friend WithEvents optCEtutti As Windows.Forms.RadioButton
    Friend WithEvents optSPtutti As Windows.Forms.RadioButton
    Friend WithEvents SimpleButton37 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtIDCODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkPdCStandard As DevExpress.XtraEditors.CheckEdit
End Class
