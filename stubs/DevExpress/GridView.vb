' Stand-in for DevExpress.XtraGrid views and columns (Views.Base.BaseView, Views.Grid.GridView, Columns.GridColumn):
' the view reads rows, the focused row and the selection from its GridControl; appearance and option objects keep
' what the designer sets.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Columns

    Public Enum AutoFilterCondition
        [Default]
        Contains
    End Enum

    Public Class OptionsColumn
        Public Property FixedWidth As Boolean
    End Class

    Public Class OptionsColumnFilter
        Public Property AutoFilterCondition As AutoFilterCondition
    End Class

    Public Class GridColumn
        Public Property Name As String
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        ''' <summary>
        ''' Visible and VisibleIndex are independent here, and Collega reads both; in DevExpress
        ''' they are linked, so a VisibleIndex of -1 hides the column and showing it gives it an
        ''' index.
        ''' </summary>
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer = 20
        Public Property MaxWidth As Integer
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property Summary As New ElementCollection(Of GridSummaryItem)
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ScrollVisibility
        Auto
        Always
    End Enum

    Public Class PrintInitializeEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrintingSystem As DevExpress.XtraPrinting.PrintingSystemBase

        Public Sub New(ps As DevExpress.XtraPrinting.PrintingSystemBase)
            PrintingSystem = ps
        End Sub
    End Class

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String
        Public Property GridControl As GridControl
        Public Property PaintStyleName As String
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property VertScrollVisibility As ScrollVisibility

        Public Event PrintInitialize(sender As Object, e As PrintInitializeEventArgs)

        Protected ReadOnly Property Manager As CurrencyManager
            Get
                Return If(GridControl Is Nothing, Nothing, GridControl.Manager)
            End Get
        End Property

        ''' <summary>Reloads the rows from the bound list.</summary>
        Public Sub RefreshData()
            If Manager IsNot Nothing Then Manager.Refresh()
        End Sub

        ''' <summary>Raises PrintInitialize with a new printing system, then previews the grid's rows with it.</summary>
        Public Sub ShowPrintPreview()
            Dim ps As New DevExpress.XtraPrinting.PrintingSystem
            RaiseEvent PrintInitialize(Me, New PrintInitializeEventArgs(ps))
            ps.CreaDocumento(GridControl).Anteprima()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        CellFocus
        RowFocus
    End Enum

    Public Enum GridMultiSelectMode
        RowSelect
        CheckBoxRowSelect
    End Enum

    Public Enum GroupFooterShowMode
        VisibleIfExpanded
        VisibleAlways
    End Enum

    <Flags>
    Public Enum ScrollStyleFlags
        None = 0
        LiveVertScroll = 1
        LiveHorzScroll = 2
    End Enum

    Public Class GridViewAppearances
        Public ReadOnly Property ColumnFilterButton As New AppearanceObject
        Public ReadOnly Property ColumnFilterButtonActive As New AppearanceObject
        Public ReadOnly Property Empty As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property FilterCloseButton As New AppearanceObject
        Public ReadOnly Property FilterPanel As New AppearanceObject
        Public ReadOnly Property FixedLine As New AppearanceObject
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
        Public ReadOnly Property GroupButton As New AppearanceObject
        Public ReadOnly Property GroupFooter As New AppearanceObject
        Public ReadOnly Property GroupPanel As New AppearanceObject
        Public ReadOnly Property GroupRow As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property HideSelectionRow As New AppearanceObject
        Public ReadOnly Property HorzLine As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property Preview As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property RowSeparator As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
        Public ReadOnly Property VertLine As New AppearanceObject
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class GridOptionsEditForm
        Public Property PopupEditFormWidth As Integer
    End Class

    Public Class GridOptionsPrint
        Public Property RtfPageHeader As String = ""
        ''' <summary>
        ''' Stored only: the printed page carries no footer, unlike DevExpress, which prints
        ''' RtfPageFooter on each page.
        ''' </summary>
        Public Property RtfPageFooter As String = ""
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode
        Public Property ResetSelectionClickOutsideCheckboxSelector As Boolean
    End Class

    ''' <summary>
    ''' Stored only: the DataGridView shows no group panel, auto-filter row or footer whatever these
    ''' say, while the DevExpress view shows each one as set.
    ''' </summary>
    Public Class GridOptionsView
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property GroupFooterShowMode As GroupFooterShowMode
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowFooter As Boolean
        Public Property ShowGroupPanel As Boolean = True
    End Class

    ''' <summary>Row handles are positions in the bound list as the grid shows it (sorted as the user sorted it).</summary>
    Public Class GridView
        Inherits DevExpress.XtraGrid.Views.Base.BaseView

        Public ReadOnly Property Columns As New ElementCollection(Of DevExpress.XtraGrid.Columns.GridColumn)
        Public ReadOnly Property FormatRules As New ElementCollection(Of GridFormatRule)
        Public ReadOnly Property GroupSummary As New ElementCollection(Of GridSummaryItem)
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsEditForm As New GridOptionsEditForm
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public Property DetailHeight As Integer
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property ScrollStyle As ScrollStyleFlags

        Public ReadOnly Property RowCount As Integer
            Get
                Return If(Manager Is Nothing, 0, Manager.Count)
            End Get
        End Property

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return RowCount
            End Get
        End Property

        ''' <summary>-1 when there are no rows.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                ' With no rows the CurrencyManager's position, -1, is returned; DevExpress returns
                ' GridControl.InvalidRowHandle when no row is focused.
                Return If(Manager Is Nothing, -1, Manager.Position)
            End Get
            Set(value As Integer)
                Dim m = Manager
                If m Is Nothing OrElse value < 0 OrElse value >= m.Count Then Return
                m.Position = value
                GridControl.MostraRiga(value)
            End Set
        End Property

        ''' <summary>The row handle of the row at dataSourceIndex in the bound list: the stand-in shows the rows in list order.</summary>
        Public Function GetRowHandle(dataSourceIndex As Integer) As Integer
            Return dataSourceIndex
        End Function

        ''' <summary>The value of field (a name or a GridColumn) in the row at rowHandle; Nothing if there is no such row.</summary>
        Public Function GetRowCellValue(rowHandle As Integer, column As Object) As Object
            Dim m = Manager
            If m Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= m.Count Then Return Nothing
            Dim campo = If(TypeOf column Is DevExpress.XtraGrid.Columns.GridColumn, DirectCast(column, DevExpress.XtraGrid.Columns.GridColumn).FieldName, CStr(column))
            Dim pd = m.GetItemProperties().Find(campo, True)
            Return If(pd Is Nothing, Nothing, pd.GetValue(m.List(rowHandle)))
        End Function

        ''' <summary>The rows the user selected (with MultiSelect), else the focused row.</summary>
        Public Function GetSelectedRows() As Integer()
            If OptionsSelection.MultiSelect AndAlso GridControl IsNot Nothing Then
                Dim sel = GridControl.Righe.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index).OrderBy(Function(i) i).ToArray()
                If sel.Length > 0 Then Return sel
            End If
            Return If(FocusedRowHandle >= 0, {FocusedRowHandle}, New Integer() {})
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Sub MoveLast()
            FocusedRowHandle = RowCount - 1
        End Sub

        ''' <summary>Drops any filter on the bound list.</summary>
        Public Sub ClearColumnsFilter()
            ' This removes the filter of the bound list itself, such as a DataView's RowFilter,
            ' whereas DevExpress's ClearColumnsFilter only clears the view's own column filter and
            ' leaves the data source's filter in place.
            Dim l = If(Manager Is Nothing, Nothing, TryCast(Manager.List, IBindingListView))
            If l IsNot Nothing AndAlso l.SupportsFiltering Then l.RemoveFilter()
        End Sub
    End Class

End Namespace
