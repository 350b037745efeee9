' Stand-in for the Infragistics WinForms controls, written from this project's callers.
' Namespaces Infragistics.Win.UltraWinEditors and Infragistics.Win.UltraWinMaskedEdit: text, combo,
' check, option-set, picture and masked editors on WinForms controls.

Namespace Infragistics.Win.UltraWinEditors

    ''' <summary>Which spin button was pressed. Next/NextItem and Previous/PreviousItem are the same button.</summary>
    Public Enum SpinButtonItem
        NextItem = 0
        PreviousItem = 1
        [Next] = NextItem
        Previous = PreviousItem
    End Enum

    Public Class SpinButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(buttonType As SpinButtonItem)
            Me.ButtonType = buttonType
        End Sub
        Public ReadOnly Property ButtonType As SpinButtonItem
    End Class

    Public Delegate Sub SpinButtonClickEventHandler(sender As Object, e As SpinButtonClickEventArgs)

    Public Class EditorButtonBase
        Public Property ButtonStyle As UIElementButtonStyle
    End Class

    ''' <summary>An up/down pair placed among an editor's ButtonsRight.</summary>
    Public Class SpinEditorButton
        Inherits EditorButtonBase
        Public Sub New()
        End Sub
    End Class

    Public Class EditorButtonsCollection
        Implements IEnumerable
        Private ReadOnly _list As New List(Of EditorButtonBase)()
        Friend Event Changed As EventHandler

        Public Function Add(button As EditorButtonBase) As EditorButtonBase
            _list.Add(button)
            RaiseEvent Changed(Me, EventArgs.Empty)
            Return button
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As EditorButtonBase
            Get
                Return _list(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    ''' <summary>A TextBox; ValueChanged follows TextChanged; Text is readable from any thread.</summary>
    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        Private _text As String = ""

        Public Event ValueChanged As EventHandler

        Public Property Appearance As New Appearance()
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property UseOsThemes As DefaultableBoolean

        Public Overrides Property Text As String
            Get
                If InvokeRequired Then Return _text
                Return MyBase.Text
            End Get
            Set(value As String)
                If InvokeRequired AndAlso IsHandleCreated Then
                    _text = value
                    BeginInvoke(New Action(Sub() MyBase.Text = value))
                Else
                    MyBase.Text = value
                End If
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            _text = MyBase.Text
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A ComboBox whose entries are ValueListItems. Value is the selected item's DataValue (on a
    ''' DropDown-style combo with no matching item, the typed text); setting Text or Value selects
    ''' the matching item. ValueChanged fires on every selection change, by user, code or binding.
    ''' </summary>
    Public Class UltraComboEditor
        Inherits ComboBox
        Implements ISupportInitialize

        Private ReadOnly _valueList As New ValueList()
        Private _style As Infragistics.Win.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Private _selIndex As Integer = -1
        Private _text As String = ""
        Private _syncing As Boolean
        Private _raisedText As String = ""
        Private _inSelectionChange As Boolean

        Public Event ValueChanged As EventHandler
        Public Event SelectionChanged As EventHandler

        Public Sub New()
            AddHandler _valueList.ValueListItems.Changed, AddressOf ItemsChanged
        End Sub

        Public Property Appearance As New Appearance()
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property SyncWithCurrencyManager As Boolean = True

        Public Shadows ReadOnly Property Items As ValueListItemsCollection
            Get
                Return _valueList.ValueListItems
            End Get
        End Property

        Public Shadows Property DropDownStyle As Infragistics.Win.DropDownStyle
            Get
                Return _style
            End Get
            Set(value As Infragistics.Win.DropDownStyle)
                _style = value
                MyBase.DropDownStyle = If(value = Infragistics.Win.DropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Private ReadOnly Property IsEditable As Boolean
            Get
                Return _style <> Infragistics.Win.DropDownStyle.DropDownList
            End Get
        End Property

        Private Sub ItemsChanged(sender As Object, e As EventArgs)
            Dim sel As Object = MyBase.SelectedItem
            Dim txt As String = MyBase.Text
            _syncing = True
            Try
                MyBase.Items.Clear()
                For Each it As ValueListItem In _valueList.ValueListItems
                    MyBase.Items.Add(it)
                Next
            Finally
                _syncing = False
            End Try
            If sel IsNot Nothing AndAlso MyBase.Items.Contains(sel) Then
                MyBase.SelectedItem = sel
            ElseIf IsEditable AndAlso txt <> "" Then
                MyBase.Text = txt
            End If
            SyncState()
        End Sub

        Private Sub SyncState()
            _selIndex = MyBase.SelectedIndex
            _text = MyBase.Text
        End Sub

        Private Function FindByText(text As String) As Integer
            If text Is Nothing Then Return -1
            For i As Integer = 0 To _valueList.ValueListItems.Count - 1
                If String.Equals(_valueList.ValueListItems(i).DisplayText, text, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull Then Return b Is Nothing OrElse TypeOf b Is DBNull
            If b Is Nothing OrElse TypeOf b Is DBNull Then Return False
            If a.Equals(b) Then Return True
            Return String.Equals(a.ToString(), b.ToString(), StringComparison.OrdinalIgnoreCase)
        End Function

        Private Function FindByValue(value As Object) As Integer
            For i As Integer = 0 To _valueList.ValueListItems.Count - 1
                If SameValue(_valueList.ValueListItems(i).DataValue, value) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>Selected item's DataValue; on an editable combo without a selected item, the text.</summary>
        Public Property Value As Object
            Get
                Dim i As Integer = SelectedIndex
                Dim items As ValueListItemsCollection = _valueList.ValueListItems
                If i >= 0 AndAlso i < items.Count Then Return items(i).DataValue
                Dim t As String = Text
                If IsEditable AndAlso t <> "" Then Return t
                Return Nothing
            End Get
            Set(value As Object)
                Dim i As Integer = FindByValue(value)
                If i >= 0 Then
                    MyBase.SelectedIndex = i
                ElseIf IsEditable AndAlso value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then
                    MyBase.SelectedIndex = -1
                    MyBase.Text = value.ToString()
                Else
                    MyBase.SelectedIndex = -1
                    If IsEditable Then MyBase.Text = ""
                End If
                SyncState()
            End Set
        End Property

        ''' <summary>Readable from any thread; setting it selects the item with that DisplayText.</summary>
        Public Overrides Property Text As String
            Get
                If InvokeRequired Then Return _text
                Return MyBase.Text
            End Get
            Set(value As String)
                Dim i As Integer = FindByText(value)
                If i >= 0 Then
                    If MyBase.SelectedIndex <> i Then MyBase.SelectedIndex = i
                    If IsEditable AndAlso MyBase.Text <> value Then MyBase.Text = value
                ElseIf IsEditable Then
                    If MyBase.SelectedIndex <> -1 Then MyBase.SelectedIndex = -1
                    MyBase.Text = value
                Else
                    If MyBase.SelectedIndex <> -1 Then MyBase.SelectedIndex = -1
                End If
                SyncState()
            End Set
        End Property

        Public Shadows Property SelectedItem As ValueListItem
            Get
                Dim i As Integer = SelectedIndex
                If i >= 0 AndAlso i < _valueList.ValueListItems.Count Then Return _valueList.ValueListItems(i)
                Return Nothing
            End Get
            Set(value As ValueListItem)
                MyBase.SelectedIndex = If(value Is Nothing, -1, _valueList.ValueListItems.IndexOf(value))
                SyncState()
            End Set
        End Property

        Public Overrides Property SelectedIndex As Integer
            Get
                If InvokeRequired Then Return _selIndex
                Return MyBase.SelectedIndex
            End Get
            Set(value As Integer)
                MyBase.SelectedIndex = value
                SyncState()
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            SyncState()
            MyBase.OnSelectedIndexChanged(e)
            If _syncing Then Return
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
            ' A list-only ComboBox may change its text without TextChanged; Binding("Text") needs it.
            If MyBase.Text <> _raisedText Then
                _inSelectionChange = True
                Try
                    OnTextChanged(EventArgs.Empty)
                Finally
                    _inSelectionChange = False
                End Try
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            Dim before As Integer = _selIndex
            SyncState()
            _raisedText = _text
            MyBase.OnTextChanged(e)
            If _syncing OrElse _inSelectionChange Then Return
            ' Free text on an editable combo is its value; a selection change already raised ValueChanged.
            If IsEditable AndAlso _selIndex = -1 AndAlso before = -1 Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A CheckBox (Checked, CheckState and CheckedChanged are the WinForms ones).</summary>
    Public Class UltraCheckEditor
        Inherits CheckBox

        Public Property Appearance As New Appearance()
        Public Property GlyphStyle As GlyphStyle
        Public Property UseOsThemes As DefaultableBoolean
        Public Property BackColorInternal As Color
    End Class

    ''' <summary>A panel of radio buttons, one per item; CheckedIndex is the checked one (-1: none).</summary>
    Public Class UltraOptionSet
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _valueList As New ValueList()
        Private _checkedIndex As Integer = -1
        Private _itemSpacingVertical As Integer
        Private _building As Boolean

        Public Event ValueChanged As EventHandler
        Public Event CheckedIndexChanged As EventHandler

        Public Sub New()
            AddHandler _valueList.ValueListItems.Changed, Sub(s, e) BuildButtons()
        End Sub

        Public Property Appearance As New Appearance()
        Public Property GlyphStyle As GlyphStyle
        Public Property UseOsThemes As DefaultableBoolean
        Public Property TextIndentation As Integer
        Public Shadows Property BorderStyle As UIElementBorderStyle

        Public Property ItemSpacingVertical As Integer
            Get
                Return _itemSpacingVertical
            End Get
            Set(value As Integer)
                _itemSpacingVertical = value
                BuildButtons()
            End Set
        End Property

        Public ReadOnly Property Items As ValueListItemsCollection
            Get
                Return _valueList.ValueListItems
            End Get
        End Property

        Private Sub BuildButtons()
            _building = True
            Try
                For Each c As Control In New List(Of Control)(Controls.Cast(Of Control)())
                    Controls.Remove(c)
                    c.Dispose()
                Next
                Dim y As Integer = 0
                For i As Integer = 0 To _valueList.ValueListItems.Count - 1
                    Dim rb As New RadioButton()
                    rb.Text = _valueList.ValueListItems(i).DisplayText
                    rb.AutoSize = True
                    rb.Location = New Point(0, y)
                    rb.Tag = i
                    rb.Checked = (i = _checkedIndex)
                    AddHandler rb.CheckedChanged, AddressOf RadioChanged
                    Controls.Add(rb)
                    y += rb.PreferredSize.Height + _itemSpacingVertical
                Next
            Finally
                _building = False
            End Try
        End Sub

        Private Sub RadioChanged(sender As Object, e As EventArgs)
            If _building Then Return
            Dim rb As RadioButton = CType(sender, RadioButton)
            If rb.Checked Then SetChecked(CInt(rb.Tag))
        End Sub

        Private Sub SetChecked(index As Integer)
            If index = _checkedIndex Then Return
            _checkedIndex = index
            RaiseEvent CheckedIndexChanged(Me, EventArgs.Empty)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Backed by a field, so it can be read from any thread.</summary>
        Public Property CheckedIndex As Integer
            Get
                Return _checkedIndex
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= _valueList.ValueListItems.Count Then value = If(_valueList.ValueListItems.Count = 0, value, -1)
                _building = True
                Try
                    For Each c As Control In Controls
                        Dim rb As RadioButton = TryCast(c, RadioButton)
                        If rb IsNot Nothing Then rb.Checked = (CInt(rb.Tag) = value)
                    Next
                Finally
                    _building = False
                End Try
                SetChecked(value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A PictureBox.</summary>
    Public Class UltraPictureBox
        Inherits PictureBox

        Public Property BorderShadowColor As Color
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinMaskedEdit

    Public Enum EditAsType
        UseSpecifiedMask
        [String]
        [Integer]
        Int32
        [Double]
        [Date]
    End Enum

    ''' <summary>
    ''' A TextBox with optional spin buttons on the right. With SpinButtonDisplayStyle.OnRight the
    ''' buttons step the number by one within MinValue..MaxValue; with a SpinEditorButton in
    ''' ButtonsRight they raise EditorSpinButtonClick and the caller steps. An all-"n" InputMask
    ''' accepts digits only, up to the mask's length.
    ''' </summary>
    Public Class UltraMaskedEdit
        Inherits Control

        Private ReadOnly _box As New TextBox()
        Private ReadOnly _spin As New Panel()
        Private ReadOnly _buttonsRight As New UltraWinEditors.EditorButtonsCollection()
        Private _spinStyle As SpinButtonDisplayStyle = SpinButtonDisplayStyle.None
        Private _inputMask As String = ""
        Private _text As String = ""

        Public Event ValueChanged As EventHandler
        Public Event EditorSpinButtonClick As UltraWinEditors.SpinButtonClickEventHandler

        Public Sub New()
            _box.Dock = DockStyle.Fill
            _spin.Dock = DockStyle.Right
            _spin.Width = 16
            _spin.Visible = False
            AddHandler _spin.Paint,
                Sub(s, e)
                    Dim h As Integer = _spin.Height \ 2
                    ControlPaint.DrawScrollButton(e.Graphics, New Rectangle(0, 0, _spin.Width, h), ScrollButton.Up, ButtonState.Normal)
                    ControlPaint.DrawScrollButton(e.Graphics, New Rectangle(0, h, _spin.Width, _spin.Height - h), ScrollButton.Down, ButtonState.Normal)
                End Sub
            ' The buttons are part of the editor: pressing one focuses it, so that leaving it validates (bindings write).
            AddHandler _spin.MouseDown,
                Sub(s, e)
                    If e.Button <> MouseButtons.Left Then Return
                    _box.Focus()
                    Spin(If(e.Y < _spin.Height \ 2, UltraWinEditors.SpinButtonItem.NextItem, UltraWinEditors.SpinButtonItem.PreviousItem))
                End Sub
            AddHandler _spin.Resize, Sub(s, e) _spin.Invalidate()
            Controls.Add(_box)
            Controls.Add(_spin)
            AddHandler _box.TextChanged, AddressOf BoxTextChanged
            AddHandler _box.KeyPress, AddressOf BoxKeyPress
            AddHandler _buttonsRight.Changed, Sub(s, e) UpdateSpin()
            Size = New Size(100, 22)
        End Sub

        Public Property Appearance As New Appearance()
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property SpinButtonStyle As UIElementButtonStyle
        Public Property EditAs As EditAsType
        Public Property PromptChar As Char = "_"c
        Public Property MinValue As Object
        Public Property MaxValue As Object

        Public ReadOnly Property ButtonsRight As UltraWinEditors.EditorButtonsCollection
            Get
                Return _buttonsRight
            End Get
        End Property

        Public Property SpinButtonDisplayStyle As SpinButtonDisplayStyle
            Get
                Return _spinStyle
            End Get
            Set(value As SpinButtonDisplayStyle)
                _spinStyle = value
                UpdateSpin()
            End Set
        End Property

        Public Property InputMask As String
            Get
                Return _inputMask
            End Get
            Set(value As String)
                _inputMask = If(value, "")
                _box.MaxLength = If(IsDigitMask, _inputMask.Length, 32767)
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _box.ReadOnly
            End Get
            Set(value As Boolean)
                _box.ReadOnly = value
            End Set
        End Property

        Private ReadOnly Property IsDigitMask As Boolean
            Get
                Return _inputMask <> "" AndAlso _inputMask.Trim("n"c) = ""
            End Get
        End Property

        Private ReadOnly Property HasSpinButton As Boolean
            Get
                For Each b As Object In _buttonsRight
                    If TypeOf b Is UltraWinEditors.SpinEditorButton Then Return True
                Next
                Return False
            End Get
        End Property

        Private Sub UpdateSpin()
            _spin.Visible = HasSpinButton OrElse _spinStyle <> SpinButtonDisplayStyle.None
        End Sub

        Private Sub Spin(item As UltraWinEditors.SpinButtonItem)
            If HasSpinButton Then
                RaiseEvent EditorSpinButtonClick(Me, New UltraWinEditors.SpinButtonClickEventArgs(item))
                Return
            End If
            If _box.ReadOnly Then Return
            Dim n As Integer = CInt(Val(_box.Text)) + If(item = UltraWinEditors.SpinButtonItem.NextItem, 1, -1)
            If MaxValue IsNot Nothing AndAlso n > CInt(MaxValue) Then n = CInt(MaxValue)
            If MinValue IsNot Nothing AndAlso n < CInt(MinValue) Then n = CInt(MinValue)
            Text = n.ToString()
        End Sub

        Private Sub BoxKeyPress(sender As Object, e As KeyPressEventArgs)
            If IsDigitMask AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
        End Sub

        Private Sub BoxTextChanged(sender As Object, e As EventArgs)
            _text = _box.Text
            OnTextChanged(EventArgs.Empty)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Readable from any thread.</summary>
        Public Overrides Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                If InvokeRequired AndAlso IsHandleCreated Then
                    _text = value
                    BeginInvoke(New Action(Sub() _box.Text = value))
                Else
                    _box.Text = value
                End If
            End Set
        End Property

        ''' <summary>The number in the text when EditAs is an integer type (Nothing when empty), else the text.</summary>
        Public Property Value As Object
            Get
                Dim t As String = _text.Trim()
                If EditAs = EditAsType.Integer OrElse EditAs = EditAsType.Int32 Then
                    If t = "" Then Return Nothing
                    Return CInt(t)
                End If
                Return t
            End Get
            Set(value As Object)
                Text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString())
            End Set
        End Property

        Public Shadows Function Focus() As Boolean
            Return _box.Focus()
        End Function

        Public Overloads Sub [Select](start As Integer, length As Integer)
            _box.Select(start, length)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            _box.Focus()
        End Sub
    End Class

End Namespace
