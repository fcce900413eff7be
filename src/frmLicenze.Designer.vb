<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicenze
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
        Me.components = New System.ComponentModel.Container()
        Dim FormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLicenze))
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridLicenze = New DevExpress.XtraGrid.GridControl()
        Me.GridViewLicenze = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.dtData = New DevExpress.XtraEditors.DateEdit()
        Me.btnScadenze = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton35 = New DevExpress.XtraEditors.SimpleButton()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GridLicenze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLicenze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "ac"
        Me.GridColumn6.FieldName = "ACC_Q"
        Me.GridColumn6.MaxWidth = 30
        Me.GridColumn6.MinWidth = 30
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 7
        Me.GridColumn6.Width = 30
        '
        'GridColumn45
        '
        Me.GridColumn45.AppearanceCell.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn45.AppearanceCell.Options.UseFont = True
        Me.GridColumn45.Caption = "ID CODE"
        Me.GridColumn45.FieldName = "IDCODE"
        Me.GridColumn45.MaxWidth = 130
        Me.GridColumn45.MinWidth = 130
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.OptionsColumn.FixedWidth = True
        Me.GridColumn45.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "IDCODE", "{0}")})
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 1
        Me.GridColumn45.Width = 100
        '
        'GridLicenze
        '
        Me.GridLicenze.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridLicenze.Location = New System.Drawing.Point(12, 12)
        Me.GridLicenze.MainView = Me.GridViewLicenze
        Me.GridLicenze.Name = "GridLicenze"
        Me.GridLicenze.Size = New System.Drawing.Size(1002, 355)
        Me.GridLicenze.TabIndex = 227
        Me.GridLicenze.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLicenze})
        '
        'GridViewLicenze
        '
        Me.GridViewLicenze.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.Silver
        Me.GridViewLicenze.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewLicenze.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.Silver
        Me.GridViewLicenze.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Gray
        Me.GridViewLicenze.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridViewLicenze.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewLicenze.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridViewLicenze.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewLicenze.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Blue
        Me.GridViewLicenze.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridViewLicenze.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewLicenze.Appearance.Empty.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridViewLicenze.Appearance.EvenRow.BackColor2 = System.Drawing.Color.GhostWhite
        Me.GridViewLicenze.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewLicenze.Appearance.EvenRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewLicenze.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewLicenze.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridViewLicenze.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewLicenze.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewLicenze.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewLicenze.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridViewLicenze.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.GridViewLicenze.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewLicenze.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewLicenze.Appearance.FilterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewLicenze.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.GridViewLicenze.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridViewLicenze.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridViewLicenze.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.FocusedRow.BackColor = System.Drawing.Color.Navy
        Me.GridViewLicenze.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.GridViewLicenze.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewLicenze.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.FooterPanel.BackColor = System.Drawing.Color.Silver
        Me.GridViewLicenze.Appearance.FooterPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridViewLicenze.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewLicenze.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewLicenze.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.GroupButton.BackColor = System.Drawing.Color.Silver
        Me.GridViewLicenze.Appearance.GroupButton.BorderColor = System.Drawing.Color.Silver
        Me.GridViewLicenze.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewLicenze.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewLicenze.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridViewLicenze.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridViewLicenze.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewLicenze.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewLicenze.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.GridViewLicenze.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GridViewLicenze.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewLicenze.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewLicenze.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.GroupPanel.Options.UseFont = True
        Me.GridViewLicenze.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.GroupRow.BackColor = System.Drawing.Color.Gray
        Me.GridViewLicenze.Appearance.GroupRow.ForeColor = System.Drawing.Color.Silver
        Me.GridViewLicenze.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Silver
        Me.GridViewLicenze.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridViewLicenze.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewLicenze.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewLicenze.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewLicenze.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewLicenze.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.Gray
        Me.GridViewLicenze.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewLicenze.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.HorzLine.BackColor = System.Drawing.Color.Silver
        Me.GridViewLicenze.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewLicenze.Appearance.OddRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewLicenze.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewLicenze.Appearance.OddRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.GridViewLicenze.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.Preview.BackColor = System.Drawing.Color.White
        Me.GridViewLicenze.Appearance.Preview.ForeColor = System.Drawing.Color.Navy
        Me.GridViewLicenze.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewLicenze.Appearance.Row.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.GridViewLicenze.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridViewLicenze.Appearance.Row.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.Row.Options.UseFont = True
        Me.GridViewLicenze.Appearance.Row.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.Row.Options.UseTextOptions = True
        Me.GridViewLicenze.Appearance.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridViewLicenze.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewLicenze.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewLicenze.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.GridViewLicenze.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewLicenze.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewLicenze.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewLicenze.Appearance.VertLine.BackColor = System.Drawing.Color.Silver
        Me.GridViewLicenze.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewLicenze.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewLicenze.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn45, Me.GridColumn1, Me.GridColumn3, Me.GridColumn2, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridViewLicenze.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        FormatRule1.ApplyToRow = True
        FormatRule1.Name = "SCADUTO"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue1.Expression = "[SCADUTO] = 1"
        FormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule1.Column = Me.GridColumn6
        GridFormatRule1.ColumnApplyTo = Me.GridColumn45
        GridFormatRule1.Name = "ACCESSO_ABILITATO"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.ForestGreen
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue2.Expression = "[ACC_Q] = 1"
        GridFormatRule1.Rule = FormatConditionRuleValue2
        Me.GridViewLicenze.FormatRules.Add(FormatRule1)
        Me.GridViewLicenze.FormatRules.Add(GridFormatRule1)
        Me.GridViewLicenze.GridControl = Me.GridLicenze
        Me.GridViewLicenze.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "IDCODE", Nothing, "")})
        Me.GridViewLicenze.Name = "GridViewLicenze"
        Me.GridViewLicenze.OptionsBehavior.Editable = False
        Me.GridViewLicenze.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewLicenze.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewLicenze.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewLicenze.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridViewLicenze.OptionsView.ShowAutoFilterRow = True
        Me.GridViewLicenze.OptionsView.ShowFooter = True
        Me.GridViewLicenze.OptionsView.ShowGroupPanel = False
        Me.GridViewLicenze.PaintStyleName = "Skin"
        Me.GridViewLicenze.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        Me.GridViewLicenze.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "ID"
        Me.GridColumn7.FieldName = "ID"
        Me.GridColumn7.MaxWidth = 120
        Me.GridColumn7.MinWidth = 120
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        Me.GridColumn7.Width = 120
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "SCADENZA"
        Me.GridColumn1.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn1.FieldName = "SCADENZA"
        Me.GridColumn1.MaxWidth = 90
        Me.GridColumn1.MinWidth = 90
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 2
        Me.GridColumn1.Width = 90
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "S"
        Me.GridColumn3.FieldName = "SCADUTO"
        Me.GridColumn3.MaxWidth = 30
        Me.GridColumn3.MinWidth = 30
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        Me.GridColumn3.Width = 30
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "UTENZA"
        Me.GridColumn2.FieldName = "UTENZA"
        Me.GridColumn2.MaxWidth = 330
        Me.GridColumn2.MinWidth = 330
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 4
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "VERSIONE APP"
        Me.GridColumn4.FieldName = "VERSIONE"
        Me.GridColumn4.MaxWidth = 120
        Me.GridColumn4.MinWidth = 120
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 5
        Me.GridColumn4.Width = 120
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "DATA"
        Me.GridColumn5.FieldName = "DATA"
        Me.GridColumn5.MaxWidth = 112
        Me.GridColumn5.MinWidth = 112
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 6
        Me.GridColumn5.Width = 112
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(910, 416)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 228
        Me.SimpleButton3.Text = "Chiudi"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.ImageOptions.Image = My.Resources.Resources.document_24x24
        Me.SimpleButton9.Location = New System.Drawing.Point(118, 3)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton9.TabIndex = 231
        Me.SimpleButton9.Text = "Modifica"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.ImageOptions.Image = CType(resources.GetObject("SimpleButton6.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton6.Location = New System.Drawing.Point(228, 3)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton6.TabIndex = 230
        Me.SimpleButton6.Text = "Elimina"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.ImageOptions.Image = CType(resources.GetObject("SimpleButton5.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton5.Location = New System.Drawing.Point(8, 3)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton5.TabIndex = 229
        Me.SimpleButton5.Text = "Aggiungi"
        '
        'dtData
        '
        Me.dtData.EditValue = New Date(2013, 2, 18, 0, 0, 0, 0)
        Me.dtData.EnterMoveNextControl = True
        Me.dtData.Location = New System.Drawing.Point(680, 7)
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
        Me.dtData.Size = New System.Drawing.Size(98, 22)
        Me.dtData.TabIndex = 232
        '
        'btnScadenze
        '
        Me.btnScadenze.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScadenze.Appearance.Options.UseFont = True
        Me.btnScadenze.ImageOptions.Image = My.Resources.Resources.settings_24x24
        Me.btnScadenze.Location = New System.Drawing.Point(784, 3)
        Me.btnScadenze.Name = "btnScadenze"
        Me.btnScadenze.Size = New System.Drawing.Size(104, 28)
        Me.btnScadenze.TabIndex = 233
        Me.btnScadenze.Text = "Scadenze"
        Me.btnScadenze.ToolTip = "Aggiorna lo status delle licenze in base alla data di scadenza"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.ImageOptions.Image = My.Resources.Resources.trash_24x24
        Me.SimpleButton11.Location = New System.Drawing.Point(905, 3)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton11.TabIndex = 234
        Me.SimpleButton11.Text = "Pulisci"
        Me.SimpleButton11.ToolTip = "Elimina licenze scadute"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.ImageOptions.Image = My.Resources.Resources.import_document_24x24
        Me.SimpleButton7.Location = New System.Drawing.Point(12, 416)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(133, 28)
        Me.SimpleButton7.TabIndex = 235
        Me.SimpleButton7.Text = "Imposta IDCODE"
        '
        'SimpleButton35
        '
        Me.SimpleButton35.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton35.Appearance.Options.UseFont = True
        Me.SimpleButton35.ImageOptions.Image = My.Resources.Resources.database_24x24
        Me.SimpleButton35.Location = New System.Drawing.Point(356, 3)
        Me.SimpleButton35.Name = "SimpleButton35"
        Me.SimpleButton35.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton35.TabIndex = 236
        Me.SimpleButton35.Text = "Postazioni"
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl", "DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl", "DevExpress.XtraBars.ToolbarForm.ToolbarFormControl"})
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.SimpleButton1)
        Me.Panel1.Controls.Add(Me.btnScadenze)
        Me.Panel1.Controls.Add(Me.SimpleButton5)
        Me.Panel1.Controls.Add(Me.SimpleButton11)
        Me.Panel1.Controls.Add(Me.SimpleButton6)
        Me.Panel1.Controls.Add(Me.dtData)
        Me.Panel1.Controls.Add(Me.SimpleButton9)
        Me.Panel1.Controls.Add(Me.SimpleButton35)
        Me.Panel1.Location = New System.Drawing.Point(4, 367)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1012, 36)
        Me.Panel1.TabIndex = 238
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(514, 3)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton1.TabIndex = 239
        Me.SimpleButton1.Text = "Stampa"
        '
        'frmLicenze
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1025, 450)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton7)
        Me.Controls.Add(Me.GridLicenze)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmLicenze"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Licenze"
        CType(Me.GridLicenze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewLicenze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridLicenze As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewLicenze As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn45 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dtData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnScadenze As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton35 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton

End Class
