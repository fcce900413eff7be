<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelezionaCAT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelezionaCAT))
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlCategorie = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCategorie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.optTipo = New DevExpress.XtraEditors.RadioGroup()
        CType(Me.GridControlCategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optTipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.Enabled = False
        Me.SimpleButton9.ImageOptions.Image = CType(resources.GetObject("SimpleButton9.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton9.Location = New System.Drawing.Point(122, 258)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton9.TabIndex = 98
        Me.SimpleButton9.Text = "Modifica"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.Enabled = False
        Me.SimpleButton6.ImageOptions.Image = CType(resources.GetObject("SimpleButton6.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton6.Location = New System.Drawing.Point(232, 258)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton6.TabIndex = 97
        Me.SimpleButton6.Text = "Elimina"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.Enabled = False
        Me.SimpleButton7.ImageOptions.Image = CType(resources.GetObject("SimpleButton7.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton7.Location = New System.Drawing.Point(12, 258)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton7.TabIndex = 96
        Me.SimpleButton7.Text = "Aggiungi"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton8.Appearance.Options.UseFont = True
        Me.SimpleButton8.ImageOptions.Image = CType(resources.GetObject("SimpleButton8.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton8.Location = New System.Drawing.Point(588, 300)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton8.TabIndex = 95
        Me.SimpleButton8.Text = "Annulla"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.ImageOptions.Image = CType(resources.GetObject("SimpleButton10.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton10.Location = New System.Drawing.Point(478, 300)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton10.TabIndex = 94
        Me.SimpleButton10.Text = "Conferma"
        '
        'GridControlCategorie
        '
        Me.GridControlCategorie.Location = New System.Drawing.Point(12, 12)
        Me.GridControlCategorie.MainView = Me.GridViewCategorie
        Me.GridControlCategorie.Name = "GridControlCategorie"
        Me.GridControlCategorie.Size = New System.Drawing.Size(680, 240)
        Me.GridControlCategorie.TabIndex = 93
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
        Me.GridViewCategorie.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridViewCategorie.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn5, Me.GridColumn4, Me.GridColumn2, Me.GridColumn3})
        Me.GridViewCategorie.GridControl = Me.GridControlCategorie
        Me.GridViewCategorie.Name = "GridViewCategorie"
        Me.GridViewCategorie.OptionsBehavior.Editable = False
        Me.GridViewCategorie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewCategorie.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewCategorie.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewCategorie.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridViewCategorie.OptionsView.ShowAutoFilterRow = True
        Me.GridViewCategorie.OptionsView.ShowGroupPanel = False
        Me.GridViewCategorie.PaintStyleName = "MixedXP"
        Me.GridViewCategorie.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "ID"
        Me.GridColumn1.FieldName = "ID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Width = 62
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "ORDINE"
        Me.GridColumn5.FieldName = "ORDINE"
        Me.GridColumn5.MaxWidth = 85
        Me.GridColumn5.MinWidth = 85
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        Me.GridColumn5.Width = 85
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "CATEGORIA"
        Me.GridColumn4.FieldName = "CATEGORIA"
        Me.GridColumn4.MaxWidth = 500
        Me.GridColumn4.MinWidth = 500
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 500
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.Caption = "CE"
        Me.GridColumn2.FieldName = "CE"
        Me.GridColumn2.MaxWidth = 30
        Me.GridColumn2.MinWidth = 30
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 30
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "SP"
        Me.GridColumn3.FieldName = "SP"
        Me.GridColumn3.MaxWidth = 30
        Me.GridColumn3.MinWidth = 30
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 30
        '
        'optTipo
        '
        Me.optTipo.Location = New System.Drawing.Point(368, 258)
        Me.optTipo.Name = "optTipo"
        Me.optTipo.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.optTipo.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "ENTRAMBI"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "CE"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "SP")})
        Me.optTipo.Size = New System.Drawing.Size(324, 28)
        Me.optTipo.TabIndex = 99
        '
        'frmSelezionaCAT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(704, 340)
        Me.ControlBox = False
        Me.Controls.Add(Me.optTipo)
        Me.Controls.Add(Me.SimpleButton9)
        Me.Controls.Add(Me.SimpleButton6)
        Me.Controls.Add(Me.SimpleButton7)
        Me.Controls.Add(Me.SimpleButton8)
        Me.Controls.Add(Me.SimpleButton10)
        Me.Controls.Add(Me.GridControlCategorie)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSelezionaCAT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleziona Categoria Conto"
        CType(Me.GridControlCategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optTipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlCategorie As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCategorie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents optTipo As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
End Class
