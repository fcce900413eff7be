' Stand-in for DevExpress.XtraBars.Ribbon (RibbonControl, RibbonPage, RibbonPageGroup, RibbonStatusBar):
' the ribbon is a TabControl docked at the top, one tab per page; each group is a GroupBox holding a ToolStrip
' with a button per item; the status bar is a StatusStrip with a label per item.
Imports System.ComponentModel
Imports DevExpress.XtraBars

Namespace DevExpress.XtraBars.Ribbon

    Public Enum RibbonItemStyles
        [Default]
        Large
    End Enum

    Public Class RibbonPageGroup
        Inherits Component

        Friend ReadOnly Riquadro As New GroupBox With {.Padding = New Padding(3), .Height = 100, .Width = 40}
        Private ReadOnly mBarra As New ToolStrip With {.Dock = DockStyle.None, .GripStyle = ToolStripGripStyle.Hidden, .CanOverflow = False, .Location = New Point(3, 18)}
        Private mEnabled As Boolean = True
        Private mVisible As Boolean = True

        Public Property Name As String
        Public ReadOnly Property ItemLinks As New ElementCollection(Of BarItem)(Sub(i) mBarra.Items.Add(i.Collega(New ToolStripButton)))

        Public Sub New()
            Riquadro.Controls.Add(mBarra)
            AddHandler mBarra.SizeChanged, Sub(s, e) Riquadro.Width = Math.Max(40, mBarra.Width + 8)
        End Sub

        Public Property Text As String
            Get
                Return Riquadro.Text
            End Get
            Set(value As String)
                Riquadro.Text = value
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                Riquadro.Enabled = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Riquadro.Visible = value
            End Set
        End Property
    End Class

    Public Class RibbonPage
        Inherits Component

        Friend ReadOnly Scheda As New TabPage
        Private ReadOnly mGruppi As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}

        Public Property Name As String
        Public ReadOnly Property Groups As New ElementCollection(Of RibbonPageGroup)(Sub(g) mGruppi.Controls.Add(g.Riquadro))

        Public Sub New()
            Scheda.Controls.Add(mGruppi)
        End Sub

        Public Property Text As String
            Get
                Return Scheda.Text
            End Get
            Set(value As String)
                Scheda.Text = value
            End Set
        End Property
    End Class

    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly mPagine As New TabControl With {.Dock = DockStyle.Fill}

        Public ReadOnly Property Pages As New ElementCollection(Of RibbonPage)(Sub(p) mPagine.TabPages.Add(p.Scheda))
        Public ReadOnly Property Items As New ElementCollection(Of BarItem)
        ''' <summary>
        ''' Both are plain BarButtonItems in this stub that are never placed on the ribbon, whereas
        ''' in DevExpress they are the ribbon's built-in expand/collapse and search items.
        ''' </summary>
        Public ReadOnly Property ExpandCollapseItem As BarItem = New BarButtonItem
        Public ReadOnly Property SearchEditItem As BarItem = New BarButtonItem
        Public Property MaxItemId As Integer
        ''' <summary>
        ''' AllowMinimizeRibbon and ShowQatLocationSelector are only stored: this stub has no
        ''' minimizing and no quick access toolbar, which the DevExpress ribbon provides.
        ''' </summary>
        Public Property AllowMinimizeRibbon As Boolean = True
        Public Property ShowQatLocationSelector As Boolean = True
        Public Property StatusBar As RibbonStatusBar

        Public Sub New()
            Dock = DockStyle.Top
            Height = 160
            Controls.Add(mPagine)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RibbonStatusBar
        Inherits StatusStrip

        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New ElementCollection(Of BarItem)(Sub(i) Items.Add(i.Collega(New ToolStripStatusLabel)))
    End Class

End Namespace
