<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditTemplate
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnAzienda = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkGenerale = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAziendale = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMaster = New DevExpress.XtraEditors.CheckEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGenerale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAziendale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMaster.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(17, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Descrizione"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Location = New System.Drawing.Point(140, 14)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDescrizione.Properties.Appearance.Options.UseFont = True
        Me.txtDescrizione.Properties.MaxLength = 200
        Me.txtDescrizione.Size = New System.Drawing.Size(552, 20)
        Me.txtDescrizione.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(17, 47)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Azienda"
        '
        'btnAzienda
        '
        Me.btnAzienda.Location = New System.Drawing.Point(140, 44)
        Me.btnAzienda.Name = "btnAzienda"
        Me.btnAzienda.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAzienda.Properties.Appearance.Options.UseFont = True
        Me.btnAzienda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnAzienda.Properties.ReadOnly = True
        Me.btnAzienda.Size = New System.Drawing.Size(552, 22)
        Me.btnAzienda.TabIndex = 3
        '
        'chkGenerale
        '
        Me.chkGenerale.Location = New System.Drawing.Point(138, 74)
        Me.chkGenerale.Name = "chkGenerale"
        Me.chkGenerale.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkGenerale.Properties.Appearance.Options.UseFont = True
        Me.chkGenerale.Properties.Caption = "Generale"
        Me.chkGenerale.Size = New System.Drawing.Size(120, 21)
        Me.chkGenerale.TabIndex = 4
        '
        'chkAziendale
        '
        Me.chkAziendale.Location = New System.Drawing.Point(268, 74)
        Me.chkAziendale.Name = "chkAziendale"
        Me.chkAziendale.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkAziendale.Properties.Appearance.Options.UseFont = True
        Me.chkAziendale.Properties.Caption = "Aziendale"
        Me.chkAziendale.Size = New System.Drawing.Size(120, 21)
        Me.chkAziendale.TabIndex = 5
        '
        'chkMaster
        '
        Me.chkMaster.Location = New System.Drawing.Point(398, 74)
        Me.chkMaster.Name = "chkMaster"
        Me.chkMaster.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkMaster.Properties.Appearance.Options.UseFont = True
        Me.chkMaster.Properties.Caption = "Master"
        Me.chkMaster.Size = New System.Drawing.Size(120, 21)
        Me.chkMaster.TabIndex = 6
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(12, 104)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(680, 290)
        Me.GridControl1.TabIndex = 7
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "ID"
        Me.GridColumn1.FieldName = "ID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Width = 62
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "CONTO"
        Me.GridColumn2.FieldName = "CONTO"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 90
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "DESCRIZIONE"
        Me.GridColumn3.FieldName = "DESCRIZIONE"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 230
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "CONTO BPE"
        Me.GridColumn4.FieldName = "CONTO_BPE"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 90
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "DESCRIZIONE BPE"
        Me.GridColumn5.FieldName = "DESCRIZIONE_BPE"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        Me.GridColumn5.Width = 200
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "INV."
        Me.GridColumn6.FieldName = "INVERTI_SEGNO"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        Me.GridColumn6.Width = 40
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Enabled = False
        Me.SimpleButton1.Location = New System.Drawing.Point(12, 410)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton1.TabIndex = 8
        Me.SimpleButton1.Text = "Importa righe"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Location = New System.Drawing.Point(478, 410)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton3.TabIndex = 9
        Me.SimpleButton3.Text = "Conferma"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.Location = New System.Drawing.Point(588, 410)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(104, 28)
        Me.SimpleButton4.TabIndex = 10
        Me.SimpleButton4.Text = "Annulla"
        '
        'frmEditTemplate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(704, 452)
        Me.ControlBox = False
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.chkMaster)
        Me.Controls.Add(Me.chkAziendale)
        Me.Controls.Add(Me.chkGenerale)
        Me.Controls.Add(Me.btnAzienda)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEditTemplate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Template riclassificazione"
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAzienda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGenerale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAziendale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMaster.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescrizione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAzienda As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkGenerale As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAziendale As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMaster As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
End Class
