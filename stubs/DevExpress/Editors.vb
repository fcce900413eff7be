' Stand-in for DevExpress.XtraEditors forms, labels, buttons, panels, dialogs and settings, on the Windows Forms
' Form, Label, Button, Panel and GroupBox; Appearance and ImageOptions show on the control when set.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    Public Enum FormBorderEffect
        [Default]
        None
        Shadow
        Glow
    End Enum

    Public Enum FormatCondition
        None
        Equal
        NotEqual
        Between
        NotBetween
        Less
        Greater
        GreaterOrEqual
        LessOrEqual
        Expression
    End Enum

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum RadioGroupItemsLayout
        [Default]
        Column
        Flow
    End Enum

    Public NotInheritable Class WindowsFormsSettings
        ''' <summary>Skins are not painted: nothing to switch on.</summary>
        Public Shared Sub EnableFormSkins()
        End Sub

        ''' <summary>Windows Forms paints with GDI+: nothing to switch on.</summary>
        Public Shared Sub ForceDirectXPaint()
        End Sub
    End Class

    Public Class FormIconOptions
        Private ReadOnly mForm As Form
        Private mIcon As Icon

        Friend Sub New(form As Form)
            mForm = form
        End Sub

        ''' <summary>
        ''' Only Icon reaches the form, and Image is just kept. DevExpress also shows
        ''' IconOptions.Image as the form's title-bar icon.
        ''' </summary>
        Public Property Image As Image

        Public Property Icon As Icon
            Get
                Return mIcon
            End Get
            Set(value As Icon)
                mIcon = value
                If value IsNot Nothing Then mForm.Icon = value
            End Set
        End Property
    End Class

    Public Class XtraForm
        Inherits Form

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property IconOptions As FormIconOptions
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' Kept but not used, so no shadow or glow is drawn. In DevExpress, Shadow and Glow change
        ''' the look of the form's border.
        ''' </summary>
        Public Property FormBorderEffect As FormBorderEffect

        Public Sub New()
            IconOptions = New FormIconOptions(Me)
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub

        ' Mono's ShowDialog disables the other open forms and enables them again only when the
        ' dialog closes, so a dialog ended by Hide left them disabled. From the first XtraForm on,
        ' every modal dialog (plain Forms too) gives them back when it is hidden, as on Windows.
        Private Shared ReadOnly dialoghi As New HashSet(Of Form)
        Private Shared ReadOnly disabilitate As Reflection.FieldInfo = GetType(Form).GetField("disabled_by_showdialog", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        Shared Sub New()
            AddHandler Application.Idle, AddressOf SeguiDialoghi
        End Sub

        Private Shared Sub SeguiDialoghi(sender As Object, e As EventArgs)
            For Each f As Form In Application.OpenForms
                If f.Modal AndAlso dialoghi.Add(f) Then AddHandler f.VisibleChanged, AddressOf DialogoNascosto
            Next
        End Sub

        ' An XtraForm shown as a dialog is followed as soon as it shows, since the next Idle may come
        ' only after it is hidden.
        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            If Visible AndAlso Modal AndAlso dialoghi.Add(Me) Then AddHandler VisibleChanged, AddressOf DialogoNascosto
            MyBase.OnVisibleChanged(e)
        End Sub

        Private Shared Sub DialogoNascosto(sender As Object, e As EventArgs)
            Dim f As Form = DirectCast(sender, Form)
            If f.Visible Then Return
            dialoghi.Remove(f)
            RemoveHandler f.VisibleChanged, AddressOf DialogoNascosto
            Dim lista As ArrayList = If(disabilitate Is Nothing, Nothing, DirectCast(disabilitate.GetValue(f), ArrayList))
            If lista Is Nothing Then Return
            For Each d As Form In lista
                d.Enabled = True
            Next
            lista.Clear()
        End Sub

        ' A form left undisposed (hidden dialogs) reaches here from its finalizer when the program
        ' ends; Mono's X11 driver can't release windows from that thread, so only Dispose() frees them.
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label
        Private mAutoSizeMode As LabelAutoSizeMode
        Private mBorderStyle As BorderStyles

        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub(s, e) MostraAspetto()
        End Sub

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return mAutoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                mAutoSizeMode = value
                AutoSize = value <> LabelAutoSizeMode.None
            End Set
        End Property

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return mBorderStyle
            End Get
            Set(value As BorderStyles)
                mBorderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.Default OrElse value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Private Sub MostraAspetto()
            Appearance.ApplyTo(Me)
            ' Only the horizontal alignment is read. TextOptions.VAlignment and WordWrap are
            ' ignored, so text stays vertically centred here, while DevExpress honours both when
            ' they are set.
            Select Case Appearance.TextOptions.Allineamento(HorizontalAlignment.Left)
                Case HorizontalAlignment.Center : TextAlign = ContentAlignment.MiddleCenter
                Case HorizontalAlignment.Right : TextAlign = ContentAlignment.MiddleRight
                Case Else : TextAlign = ContentAlignment.MiddleLeft
            End Select
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button
        Private mToolTip As String

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New ImageOptions

        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
            AddHandler ImageOptions.Changed, Sub(s, e) MostraImmagine()
        End Sub

        Public Property ToolTip As String
            Get
                Return mToolTip
            End Get
            Set(value As String)
                mToolTip = value
                Suggerimenti.Imposta(Me, value)
            End Set
        End Property

        Private Sub MostraImmagine()
            Image = ImageOptions.Image
            ImageAlign = ContentAlignment.MiddleLeft
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private mBorderStyle As BorderStyles

        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return mBorderStyle
            End Get
            Set(value As BorderStyles)
                mBorderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraFolderBrowserDialog
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property SelectedPath As String
    End Class

    Public Class XtraSaveFileDialog
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property FileName As String
    End Class

    ''' <summary>Conditional formats of grid rules (GridFormatRule.Rule): the look and the condition as set.</summary>
    Public MustInherit Class FormatConditionRuleBase
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class FormatConditionRuleValue
        Inherits FormatConditionRuleBase
        Public Property Condition As FormatCondition
        ''' <summary>
        ''' Condition and Expression are only stored in this stub. DevExpress evaluates them to
        ''' decide which grid cells get the rule's Appearance.
        ''' </summary>
        Public Property Expression As String
    End Class

    Public Class FormatConditionRuleExpression
        Inherits FormatConditionRuleBase
        Public Property Expression As String
    End Class

End Namespace
