' Stand-in for DevExpress's CheckEdit, RadioGroup, PictureEdit, ProgressBarControl and TrackBarControl, on the
' Windows Forms CheckBox, RadioButtons in a FlowLayoutPanel, PictureBox, a painted bar and TrackBar.
Imports System.IO
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>A CheckBox whose Text is Properties.Caption; CheckedChanged is not raised while the designer loads it.</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Private mToolTip As String

        Public ReadOnly Property Properties As New RepositoryItemCheckEdit

        Public Sub New()
            Properties.Owner = Me
            AddHandler Properties.Changed, Sub(s, e) Properties.Appearance.ApplyTo(Me)
        End Sub

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso CBool(value)
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return mToolTip
            End Get
            Set(value As String)
                mToolTip = value
                Suggerimenti.Imposta(Me, value)
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Not Properties.IsLoading Then MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    ''' <summary>One RadioButton per Properties.Items entry; SelectedIndex and EditValue (the item's Value) follow
    ''' the checked one. Items flow left to right (ItemsLayout Flow, or when the group is too low for a column).</summary>
    Public Class RadioGroup
        Inherits FlowLayoutPanel
        Private mIndice As Integer = -1

        Public Event SelectedIndexChanged As EventHandler
        Public Event EditValueChanged As EventHandler

        Public ReadOnly Property Properties As New RepositoryItemRadioGroup

        Public Sub New()
            Properties.Owner = Me
            AddHandler Properties.Changed, Sub(s, e) ApplyProperties()
            AddHandler Properties.Items.Changed, Sub(s, e) CreaVoci()
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Return mIndice
            End Get
            Set(value As Integer)
                If value = mIndice Then Return
                If value >= 0 AndAlso value < Controls.Count Then
                    CType(Controls(value), RadioButton).Checked = True
                Else
                    For Each rb As RadioButton In Controls
                        rb.Checked = False
                    Next
                    Seleziona(-1)
                End If
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return If(mIndice >= 0, Properties.Items(mIndice).Value, Nothing)
            End Get
            Set(value As Object)
                SelectedIndex = Properties.Items.ToList().FindIndex(Function(i) Object.Equals(i.Value, value))
            End Set
        End Property

        Private Sub Seleziona(indice As Integer)
            mIndice = indice
            If Properties.IsLoading Then Return
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub CreaVoci()
            Controls.Clear()
            If mIndice < 0 Then mIndice = Properties.Items.ToList().FindIndex(Function(i) i.Value Is Nothing) ' EditValue Nothing picks the item whose Value is Nothing
            For i = 0 To Properties.Items.Count - 1
                Dim indice = i
                Dim rb As New RadioButton With {.Text = Properties.Items(i).Description, .AutoSize = True, .Checked = (i = mIndice)}
                AddHandler rb.CheckedChanged, Sub(s, e) If rb.Checked AndAlso indice <> mIndice Then Seleziona(indice)
                Controls.Add(rb)
            Next
            ApplyProperties()
        End Sub

        Private Sub ApplyProperties()
            Properties.Appearance.ApplyTo(Me)
            Dim colonna = Properties.ItemsLayout <> RadioGroupItemsLayout.Flow AndAlso Height >= Properties.Items.Count * 24
            FlowDirection = If(colonna, FlowDirection.TopDown, FlowDirection.LeftToRight)
        End Sub

        Protected Overrides Sub OnResize(eventargs As EventArgs)
            MyBase.OnResize(eventargs)
            ApplyProperties()
        End Sub
    End Class

    ''' <summary>A PictureBox whose EditValue is an Image or the bytes of one.</summary>
    Public Class PictureEdit
        Inherits PictureBox
        Private mValore As Object

        Public Event EditValueChanged As EventHandler

        Public ReadOnly Property Properties As New RepositoryItemPictureEdit

        Public Sub New()
            Properties.Owner = Me
            AddHandler Properties.Changed, Sub(s, e) Properties.Appearance.ApplyTo(Me)
        End Sub

        Public Property EditValue As Object
            Get
                Return mValore
            End Get
            Set(value As Object)
                mValore = value
                If TypeOf value Is Byte() Then
                    Image = Image.FromStream(New MemoryStream(CType(value, Byte())))
                Else
                    Image = TryCast(value, Image)
                End If
                If Not Properties.IsLoading Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ''' <summary>A bar painted from EditValue within Properties.Minimum..Maximum; PerformStep adds Properties.Step.</summary>
    Public Class ProgressBarControl
        Inherits Control
        Private mPosizione As Integer

        Public ReadOnly Property Properties As New RepositoryItemProgressBar

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property EditValue As Object
            Get
                Return mPosizione
            End Get
            Set(value As Object)
                mPosizione = Math.Max(Properties.Minimum, Math.Min(Properties.Maximum, CInt(value)))
                Invalidate()
            End Set
        End Property

        Public Sub PerformStep()
            EditValue = mPosizione + Properties.Step
        End Sub

        ''' <summary>
        ''' Only the filled bar and the border are painted here. DevExpress can also draw the
        ''' position as text when Properties.ShowTitle is set, and this stub never does.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim r = ClientRectangle
            e.Graphics.Clear(SystemColors.Window)
            Dim ampiezza = Properties.Maximum - Properties.Minimum
            If ampiezza > 0 Then
                Dim pieno = CInt((r.Width - 2) * (Math.Min(mPosizione, Properties.Maximum) - Properties.Minimum) / ampiezza)
                e.Graphics.FillRectangle(SystemBrushes.Highlight, 1, 1, Math.Max(0, pieno), r.Height - 2)
            End If
            ControlPaint.DrawBorder(e.Graphics, r, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub
    End Class

    ''' <summary>A TrackBar with Properties.Minimum; EditValue is its Value.</summary>
    Public Class TrackBarControl
        Inherits TrackBar

        Public ReadOnly Property Properties As New RepositoryItemTrackBar

        Public Sub New()
            Properties.Owner = Me
            ' Only Properties.Minimum is copied to the TrackBar here. Properties.Maximum, which
            ' sets the upper end of the range in DevExpress, does not reach it.
            AddHandler Properties.Changed, Sub(s, e) Minimum = Properties.Minimum
        End Sub

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Me.Value = CInt(value)
            End Set
        End Property
    End Class

End Namespace
