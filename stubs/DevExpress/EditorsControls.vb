' Stand-in for DevExpress.XtraEditors.Controls: editor buttons and their event, radio group items and the
' enums the designers set.

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        OK
        Plus
        Minus
        Ellipsis
        Combo
        Delete
        SpinUp
        SpinDown
        DropDown
    End Enum

    Public Enum CameraMenuItemVisibility
        Auto
        Always
        Never
    End Enum

    Public Enum CheckBoxStyle
        [Default]
        Custom
        SvgCheckBox1
        SvgToggle1
        SvgFlag1
        SvgStar1
        SvgHeart1
        SvgLock1
        SvgThumb1
    End Enum

    Public Enum CheckStyles
        Standard
        Radio
        Style1
        Style2
        Style3
        Style4
        Style5
        Style6
        Style7
        Style8
        Style9
        Style10
        Style11
        Style12
        Style13
        Style14
        Style15
        Style16
        UserDefined
    End Enum

    Public Enum TextEditStyles
        Standard
        HideTextEditor
        DisableTextEditor
    End Enum

    ''' <summary>A button of a ButtonEdit; New EditorButton() is the ellipsis button.</summary>
    Public Class EditorButton
        Public Property Kind As ButtonPredefines

        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        ''' <summary>What the Windows Forms button shows for this kind.</summary>
        Friend ReadOnly Property Testo As String
            Get
                Select Case Kind
                    Case ButtonPredefines.Combo, ButtonPredefines.Down, ButtonPredefines.DropDown, ButtonPredefines.SpinDown : Return "▼"
                    Case ButtonPredefines.Up, ButtonPredefines.SpinUp : Return "▲"
                    Case ButtonPredefines.Delete, ButtonPredefines.Close : Return "X"
                    Case ButtonPredefines.Plus : Return "+"
                    Case ButtonPredefines.Minus : Return "-"
                    Case ButtonPredefines.OK : Return "OK"
                    Case ButtonPredefines.Left : Return "<"
                    Case ButtonPredefines.Right : Return ">"
                End Select
                ' Glyph, Ellipsis and any kind not listed above all show "..." here, while
                ' DevExpress draws a Glyph button from its own caption or image, which this stub's
                ' EditorButton does not hold.
                Return "..."
            End Get
        End Property
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class RadioGroupItem
        Public Property Value As Object
        Public Property Description As String

        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
    End Class

End Namespace
