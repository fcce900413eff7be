<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPostazioni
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
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPostazioni))
        Me.GridPostazioni = New DevExpress.XtraGrid.GridControl()
        Me.GridViewPostazioni = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SimpleButton39 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GridPostazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPostazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridPostazioni
        '
        Me.GridPostazioni.Location = New System.Drawing.Point(12, 12)
        Me.GridPostazioni.MainView = Me.GridViewPostazioni
        Me.GridPostazioni.Name = "GridPostazioni"
        Me.GridPostazioni.Size = New System.Drawing.Size(691, 355)
        Me.GridPostazioni.TabIndex = 232
        Me.GridPostazioni.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPostazioni})
        '
        'GridViewPostazioni
        '
        Me.GridViewPostazioni.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.Silver
        Me.GridViewPostazioni.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewPostazioni.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.Silver
        Me.GridViewPostazioni.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Gray
        Me.GridViewPostazioni.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridViewPostazioni.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewPostazioni.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridViewPostazioni.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GridViewPostazioni.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Blue
        Me.GridViewPostazioni.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridViewPostazioni.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewPostazioni.Appearance.Empty.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.GridViewPostazioni.Appearance.EvenRow.BackColor2 = System.Drawing.Color.GhostWhite
        Me.GridViewPostazioni.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewPostazioni.Appearance.EvenRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewPostazioni.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewPostazioni.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridViewPostazioni.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewPostazioni.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewPostazioni.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewPostazioni.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridViewPostazioni.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.GridViewPostazioni.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewPostazioni.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewPostazioni.Appearance.FilterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridViewPostazioni.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.GridViewPostazioni.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GridViewPostazioni.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridViewPostazioni.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.FocusedRow.BackColor = System.Drawing.Color.Navy
        Me.GridViewPostazioni.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.GridViewPostazioni.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewPostazioni.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.FooterPanel.BackColor = System.Drawing.Color.Silver
        Me.GridViewPostazioni.Appearance.FooterPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridViewPostazioni.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewPostazioni.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewPostazioni.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.GroupButton.BackColor = System.Drawing.Color.Silver
        Me.GridViewPostazioni.Appearance.GroupButton.BorderColor = System.Drawing.Color.Silver
        Me.GridViewPostazioni.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewPostazioni.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewPostazioni.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridViewPostazioni.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.GridViewPostazioni.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewPostazioni.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewPostazioni.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.GridViewPostazioni.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GridViewPostazioni.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewPostazioni.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewPostazioni.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.GroupPanel.Options.UseFont = True
        Me.GridViewPostazioni.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.GroupRow.BackColor = System.Drawing.Color.Gray
        Me.GridViewPostazioni.Appearance.GroupRow.ForeColor = System.Drawing.Color.Silver
        Me.GridViewPostazioni.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Silver
        Me.GridViewPostazioni.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.Silver
        Me.GridViewPostazioni.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewPostazioni.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewPostazioni.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewPostazioni.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewPostazioni.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.Gray
        Me.GridViewPostazioni.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GridViewPostazioni.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.HorzLine.BackColor = System.Drawing.Color.Silver
        Me.GridViewPostazioni.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewPostazioni.Appearance.OddRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewPostazioni.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewPostazioni.Appearance.OddRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.GridViewPostazioni.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.Preview.BackColor = System.Drawing.Color.White
        Me.GridViewPostazioni.Appearance.Preview.ForeColor = System.Drawing.Color.Navy
        Me.GridViewPostazioni.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewPostazioni.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridViewPostazioni.Appearance.Row.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.Row.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewPostazioni.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewPostazioni.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.GridViewPostazioni.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewPostazioni.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewPostazioni.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewPostazioni.Appearance.VertLine.BackColor = System.Drawing.Color.Silver
        Me.GridViewPostazioni.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewPostazioni.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewPostazioni.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn45, Me.GridColumn2})
        Me.GridViewPostazioni.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        GridFormatRule4.ApplyToRow = True
        GridFormatRule4.Name = "SCADUTO"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue4.Expression = "[SCADUTO] = 1"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.GridViewPostazioni.FormatRules.Add(GridFormatRule4)
        Me.GridViewPostazioni.GridControl = Me.GridPostazioni
        Me.GridViewPostazioni.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "IDCODE", Nothing, "")})
        Me.GridViewPostazioni.Name = "GridViewPostazioni"
        Me.GridViewPostazioni.OptionsBehavior.Editable = False
        Me.GridViewPostazioni.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewPostazioni.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewPostazioni.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewPostazioni.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridViewPostazioni.OptionsView.ShowAutoFilterRow = True
        Me.GridViewPostazioni.OptionsView.ShowFooter = True
        Me.GridViewPostazioni.OptionsView.ShowGroupPanel = False
        Me.GridViewPostazioni.PaintStyleName = "Skin"
        Me.GridViewPostazioni.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        Me.GridViewPostazioni.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "ID CODE"
        Me.GridColumn45.FieldName = "IDCODE"
        Me.GridColumn45.MaxWidth = 150
        Me.GridColumn45.MinWidth = 150
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.OptionsColumn.FixedWidth = True
        Me.GridColumn45.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "IDCODE", "{0}")})
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 0
        Me.GridColumn45.Width = 100
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "ID POSTAZIONE"
        Me.GridColumn2.FieldName = "HWID"
        Me.GridColumn2.MaxWidth = 500
        Me.GridColumn2.MinWidth = 500
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'SimpleButton39
        '
        Me.SimpleButton39.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton39.Appearance.Options.UseFont = True
        Me.SimpleButton39.ImageOptions.Image = My.Resources.Resources._2_24x24
        Me.SimpleButton39.Location = New System.Drawing.Point(363, 373)
        Me.SimpleButton39.Name = "SimpleButton39"
        Me.SimpleButton39.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton39.TabIndex = 235
        Me.SimpleButton39.Text = "Importa"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.ImageOptions.Image = My.Resources.Resources.trash_24x24
        Me.SimpleButton11.Location = New System.Drawing.Point(473, 373)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton11.TabIndex = 238
        Me.SimpleButton11.Text = "Svuota"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(599, 394)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 237
        Me.SimpleButton3.Text = "Chiudi"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.ImageOptions.Image = CType(resources.GetObject("SimpleButton5.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton5.Location = New System.Drawing.Point(12, 373)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton5.TabIndex = 239
        Me.SimpleButton5.Text = "Aggiungi"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.ImageOptions.Image = CType(resources.GetObject("SimpleButton6.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton6.Location = New System.Drawing.Point(232, 373)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton6.TabIndex = 240
        Me.SimpleButton6.Text = "Elimina"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.ImageOptions.Image = My.Resources.Resources.document_24x24
        Me.SimpleButton9.Location = New System.Drawing.Point(122, 373)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton9.TabIndex = 241
        Me.SimpleButton9.Text = "Modifica"
        '
        'frmPostazioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(715, 433)
        Me.ControlBox = False
        Me.Controls.Add(Me.SimpleButton9)
        Me.Controls.Add(Me.SimpleButton6)
        Me.Controls.Add(Me.SimpleButton5)
        Me.Controls.Add(Me.SimpleButton11)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton39)
        Me.Controls.Add(Me.GridPostazioni)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmPostazioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Postazioni Licenza"
        CType(Me.GridPostazioni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPostazioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridPostazioni As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewPostazioni As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn45 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton39 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
End Class
