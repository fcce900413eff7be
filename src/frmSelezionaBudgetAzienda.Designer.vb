<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelezionaBudgetAzienda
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelezionaBudgetAzienda))
        SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        GridControl1 = New DevExpress.XtraGrid.GridControl()
        GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        SaveFileDialog1 = New SaveFileDialog()
        CType(GridControl1, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' SimpleButton8
        ' 
        SimpleButton8.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        SimpleButton8.Appearance.Options.UseFont = True
        SimpleButton8.ImageOptions.Image = CType(resources.GetObject("SimpleButton8.ImageOptions.Image"), Image)
        SimpleButton8.Location = New Point(232, 222)
        SimpleButton8.Name = "SimpleButton8"
        SimpleButton8.Size = New Size(104, 28)
        SimpleButton8.TabIndex = 95
        SimpleButton8.Text = "Annulla"
        ' 
        ' SimpleButton10
        ' 
        SimpleButton10.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        SimpleButton10.Appearance.Options.UseFont = True
        SimpleButton10.ImageOptions.Image = CType(resources.GetObject("SimpleButton10.ImageOptions.Image"), Image)
        SimpleButton10.Location = New Point(122, 222)
        SimpleButton10.Name = "SimpleButton10"
        SimpleButton10.Size = New Size(104, 28)
        SimpleButton10.TabIndex = 94
        SimpleButton10.Text = "Conferma"
        ' 
        ' GridControl1
        ' 
        GridControl1.Location = New Point(12, 12)
        GridControl1.MainView = GridView1
        GridControl1.Name = "GridControl1"
        GridControl1.Size = New Size(324, 194)
        GridControl1.TabIndex = 93
        GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView1})
        ' 
        ' GridView1
        ' 
        GridView1.Appearance.ColumnFilterButton.BackColor = Color.Silver
        GridView1.Appearance.ColumnFilterButton.BackColor2 = Color.FromArgb(CByte(212), CByte(212), CByte(212))
        GridView1.Appearance.ColumnFilterButton.BorderColor = Color.Silver
        GridView1.Appearance.ColumnFilterButton.ForeColor = Color.Gray
        GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        GridView1.Appearance.ColumnFilterButtonActive.BackColor = Color.FromArgb(CByte(212), CByte(212), CByte(212))
        GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = Color.FromArgb(CByte(223), CByte(223), CByte(223))
        GridView1.Appearance.ColumnFilterButtonActive.BorderColor = Color.FromArgb(CByte(212), CByte(212), CByte(212))
        GridView1.Appearance.ColumnFilterButtonActive.ForeColor = Color.Blue
        GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        GridView1.Appearance.Empty.BackColor = Color.FromArgb(CByte(243), CByte(243), CByte(243))
        GridView1.Appearance.Empty.Options.UseBackColor = True
        GridView1.Appearance.EvenRow.BackColor = Color.FromArgb(CByte(223), CByte(223), CByte(223))
        GridView1.Appearance.EvenRow.BackColor2 = Color.GhostWhite
        GridView1.Appearance.EvenRow.ForeColor = Color.Black
        GridView1.Appearance.EvenRow.GradientMode = Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        GridView1.Appearance.EvenRow.Options.UseBackColor = True
        GridView1.Appearance.EvenRow.Options.UseForeColor = True
        GridView1.Appearance.FilterCloseButton.BackColor = Color.FromArgb(CByte(212), CByte(208), CByte(200))
        GridView1.Appearance.FilterCloseButton.BackColor2 = Color.FromArgb(CByte(118), CByte(170), CByte(225))
        GridView1.Appearance.FilterCloseButton.BorderColor = Color.FromArgb(CByte(212), CByte(208), CByte(200))
        GridView1.Appearance.FilterCloseButton.ForeColor = Color.Black
        GridView1.Appearance.FilterCloseButton.GradientMode = Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        GridView1.Appearance.FilterPanel.BackColor = Color.FromArgb(CByte(28), CByte(80), CByte(135))
        GridView1.Appearance.FilterPanel.BackColor2 = Color.FromArgb(CByte(212), CByte(208), CByte(200))
        GridView1.Appearance.FilterPanel.ForeColor = Color.White
        GridView1.Appearance.FilterPanel.GradientMode = Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        GridView1.Appearance.FixedLine.BackColor = Color.FromArgb(CByte(58), CByte(58), CByte(58))
        GridView1.Appearance.FixedLine.Options.UseBackColor = True
        GridView1.Appearance.FocusedCell.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(225))
        GridView1.Appearance.FocusedCell.ForeColor = Color.Black
        GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        GridView1.Appearance.FocusedRow.BackColor = Color.Navy
        GridView1.Appearance.FocusedRow.BackColor2 = Color.FromArgb(CByte(50), CByte(50), CByte(178))
        GridView1.Appearance.FocusedRow.ForeColor = Color.White
        GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        GridView1.Appearance.FooterPanel.BackColor = Color.Silver
        GridView1.Appearance.FooterPanel.BorderColor = Color.Silver
        GridView1.Appearance.FooterPanel.ForeColor = Color.Black
        GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        GridView1.Appearance.GroupButton.BackColor = Color.Silver
        GridView1.Appearance.GroupButton.BorderColor = Color.Silver
        GridView1.Appearance.GroupButton.ForeColor = Color.Black
        GridView1.Appearance.GroupButton.Options.UseBackColor = True
        GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        GridView1.Appearance.GroupButton.Options.UseForeColor = True
        GridView1.Appearance.GroupFooter.BackColor = Color.FromArgb(CByte(202), CByte(202), CByte(202))
        GridView1.Appearance.GroupFooter.BorderColor = Color.FromArgb(CByte(202), CByte(202), CByte(202))
        GridView1.Appearance.GroupFooter.ForeColor = Color.Black
        GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        GridView1.Appearance.GroupPanel.BackColor = Color.FromArgb(CByte(58), CByte(110), CByte(165))
        GridView1.Appearance.GroupPanel.BackColor2 = Color.White
        GridView1.Appearance.GroupPanel.Font = New Font("Tahoma", 8F, FontStyle.Bold)
        GridView1.Appearance.GroupPanel.ForeColor = Color.White
        GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        GridView1.Appearance.GroupPanel.Options.UseFont = True
        GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        GridView1.Appearance.GroupRow.BackColor = Color.Gray
        GridView1.Appearance.GroupRow.ForeColor = Color.Silver
        GridView1.Appearance.GroupRow.Options.UseBackColor = True
        GridView1.Appearance.GroupRow.Options.UseForeColor = True
        GridView1.Appearance.HeaderPanel.BackColor = Color.Silver
        GridView1.Appearance.HeaderPanel.BorderColor = Color.Silver
        GridView1.Appearance.HeaderPanel.Font = New Font("Tahoma", 8F, FontStyle.Bold)
        GridView1.Appearance.HeaderPanel.ForeColor = Color.Black
        GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        GridView1.Appearance.HeaderPanel.Options.UseFont = True
        GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        GridView1.Appearance.HideSelectionRow.BackColor = Color.Gray
        GridView1.Appearance.HideSelectionRow.ForeColor = Color.FromArgb(CByte(212), CByte(208), CByte(200))
        GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        GridView1.Appearance.HorzLine.BackColor = Color.Silver
        GridView1.Appearance.HorzLine.Options.UseBackColor = True
        GridView1.Appearance.OddRow.BackColor = Color.White
        GridView1.Appearance.OddRow.BackColor2 = Color.White
        GridView1.Appearance.OddRow.ForeColor = Color.Black
        GridView1.Appearance.OddRow.GradientMode = Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        GridView1.Appearance.OddRow.Options.UseBackColor = True
        GridView1.Appearance.OddRow.Options.UseForeColor = True
        GridView1.Appearance.Preview.BackColor = Color.White
        GridView1.Appearance.Preview.ForeColor = Color.Navy
        GridView1.Appearance.Preview.Options.UseBackColor = True
        GridView1.Appearance.Preview.Options.UseForeColor = True
        GridView1.Appearance.Row.BackColor = Color.White
        GridView1.Appearance.Row.ForeColor = Color.Black
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.Appearance.Row.Options.UseForeColor = True
        GridView1.Appearance.RowSeparator.BackColor = Color.White
        GridView1.Appearance.RowSeparator.BackColor2 = Color.FromArgb(CByte(243), CByte(243), CByte(243))
        GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        GridView1.Appearance.SelectedRow.BackColor = Color.FromArgb(CByte(10), CByte(10), CByte(138))
        GridView1.Appearance.SelectedRow.ForeColor = Color.White
        GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        GridView1.Appearance.VertLine.BackColor = Color.Silver
        GridView1.Appearance.VertLine.Options.UseBackColor = True
        GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn1, GridColumn4})
        GridView1.GridControl = GridControl1
        GridView1.Name = "GridView1"
        GridView1.OptionsBehavior.Editable = False
        GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        GridView1.OptionsView.ShowAutoFilterRow = True
        GridView1.OptionsView.ShowGroupPanel = False
        GridView1.PaintStyleName = "MixedXP"
        GridView1.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        ' 
        ' GridColumn1
        ' 
        GridColumn1.Caption = "ID"
        GridColumn1.FieldName = "ID"
        GridColumn1.Name = "GridColumn1"
        GridColumn1.Width = 62
        ' 
        ' GridColumn4
        ' 
        GridColumn4.AppearanceCell.Options.UseTextOptions = True
        GridColumn4.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        GridColumn4.AppearanceHeader.Options.UseTextOptions = True
        GridColumn4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        GridColumn4.Caption = "Anno"
        GridColumn4.FieldName = "ANNO"
        GridColumn4.Name = "GridColumn4"
        GridColumn4.Visible = True
        GridColumn4.VisibleIndex = 0
        GridColumn4.Width = 613
        ' 
        ' frmSelezionaBudgetAzienda
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        ClientSize = New Size(349, 260)
        ControlBox = False
        Controls.Add(SimpleButton8)
        Controls.Add(SimpleButton10)
        Controls.Add(GridControl1)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        Name = "frmSelezionaBudgetAzienda"
        StartPosition = FormStartPosition.CenterParent
        Text = "Seleziona Budget Azienda"
        CType(GridControl1, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
End Class
