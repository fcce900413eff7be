' Stand-in for DevExpress.XtraBars (BarItem, BarButtonItem, BarStaticItem, ItemClickEventArgs) and
' DevExpress.XtraBars.Docking.DockManager: each place an item is shown (a ribbon group or the status bar)
' is a ToolStripItem that follows the item's Caption, Enabled and Visible and raises its ItemClick.
Imports System.ComponentModel

Namespace DevExpress.XtraBars

    Public Enum BarItemLinkAlignment
        [Default]
        Right
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
    End Class

    Public Class BarItem
        Inherits Component

        Private ReadOnly mLinks As New List(Of ToolStripItem)
        Private mCaption As String = ""
        Private mEnabled As Boolean = True
        Private mVisible As Boolean = True

        Public Property Id As Integer
        Public Property Name As String
        Public Property RibbonStyle As DevExpress.XtraBars.Ribbon.RibbonItemStyles
        Public ReadOnly Property ImageOptions As New BarItemImageOptions

        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                mLinks.ForEach(Sub(l) l.Text = value)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                mLinks.ForEach(Sub(l) l.Enabled = value)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                mLinks.ForEach(Sub(l) l.Visible = value)
            End Set
        End Property

        ''' <summary>Raises ItemClick as a click on the item does (only while it is enabled).</summary>
        Public Sub PerformClick()
            If mEnabled Then RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        ''' <summary>Makes link show this item from now on.</summary>
        Friend Function Collega(link As ToolStripItem) As ToolStripItem
            Dim grande = RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
            link.Text = mCaption
            link.Enabled = mEnabled
            link.Visible = mVisible
            ' SvgImage is never read here, so a link shows only Image or LargeImage. DevExpress
            ' bar items display an SvgImage when one is set.
            link.Image = If(grande AndAlso ImageOptions.LargeImage IsNot Nothing, ImageOptions.LargeImage, ImageOptions.Image)
            link.TextImageRelation = If(grande, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
            AddHandler link.Click, Sub(s, e) PerformClick()
            mLinks.Add(link)
            Return link
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        ''' <summary>
        ''' Alignment is stored, but Collega never reads it, so the link keeps its place in order.
        ''' In DevExpress, Right puts the item at the right end of its bar.
        ''' </summary>
        Public Property Alignment As BarItemLinkAlignment
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking

    ''' <summary>Holds the designer's settings; the form has no dock panels to manage.</summary>
    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize

        Public Property Form As ContainerControl
        Public ReadOnly Property TopZIndexControls As New System.Collections.Specialized.StringCollection

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
