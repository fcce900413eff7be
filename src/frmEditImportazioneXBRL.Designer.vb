<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditImportazioneXBRL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditImportazioneXBRL))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.lblprogressivo = New System.Windows.Forms.Label()
        Me.SimpleButton39 = New DevExpress.XtraEditors.SimpleButton()
        Me.intAnno = New DevExpress.XtraEditors.CalcEdit()
        Me.btnAzienda = New DevExpress.XtraEditors.ButtonEdit()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridXBRL = New DevExpress.XtraGrid.GridControl()
        Me.GridViewXBRL = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.intAnno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GridXBRL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewXBRL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 12)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(933, 359)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.lblprogressivo)
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton39)
        Me.XtraTabPage1.Controls.Add(Me.intAnno)
        Me.XtraTabPage1.Controls.Add(Me.btnAzienda)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(931, 330)
        Me.XtraTabPage1.Text = "Dati Generali"
        '
        'lblprogressivo
        '
        Me.lblprogressivo.AutoSize = True
        Me.lblprogressivo.Location = New System.Drawing.Point(125, 292)
        Me.lblprogressivo.Name = "lblprogressivo"
        Me.lblprogressivo.Size = New System.Drawing.Size(0, 17)
        Me.lblprogressivo.TabIndex = 208
        '
        'SimpleButton39
        '
        Me.SimpleButton39.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton39.Appearance.Options.UseFont = True
        Me.SimpleButton39.ImageOptions.Image = CType(resources.GetObject("SimpleButton39.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton39.Location = New System.Drawing.Point(15, 287)
        Me.SimpleButton39.Name = "SimpleButton39"
        Me.SimpleButton39.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton39.TabIndex = 207
        Me.SimpleButton39.Text = "Importa"
        Me.SimpleButton39.ToolTip = "Importa i dati da riclassificare relativamente al Conto Economico"
        '
        'intAnno
        '
        Me.intAnno.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.intAnno.Enabled = False
        Me.intAnno.EnterMoveNextControl = True
        Me.intAnno.Location = New System.Drawing.Point(164, 54)
        Me.intAnno.Name = "intAnno"
        Me.intAnno.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.intAnno.Properties.Appearance.Options.UseFont = True
        Me.intAnno.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.intAnno.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.intAnno.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.intAnno.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.intAnno.Properties.AppearanceFocused.Options.UseFont = True
        Me.intAnno.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.intAnno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.intAnno.Properties.DisplayFormat.FormatString = "n0"
        Me.intAnno.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intAnno.Properties.EditFormat.FormatString = "n0"
        Me.intAnno.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.intAnno.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.intAnno.Properties.MaskSettings.Set("mask", "n0")
        Me.intAnno.Properties.NullText = "0"
        Me.intAnno.Properties.Precision = 0
        Me.intAnno.Size = New System.Drawing.Size(75, 22)
        Me.intAnno.TabIndex = 202
        '
        'btnAzienda
        '
        Me.btnAzienda.Location = New System.Drawing.Point(164, 26)
        Me.btnAzienda.Name = "btnAzienda"
        Me.btnAzienda.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAzienda.Properties.Appearance.Options.UseFont = True
        Me.btnAzienda.Properties.AppearanceFocused.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAzienda.Properties.AppearanceFocused.Options.UseFont = True
        Me.btnAzienda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnAzienda.Properties.ReadOnly = True
        Me.btnAzienda.Size = New System.Drawing.Size(511, 22)
        Me.btnAzienda.TabIndex = 196
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GridXBRL)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(931, 330)
        Me.XtraTabPage2.Text = "Dati acquisiti"
        '
        'GridXBRL
        '
        Me.GridXBRL.Location = New System.Drawing.Point(3, 3)
        Me.GridXBRL.MainView = Me.GridViewXBRL
        Me.GridXBRL.Name = "GridXBRL"
        Me.GridXBRL.Size = New System.Drawing.Size(924, 320)
        Me.GridXBRL.TabIndex = 95
        Me.GridXBRL.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewXBRL})
        '
        'GridViewXBRL
        '
        Me.GridViewXBRL.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.Silver
        Me.GridViewXBRL.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewXBRL.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.Silver
        Me.GridViewXBRL.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Gray
        Me.GridViewXBRL.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridViewXBRL.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewXBRL.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridViewXBRL.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewXBRL.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Blue
        Me.GridViewXBRL.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridViewXBRL.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewXBRL.Appearance.Empty.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridViewXBRL.Appearance.EvenRow.BackColor2 = System.Drawing.Color.GhostWhite
        Me.GridViewXBRL.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewXBRL.Appearance.EvenRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewXBRL.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewXBRL.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridViewXBRL.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewXBRL.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewXBRL.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewXBRL.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridViewXBRL.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.GridViewXBRL.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewXBRL.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewXBRL.Appearance.FilterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewXBRL.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.GridViewXBRL.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridViewXBRL.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridViewXBRL.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.FocusedRow.BackColor = System.Drawing.Color.Navy
        Me.GridViewXBRL.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.GridViewXBRL.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewXBRL.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.FooterPanel.BackColor = System.Drawing.Color.Silver
        Me.GridViewXBRL.Appearance.FooterPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridViewXBRL.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewXBRL.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewXBRL.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.GroupButton.BackColor = System.Drawing.Color.Silver
        Me.GridViewXBRL.Appearance.GroupButton.BorderColor = System.Drawing.Color.Silver
        Me.GridViewXBRL.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewXBRL.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewXBRL.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridViewXBRL.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridViewXBRL.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewXBRL.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewXBRL.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.GridViewXBRL.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GridViewXBRL.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewXBRL.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewXBRL.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.GroupPanel.Options.UseFont = True
        Me.GridViewXBRL.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.GroupRow.BackColor = System.Drawing.Color.Gray
        Me.GridViewXBRL.Appearance.GroupRow.ForeColor = System.Drawing.Color.Silver
        Me.GridViewXBRL.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Silver
        Me.GridViewXBRL.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridViewXBRL.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewXBRL.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewXBRL.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewXBRL.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewXBRL.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.Gray
        Me.GridViewXBRL.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewXBRL.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.HorzLine.BackColor = System.Drawing.Color.Silver
        Me.GridViewXBRL.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewXBRL.Appearance.OddRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewXBRL.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewXBRL.Appearance.OddRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.GridViewXBRL.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.Preview.BackColor = System.Drawing.Color.White
        Me.GridViewXBRL.Appearance.Preview.ForeColor = System.Drawing.Color.Navy
        Me.GridViewXBRL.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewXBRL.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridViewXBRL.Appearance.Row.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.Row.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewXBRL.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewXBRL.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.GridViewXBRL.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewXBRL.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewXBRL.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewXBRL.Appearance.VertLine.BackColor = System.Drawing.Color.Silver
        Me.GridViewXBRL.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewXBRL.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridViewXBRL.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn3, Me.GridColumn9, Me.GridColumn10})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Name = "NONABBINATA"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue1.Expression = "[ABBINATO]=0"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.GridViewXBRL.FormatRules.Add(GridFormatRule1)
        Me.GridViewXBRL.GridControl = Me.GridXBRL
        Me.GridViewXBRL.Name = "GridViewXBRL"
        Me.GridViewXBRL.OptionsBehavior.Editable = False
        Me.GridViewXBRL.OptionsPrint.RtfPageFooter = resources.GetString("GridViewXBRL.OptionsPrint.RtfPageFooter")
        Me.GridViewXBRL.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewXBRL.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewXBRL.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewXBRL.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridViewXBRL.OptionsView.ShowAutoFilterRow = True
        Me.GridViewXBRL.OptionsView.ShowGroupPanel = False
        Me.GridViewXBRL.PaintStyleName = "MixedXP"
        Me.GridViewXBRL.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveHorzScroll
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "ID"
        Me.GridColumn1.FieldName = "ID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Width = 62
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "DESCRIZIONE"
        Me.GridColumn3.FieldName = "DESCRIZIONE"
        Me.GridColumn3.MaxWidth = 650
        Me.GridColumn3.MinWidth = 650
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 650
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn9.Caption = "CORRENTE"
        Me.GridColumn9.DisplayFormat.FormatString = "c0"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "CORRENTE"
        Me.GridColumn9.MaxWidth = 120
        Me.GridColumn9.MinWidth = 120
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        Me.GridColumn9.Width = 120
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn10.Caption = "PRECEDENTE"
        Me.GridColumn10.DisplayFormat.FormatString = "c0"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "PRECEDENTE"
        Me.GridColumn10.MaxWidth = 120
        Me.GridColumn10.MinWidth = 120
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 2
        Me.GridColumn10.Width = 120
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(841, 377)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 86
        Me.SimpleButton4.Text = "Annulla"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(731, 377)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 85
        Me.SimpleButton3.Text = "Conferma"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(15, 29)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl1.TabIndex = 209
        Me.LabelControl1.Text = "Azienda"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(15, 57)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(115, 15)
        Me.LabelControl2.TabIndex = 210
        Me.LabelControl2.Text = "Anno di importazione"
        '
        'frmEditImportazioneXBRL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(954, 412)
        Me.ControlBox = False
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEditImportazioneXBRL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importazione Dati XBRL"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.intAnno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GridXBRL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewXBRL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridXBRL As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewXBRL As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnAzienda As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents intAnno As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents SimpleButton39 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblprogressivo As Label
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
