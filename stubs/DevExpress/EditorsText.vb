' Stand-in for DevExpress's text-based editors (TextEdit, ButtonEdit, MemoEdit, CalcEdit, SpinEdit, DateEdit,
' ComboBoxEdit): each is a UserControl that holds the Windows Forms control the user types in (TextBox,
' DateTimePicker, ComboBox), passes on its keys and clicks, and raises EditValueChanged on every change.
Imports System.Globalization
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Friend Module Suggerimenti
        Private ReadOnly mToolTip As New ToolTip

        Friend Sub Imposta(c As Control, testo As String)
            mToolTip.SetToolTip(c, testo)
        End Sub
    End Module

    ''' <summary>Base of the editors: applies Properties (appearance, focused appearance) to the inner control.</summary>
    Public MustInherit Class BaseEdit
        Inherits UserControl
        Protected ReadOnly Inner As Control
        Private ReadOnly mProperties As RepositoryItem
        Private mToolTip As String
        Private mInModifica As Boolean

        Public Event EditValueChanged As EventHandler

        Protected Sub New(proprieta As RepositoryItem, interno As Control)
            mProperties = proprieta
            proprieta.Owner = Me
            Inner = interno
            Inner.Dock = DockStyle.Fill
            Controls.Add(Inner)
            AddHandler proprieta.Changed, Sub(s, e) ApplyProperties()
            AddHandler Inner.KeyDown, AddressOf InnerKeyDown
            AddHandler Inner.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler Inner.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler Inner.Click, Sub(s, e) OnClick(e)
            AddHandler Inner.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Inner.TextChanged, Sub(s, e) OnTextChanged(e)
        End Sub

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return mProperties
            End Get
        End Property

        Public Property EnterMoveNextControl As Boolean

        Public Property ToolTip As String
            Get
                Return mToolTip
            End Get
            Set(value As String)
                mToolTip = value
                Suggerimenti.Imposta(Inner, value)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                If Inner Is Nothing Then Return MyBase.Text
                Return Inner.Text
            End Get
            Set(value As String)
                If Inner Is Nothing Then MyBase.Text = value Else Inner.Text = value
            End Set
        End Property

        Public Overridable Property EditValue As Object
            Get
                ' EditValue is always the text in this stub. A number or date assigned to it comes
                ' back as a String, and Nothing or DBNull comes back as "". DevExpress keeps the
                ' object that was assigned.
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
            End Set
        End Property

        Public Shadows Function Focus() As Boolean
            Return Inner.Focus()
        End Function

        ''' <summary>True while the focus is in the editor.</summary>
        Protected ReadOnly Property InModifica As Boolean
            Get
                Return mInModifica
            End Get
        End Property

        Protected Sub RaiseEditValueChanged()
            If Not mProperties.IsLoading Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Shows the Properties on the inner control; derived editors add their own settings.</summary>
        Protected Overridable Sub ApplyProperties()
            MostraAspetto(mInModifica)
        End Sub

        Private Sub MostraAspetto(aFuoco As Boolean)
            Inner.ResetFont()
            Inner.ResetForeColor()
            Inner.ResetBackColor()
            mProperties.Appearance.ApplyTo(Inner)
            If aFuoco Then mProperties.AppearanceFocused.ApplyTo(Inner)
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            mInModifica = True
            MyBase.OnEnter(e)
            MostraAspetto(True)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            mInModifica = False
            MyBase.OnLeave(e)
            MostraAspetto(False)
        End Sub

        Private Sub InnerKeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Not e.Handled Then
                e.SuppressKeyPress = True
                Dim f = FindForm()
                If f IsNot Nothing Then f.SelectNextControl(Me, True, True, True, True)
            End If
        End Sub
    End Class

    Public Class TextEdit
        Inherits BaseEdit

        Public Sub New()
            Me.New(New RepositoryItemTextEdit, New TextBox With {.AutoSize = False})
        End Sub

        Protected Sub New(proprieta As RepositoryItemTextEdit, interno As Control)
            MyBase.New(proprieta, interno)
            AddHandler interno.TextChanged, Sub(s, e) OnInnerTextChanged()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return Properties.ReadOnly
            End Get
            Set(value As Boolean)
                Properties.ReadOnly = value
            End Set
        End Property

        ''' <summary>Alignment of the text when Appearance.TextOptions.HAlignment is Default.</summary>
        Protected Overridable ReadOnly Property AllineamentoPredefinito As HorizontalAlignment
            Get
                Return HorizontalAlignment.Left
            End Get
        End Property

        Protected Overridable Sub OnInnerTextChanged()
            RaiseEditValueChanged()
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim tb = TryCast(Inner, TextBox)
            If tb Is Nothing Then Return
            tb.ReadOnly = Properties.ReadOnly
            tb.PasswordChar = Properties.PasswordChar
            ' A MaxLength of 0 caps the text at 32767 characters here, while in DevExpress 0 means
            ' no limit.
            tb.MaxLength = If(Properties.MaxLength > 0, Properties.MaxLength, 32767)
            tb.HideSelection = Properties.HideSelection
            ' Every BorderStyles value except NoBorder draws the same 3D border here. DevExpress
            ' gives Simple, Flat, HotFlat, UltraFlat, Style3D and Office2003 their own looks.
            tb.BorderStyle = If(Properties.BorderStyle = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.Fixed3D)
            tb.TextAlign = Properties.Appearance.TextOptions.Allineamento(AllineamentoPredefinito)
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            MyBase.New(New RepositoryItemMemoEdit, New TextBox With {.Multiline = True, .AcceptsReturn = True, .ScrollBars = ScrollBars.Vertical})
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    ''' <summary>A text box with the Properties.Buttons at its right; a click raises ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly mPulsanti As New List(Of Button)

        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            Me.New(New RepositoryItemButtonEdit, New TextBox With {.AutoSize = False})
        End Sub

        Protected Sub New(proprieta As RepositoryItemButtonEdit, interno As Control)
            MyBase.New(proprieta, interno)
            AddHandler proprieta.Buttons.Changed, Sub(s, e) CreaPulsanti()
            CreaPulsanti()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        ''' <summary>The buttons shown; editors whose inner control has its own drop-down show none.</summary>
        Protected Overridable Function PulsantiMostrati() As IEnumerable(Of EditorButton)
            Return Properties.Buttons
        End Function

        Private Sub CreaPulsanti()
            For Each b In mPulsanti
                Controls.Remove(b)
                b.Dispose()
            Next
            mPulsanti.Clear()
            For Each eb In PulsantiMostrati()
                Dim pulsante = eb
                Dim b As New Button With {.Text = eb.Testo, .Dock = DockStyle.Right, .Width = 22, .TabStop = False, .Padding = Padding.Empty}
                AddHandler b.Click, Sub(s, e) OnButtonPressed(pulsante)
                Controls.Add(b)
                mPulsanti.Add(b)
            Next
            Inner.BringToFront()
        End Sub

        Protected Overridable Sub OnButtonPressed(button As EditorButton)
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(button))
        End Sub
    End Class

    ''' <summary>Base of CalcEdit and SpinEdit: Value is a Decimal read from what the user types; when not focused the
    ''' value is shown with the mask (UseMaskAsDisplayFormat) or DisplayFormat, when focused with EditFormat.</summary>
    Public MustInherit Class BaseNumericEdit
        Inherits ButtonEdit
        Private mValue As Decimal
        Private mAggiorna As Boolean

        Protected Sub New(proprieta As RepositoryItemButtonEdit)
            MyBase.New(proprieta, New TextBox With {.AutoSize = False})
            MostraValore()
        End Sub

        Public Property Value As Decimal
            Get
                Return mValue
            End Get
            Set(value As Decimal)
                Dim cambiato = value <> mValue
                mValue = value
                MostraValore()
                If cambiato Then RaiseEditValueChanged()
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                Me.Value = If(value Is Nothing OrElse IsDBNull(value), 0D, CDec(value))
            End Set
        End Property

        Protected Overrides ReadOnly Property AllineamentoPredefinito As HorizontalAlignment
            Get
                Return HorizontalAlignment.Right
            End Get
        End Property

        Private ReadOnly Property Maschera As String
            Get
                Dim m = Properties.MaskSettings.Valore("mask")
                Return If(m IsNot Nothing, m.ToString(), Properties.Mask.EditMask)
            End Get
        End Property

        ''' <summary>Decimals the value keeps when typed: those of the mask ("n0", "c2"), or 0 for whole numbers.</summary>
        Protected Overridable ReadOnly Property Decimali As Integer
            Get
                Dim m = Maschera
                Dim n As Integer
                If m.Length > 1 AndAlso Integer.TryParse(m.Substring(1), n) Then Return n
                Return -1
            End Get
        End Property

        Private Function Formatta(formato As String) As String
            If formato <> "" Then
                Try
                    Return mValue.ToString(formato, CultureInfo.CurrentCulture)
                Catch ex As FormatException
                End Try
            End If
            Return mValue.ToString("0.############", CultureInfo.CurrentCulture)
        End Function

        Private Sub MostraValore()
            Dim formato As String
            If InModifica Then
                formato = Properties.EditFormat.FormatString
            ElseIf Properties.Mask.UseMaskAsDisplayFormat AndAlso Maschera <> "" Then
                formato = Maschera
            Else
                formato = Properties.DisplayFormat.FormatString
            End If
            mAggiorna = True
            Inner.Text = Formatta(formato)
            mAggiorna = False
        End Sub

        ''' <summary>The value of the typed text (empty is 0), rounded as the mask allows and kept within the limits.</summary>
        Private Function LeggiTesto(ByRef v As Decimal) As Boolean
            Dim t = Inner.Text.Trim()
            If t = "" Then
                v = 0D
            ElseIf Not Decimal.TryParse(t, NumberStyles.Any, CultureInfo.CurrentCulture, v) Then
                Return False
            End If
            If Decimali >= 0 Then v = Math.Round(v, Decimali)
            v = Limita(v)
            Return True
        End Function

        Protected Overridable Function Limita(v As Decimal) As Decimal
            Return v
        End Function

        Protected Overrides Sub OnInnerTextChanged()
            If mAggiorna Then Return
            Dim v As Decimal
            If LeggiTesto(v) AndAlso v <> mValue Then
                mValue = v
                RaiseEditValueChanged()
            End If
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            MostraValore()
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            MostraValore()
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            MostraValore()
        End Sub
    End Class

    ''' <summary>A number typed by the user (the calculator drop-down is not offered).</summary>
    Public Class CalcEdit
        Inherits BaseNumericEdit

        Public Sub New()
            MyBase.New(New RepositoryItemCalcEdit)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemCalcEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCalcEdit)
            End Get
        End Property

        Protected Overrides Function PulsantiMostrati() As IEnumerable(Of EditorButton)
            Return New EditorButton() {}
        End Function
    End Class

    ''' <summary>A number typed, or stepped by Properties.Increment with the arrows at its right or the Up/Down keys,
    ''' within MinValue..MaxValue.</summary>
    Public Class SpinEdit
        Inherits BaseNumericEdit

        Public Sub New()
            MyBase.New(New RepositoryItemSpinEdit)
            Dim colonna As New Panel With {.Dock = DockStyle.Right, .Width = 15}
            Dim su As New Freccia(ScrollButton.Up), giu As New Freccia(ScrollButton.Down)
            su.Dock = DockStyle.Top
            giu.Dock = DockStyle.Fill
            colonna.Controls.Add(giu)
            colonna.Controls.Add(su)
            AddHandler colonna.Resize, Sub(s, e) su.Height = colonna.Height \ 2
            ' Each press of an arrow steps once. Holding it down does not repeat the step, unlike
            ' the spin buttons of DevExpress.
            AddHandler su.MouseDown, Sub(s, e) Passo(1)
            AddHandler giu.MouseDown, Sub(s, e) Passo(-1)
            Controls.Add(colonna)
            Inner.BringToFront()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Protected Overrides Function PulsantiMostrati() As IEnumerable(Of EditorButton)
            Return New EditorButton() {}
        End Function

        Protected Overrides ReadOnly Property Decimali As Integer
            Get
                Return If(Properties.IsFloatValue, MyBase.Decimali, 0)
            End Get
        End Property

        Protected Overrides Function Limita(v As Decimal) As Decimal
            If Properties.MinValue = 0D AndAlso Properties.MaxValue = 0D Then Return v
            Return Math.Min(Math.Max(v, Properties.MinValue), Properties.MaxValue)
        End Function

        Private Sub Passo(verso As Integer)
            If Not Properties.ReadOnly Then Value = Limita(Value + verso * Properties.Increment)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down Then
                Passo(If(e.KeyCode = Keys.Up, 1, -1))
                e.Handled = True
            End If
        End Sub

        ''' <summary>A spin arrow.</summary>
        Private Class Freccia
            Inherits Control
            Private ReadOnly mVerso As ScrollButton

            Public Sub New(verso As ScrollButton)
                mVerso = verso
                SetStyle(ControlStyles.Selectable, False)
            End Sub

            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                ControlPaint.DrawScrollButton(e.Graphics, ClientRectangle, mVerso, If(Enabled, ButtonState.Normal, ButtonState.Inactive))
            End Sub
        End Class
    End Class

    ''' <summary>A date picked in a DateTimePicker; DateTime and EditValue give the Date.</summary>
    Public Class DateEdit
        Inherits ButtonEdit

        Public Sub New()
            MyBase.New(New RepositoryItemDateEdit, New DateTimePicker With {.Format = DateTimePickerFormat.Short})
            AddHandler Picker.ValueChanged, Sub(s, e) RaiseEditValueChanged()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Private ReadOnly Property Picker As DateTimePicker
            Get
                Return CType(Inner, DateTimePicker)
            End Get
        End Property

        Public Property DateTime As Date
            Get
                Return Picker.Value
            End Get
            Set(value As Date)
                If value < Picker.MinDate Then value = Picker.MinDate
                If value > Picker.MaxDate Then value = Picker.MaxDate
                Picker.Value = value
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return Picker.Value
            End Get
            Set(value As Object)
                ' Nothing or DBNull is ignored here, so the previous date stays and EditValue
                ' never returns Nothing. DevExpress accepts a null EditValue and shows an empty
                ' date.
                If value IsNot Nothing AndAlso Not IsDBNull(value) Then DateTime = CDate(value)
            End Set
        End Property

        Protected Overrides Function PulsantiMostrati() As IEnumerable(Of EditorButton)
            Return New EditorButton() {}
        End Function

        Protected Overrides Sub OnInnerTextChanged()
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            ' ReadOnly disables the picker here, so it is greyed out and cannot take the focus. A
            ' read-only DevExpress editor stays enabled and only refuses edits.
            Picker.Enabled = Not Properties.ReadOnly
        End Sub
    End Class

    ''' <summary>A ComboBox over Properties.Items; DisableTextEditor makes it a drop-down list.</summary>
    Public Class ComboBoxEdit
        Inherits ButtonEdit

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            MyBase.New(New RepositoryItemComboBox, New ComboBox)
            AddHandler Properties.Items.Changed, Sub(s, e) CaricaVoci()
            AddHandler Lista.SelectedIndexChanged, Sub(s, e) If Not Properties.IsLoading Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Private ReadOnly Property Lista As ComboBox
            Get
                Return CType(Inner, ComboBox)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return Lista.SelectedIndex
            End Get
            Set(value As Integer)
                Lista.SelectedIndex = value
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return If(Lista.SelectedIndex >= 0, Lista.SelectedItem, Lista.Text)
            End Get
            Set(value As Object)
                Dim i = Properties.Items.IndexOf(value)
                ' In DropDownList mode, a value that is not among the Items clears the selection
                ' here. DevExpress still shows an EditValue that is not in Items.
                If i >= 0 OrElse Lista.DropDownStyle = ComboBoxStyle.DropDownList Then Lista.SelectedIndex = i Else Lista.Text = CStr(value)
            End Set
        End Property

        Private Sub CaricaVoci()
            Lista.BeginUpdate()
            Lista.Items.Clear()
            Lista.Items.AddRange(Properties.Items.ToArray())
            Lista.EndUpdate()
        End Sub

        Protected Overrides Function PulsantiMostrati() As IEnumerable(Of EditorButton)
            Return New EditorButton() {}
        End Function

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            ' HideTextEditor gets an editable drop-down here, like Standard. In DevExpress it
            ' hides the text editor.
            Lista.DropDownStyle = If(Properties.TextEditStyle = TextEditStyles.DisableTextEditor, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            Lista.Enabled = Not Properties.ReadOnly
        End Sub
    End Class

End Namespace
