' Stand-in for DevExpress.Utils appearance types shared by editors, grids and bars:
' property bags that keep what the designers set; painting reads what it can.
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
    End Class

    Public Class TextOptions
        Private mHAlignment As HorzAlignment
        Friend Event Changed As EventHandler

        Public Property HAlignment As HorzAlignment
            Get
                Return mHAlignment
            End Get
            Set(value As HorzAlignment)
                mHAlignment = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap

        ''' <summary>The HAlignment as a Windows Forms alignment (Default gives <paramref name="predefinito"/>).</summary>
        Friend Function Allineamento(predefinito As HorizontalAlignment) As HorizontalAlignment
            Select Case mHAlignment
                Case HorzAlignment.Near : Return HorizontalAlignment.Left
                Case HorzAlignment.Center : Return HorizontalAlignment.Center
                Case HorzAlignment.Far : Return HorizontalAlignment.Right
            End Select
            Return predefinito
        End Function
    End Class

    ''' <summary>Font and colours as set by designers; setting Font, BackColor, ForeColor or the alignment raises Changed
    ''' so the owning control can show them (as in DevExpress, setting a value implies its Use flag).</summary>
    Public Class AppearanceObject
        Private mBackColor As Color = Color.Empty
        Private mForeColor As Color = Color.Empty
        Private mFont As Font
        Public Event Changed As EventHandler

        Public Sub New()
            AddHandler TextOptions.Changed, Sub(s, e) RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(value As Color)
                mBackColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mForeColor
            End Get
            Set(value As Color)
                mForeColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return mFont
            End Get
            Set(value As Font)
                mFont = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BackColor2 As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property GradientMode As LinearGradientMode
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        ''' <summary>Gives the control the font and colours that are set (a colour it cannot show is skipped).</summary>
        Public Sub ApplyTo(c As Control)
            If mFont IsNot Nothing Then c.Font = mFont
            If Not mForeColor.IsEmpty Then c.ForeColor = mForeColor
            If Not mBackColor.IsEmpty Then
                Try
                    c.BackColor = mBackColor
                Catch ex As ArgumentException
                End Try
            End If
        End Sub
    End Class

    ''' <summary>DisplayFormat / EditFormat of editors and columns.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
    End Class

    ''' <summary>Images of buttons and bar items; Changed lets a button show its Image.</summary>
    Public Class ImageOptions
        Private mImage As Image
        Public Event Changed As EventHandler

        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property LargeImage As Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
    End Class

End Namespace

Namespace DevExpress.Utils.Svg

    ''' <summary>An SVG image from the resources; kept, not drawn.</summary>
    <Serializable>
    Public Class SvgImage
    End Class

End Namespace
