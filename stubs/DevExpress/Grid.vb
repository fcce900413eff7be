' Stand-in for DevExpress.XtraGrid (GridControl, summaries, format rules) and DevExpress.Data.SummaryItemType:
' the grid is a DataGridView bound to DataSource/DataMember through the form's BindingContext, so a row handle
' is the position in the form's CurrencyManager for the same source.
Imports System.ComponentModel

Namespace DevExpress

    ''' <summary>Designer collection (Columns, Pages, ItemLinks ...) that tells its owner of each added element.</summary>
    Public Class ElementCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Private ReadOnly mAggiunto As Action(Of T)

        Friend Sub New(Optional aggiunto As Action(Of T) = Nothing)
            mAggiunto = aggiunto
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If mAggiunto IsNot Nothing Then mAggiunto(item)
        End Sub

        Public Sub AddRange(items As T())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.Data

    ''' <summary>
    ''' Only Sum and Count exist here; DevExpress's SummaryItemType also has other kinds, such as
    ''' Min, Max and Average.
    ''' </summary>
    Public Enum SummaryItemType
        Sum
        Count
    End Enum

End Namespace

Namespace DevExpress.XtraGrid

    ''' <summary>
    ''' Summary items are only stored: no footer or group footer shows their totals, while a
    ''' DevExpress view computes and draws them when its footers are on.
    ''' </summary>
    Public Class GridSummaryItem
        Public Property SummaryType As DevExpress.Data.SummaryItemType
        Public Property FieldName As String
        Public Property DisplayFormat As String

        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Property ShowInGroupColumnFooter As DevExpress.XtraGrid.Columns.GridColumn

        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, showInGroupColumnFooter As DevExpress.XtraGrid.Columns.GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.ShowInGroupColumnFooter = showInGroupColumnFooter
        End Sub
    End Class

    ''' <summary>Conditional formatting as the designer sets it; kept, not painted.</summary>
    Public Class GridFormatRule
        Public Property Name As String
        Public Property ApplyToRow As Boolean
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property ColumnApplyTo As DevExpress.XtraGrid.Columns.GridColumn
        Public Property Rule As Object
    End Class

    Public Class GridNavigator
        Public Property Margin As Padding
    End Class

    ''' <summary>Hosts a read-only DataGridView showing the main view's columns over DataSource/DataMember.</summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' The grid is always read-only and lets the user add or delete no rows, whatever the
        ''' view's OptionsBehavior.Editable says; a DevExpress grid is editable by default.
        ''' </summary>
        Friend ReadOnly Righe As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
            .BackgroundColor = SystemColors.Window}
        Private mDataSource As Object
        Private mDataMember As String = ""
        Private mMainView As DevExpress.XtraGrid.Views.Base.BaseView

        Public ReadOnly Property ViewCollection As New ElementCollection(Of DevExpress.XtraGrid.Views.Base.BaseView)
        Public ReadOnly Property EmbeddedNavigator As New GridNavigator

        Public Sub New()
            Controls.Add(Righe)
            AddHandler Righe.Click, Sub(s, e) OnClick(e)
            AddHandler Righe.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Righe.CurrentCellChanged,
                Sub(s, e)
                    Dim m = Manager
                    If m IsNot Nothing AndAlso Righe.CurrentCell IsNot Nothing AndAlso Righe.CurrentCell.RowIndex < m.Count Then m.Position = Righe.CurrentCell.RowIndex
                End Sub
        End Sub

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value
                Collega()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return mDataMember
            End Get
            Set(value As String)
                mDataMember = If(value, "")
                Collega()
            End Set
        End Property

        Public Property MainView As DevExpress.XtraGrid.Views.Base.BaseView
            Get
                Return mMainView
            End Get
            Set(value As DevExpress.XtraGrid.Views.Base.BaseView)
                mMainView = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property

        ''' <summary>The views in use; Views(0) is the main view.</summary>
        Public ReadOnly Property Views As ElementCollection(Of DevExpress.XtraGrid.Views.Base.BaseView)
            Get
                If ViewCollection.Count = 0 AndAlso mMainView IsNot Nothing Then ViewCollection.Add(mMainView)
                Return ViewCollection
            End Get
        End Property

        ''' <summary>The form's CurrencyManager for DataSource/DataMember (the one the DataGridView follows).</summary>
        Friend ReadOnly Property Manager As CurrencyManager
            Get
                If mDataSource Is Nothing Then Return Nothing
                If BindingContext Is Nothing Then BindingContext = New BindingContext
                Return TryCast(BindingContext(mDataSource, mDataMember), CurrencyManager)
            End Get
        End Property

        ''' <summary>Rebuilds the DataGridView columns from the main view and binds it to the source.</summary>
        Friend Sub Collega()
            Dim v = TryCast(mMainView, DevExpress.XtraGrid.Views.Grid.GridView)
            Righe.DataSource = Nothing
            Righe.Columns.Clear()
            Righe.AutoGenerateColumns = v Is Nothing OrElse v.Columns.Count = 0
            If v IsNot Nothing Then
                Righe.MultiSelect = v.OptionsSelection.MultiSelect
                For Each c In v.Columns.OrderBy(Function(x) If(x.Visible, x.VisibleIndex, Integer.MaxValue))
                    Dim dc As New DataGridViewTextBoxColumn With {.DataPropertyName = c.FieldName, .Visible = c.Visible,
                        .HeaderText = If(String.IsNullOrEmpty(c.Caption), c.FieldName, c.Caption),
                        .MinimumWidth = Math.Max(2, c.MinWidth), .Width = Math.Max(Math.Max(2, c.MinWidth), c.Width)}
                    dc.DefaultCellStyle.Format = If(c.DisplayFormat.FormatString, "")
                    Select Case c.AppearanceCell.TextOptions.HAlignment
                        Case DevExpress.Utils.HorzAlignment.Center : dc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        Case DevExpress.Utils.HorzAlignment.Far : dc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End Select
                    Righe.Columns.Add(dc)
                Next
            End If
            If mDataSource Is Nothing Then Return
            Righe.DataSource = mDataSource
            Righe.DataMember = mDataMember
        End Sub

        ''' <summary>Makes the DataGridView show the row at this handle as current.</summary>
        Friend Sub MostraRiga(rowHandle As Integer)
            If rowHandle < 0 OrElse rowHandle >= Righe.Rows.Count Then Return
            Dim col = Righe.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Visible)
            If col IsNot Nothing AndAlso (Righe.CurrentCell Is Nothing OrElse Righe.CurrentCell.RowIndex <> rowHandle) Then
                Righe.CurrentCell = Righe.Rows(rowHandle).Cells(col.Index)
            End If
        End Sub

        ''' <summary>
        ''' An empty body: nothing is deferred between BeginInit and EndInit here, so each
        ''' DataSource or DataMember assignment rebinds at once, whereas DevExpress holds updates
        ''' until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Collega()
        End Sub
    End Class

End Namespace
