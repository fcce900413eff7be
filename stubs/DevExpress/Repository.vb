' Stand-in for DevExpress.XtraEditors.Repository: the Properties objects of the editors. They keep what the
' designers set and raise Changed (on EndInit and on the settings the code changes at run time) so that the
' editor shows them; between BeginInit and EndInit the editor raises none of its own events.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Buttons, items and labels of the Properties: tells its owner of every change.</summary>
    Public Class EditorCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Friend Event Changed As EventHandler

        Public Sub AddRange(items As T())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class RepositoryItem
        Implements ISupportInitialize
        Private mReadOnly As Boolean
        Friend Owner As Control
        Friend IsLoading As Boolean
        Friend Event Changed As EventHandler

        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' Only Appearance is wired to OnChanged in the constructor, so changing AppearanceFocused
        ''' raises no Changed in this stub, whereas in DevExpress a change to either appearance
        ''' updates the editor.
        ''' </summary>
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public Property BorderStyle As BorderStyles
        Public Property AutoHeight As Boolean = True

        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) OnChanged()
        End Sub

        Public Property [ReadOnly] As Boolean
            Get
                Return mReadOnly
            End Get
            Set(value As Boolean)
                mReadOnly = value
                OnChanged()
            End Set
        End Property

        Protected Sub OnChanged()
            If Not IsLoading Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            IsLoading = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            IsLoading = False
            OnChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private mPasswordChar As Char

        ''' <summary>
        ''' MaxLength and the other auto-properties here raise no Changed when set, so a change made
        ''' after EndInit is not shown by the editor; in DevExpress setting them updates the editor.
        ''' </summary>
        Public Property MaxLength As Integer
        Public Property HideSelection As Boolean = True
        Public Property NullText As String = ""
        Public ReadOnly Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties
        Public ReadOnly Property MaskSettings As New DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo

        Public Property PasswordChar As Char
            Get
                Return mPasswordChar
            End Get
            Set(value As Char)
                mPasswordChar = value
                OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New EditorCollection(Of EditorButton)
        Public Property TextEditStyle As TextEditStyles
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemButtonEdit
        Public Property Precision As Integer = 6
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        ''' <summary>False: whole numbers only.</summary>
        Public Property IsFloatValue As Boolean = True
        ''' <summary>With MinValue: both 0 means no limit.</summary>
        Public Property MaxValue As Decimal
        Public Property MinValue As Decimal
        Public Property Increment As Decimal = 1D
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New EditorCollection(Of Object)
    End Class

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property CheckStyle As CheckStyles
        Public Property GlyphAlignment As HorzAlignment
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions

        ''' <summary>The text beside the box: the CheckEdit's Text.</summary>
        Public Property Caption As String
            Get
                ' Caption reads and writes the owning editor's Text, so with no Owner set it
                ' throws NullReferenceException in this stub; in DevExpress the Caption is kept by
                ' the Properties object itself.
                Return Owner.Text
            End Get
            Set(value As String)
                Owner.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New EditorCollection(Of RadioGroupItem)
        Public Property ItemsLayout As RadioGroupItemsLayout
        Public Property GlyphAlignment As HorzAlignment
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
    End Class

    ''' <summary>Read when the bar is painted.</summary>
    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100
        Public Property [Step] As Integer = 10
        Public Property PercentView As Boolean = True
    End Class

    Public Class TrackBarLabel
        Public Property Label As String
        Public Property Value As Integer
    End Class

    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem
        Private mMinimum As Integer

        Public ReadOnly Property Labels As New EditorCollection(Of TrackBarLabel)
        Public Property ShowLabels As Boolean
        Public ReadOnly Property LabelAppearance As New AppearanceObject

        Public Property Minimum As Integer
            Get
                Return mMinimum
            End Get
            Set(value As Integer)
                mMinimum = value
                OnChanged()
            End Set
        End Property
    End Class

End Namespace
