' Stand-in for the Infragistics WinForms controls, written from this project's callers.
' Namespaces Infragistics.Win.UltraWinTabControl and Infragistics.Win.UltraWinTabs: a tab control
' with a painted header row, one page control per tab, and shared controls shown on every tab.

Namespace Infragistics.Win.UltraWinTabs

    Public Enum TabLayoutStyle
        SingleRowAutoSize
        SingleRowFixed
        SingleRowSizeToFit
        SingleRowJustified
        MultiRowAutoSize
        MultiRowFixed
        MultiRowSizeToFit
    End Enum

    Public Enum TabOrientation
        [Default]
        TopLeft
        TopRight
        BottomLeft
        BottomRight
        LeftTop
        LeftBottom
        RightTop
        RightBottom
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinTabControl

    Public Enum UltraTabControlStyle
        [Default]
        Flat
        PropertyPage
        Wizard
        Excel
        VisualStudio
        VisualStudio2005
        Office2007Ribbon
    End Enum

    Public Enum ViewStyle
        [Default]
        Standard
        Office2003
        Office2007
        VisualStudio2005
    End Enum

    Public Enum UltraTabControlAction
        SelectNextTab
        SelectPreviousTab
        SelectPrevTab = SelectPreviousTab
    End Enum

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
        Public Sub New(tab As UltraTab, previousSelectedTab As UltraTab)
            Me.Tab = tab
            Me.PreviousSelectedTab = previousSelectedTab
        End Sub
        Public ReadOnly Property Tab As UltraTab
        Public ReadOnly Property PreviousSelectedTab As UltraTab
    End Class

    Public Delegate Sub SelectedTabChangedEventHandler(sender As Object, e As SelectedTabChangedEventArgs)

    ''' <summary>The page a tab shows.</summary>
    Public Class UltraTabPageControl
        Inherits Panel
        Public Property Tab As UltraTab
    End Class

    ''' <summary>Holder of the shared controls at design time; the controls move onto the selected page.</summary>
    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    ''' <summary>One tab: header text, key, page and state.</summary>
    Public Class UltraTab
        Friend Owner As UltraTabControl
        Private _enabled As Boolean = True
        Private _visible As Boolean = True
        Private _text As String = ""
        Private _page As UltraTabPageControl

        Public Sub New()
        End Sub

        Public Property Key As String
        Public Property Appearance As New Appearance()

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Owner?.Changed()
            End Set
        End Property

        Public Property TabPage As UltraTabPageControl
            Get
                Return _page
            End Get
            Set(value As UltraTabPageControl)
                _page = value
                If value IsNot Nothing Then value.Tab = Me
                Owner?.Changed()
            End Set
        End Property

        Public ReadOnly Property TabControl As UltraTabControl
            Get
                Return Owner
            End Get
        End Property

        ''' <summary>Position in the control's Tabs collection (-1 when not in one).</summary>
        Public ReadOnly Property Index As Integer
            Get
                If Owner Is Nothing Then Return -1
                Return Owner.Tabs.IndexOf(Me)
            End Get
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Owner?.Changed()
            End Set
        End Property

        ''' <summary>Hiding the selected tab selects the nearest visible one.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Owner IsNot Nothing Then
                    If Not value AndAlso Owner.SelectedTab Is Me Then Owner.SelectNearestVisible(Me)
                    Owner.Changed()
                End If
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso Owner IsNot Nothing Then Owner.SelectedTab = Me
            End Set
        End Property
    End Class

    Public Class UltraTabsCollection
        Implements IEnumerable

        Private ReadOnly _owner As UltraTabControl
        Private ReadOnly _list As New List(Of UltraTab)()

        Friend Sub New(owner As UltraTabControl)
            _owner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraTab
            Get
                Return _list(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraTab
            Get
                For Each t As UltraTab In _list
                    If t.Key = key Then Return t
                Next
                Throw New ArgumentException("No tab with key " & key)
            End Get
        End Property

        Public Function IndexOf(tab As UltraTab) As Integer
            Return _list.IndexOf(tab)
        End Function

        Public Sub AddRange(tabs As UltraTab())
            For Each t As UltraTab In tabs
                AddTab(t)
            Next
            _owner.Changed()
        End Sub

        Public Function Add(tab As UltraTab) As UltraTab
            AddTab(tab)
            _owner.Changed()
            Return tab
        End Function

        ''' <summary>A new tab with its own empty page.</summary>
        Public Function Add(key As String, text As String) As UltraTab
            Dim t As New UltraTab() With {.Key = key}
            t.Text = text
            t.TabPage = New UltraTabPageControl()
            Return Add(t)
        End Function

        Private Sub AddTab(t As UltraTab)
            t.Owner = _owner
            _list.Add(t)
            If t.TabPage IsNot Nothing AndAlso Not _owner.Controls.Contains(t.TabPage) Then _owner.Controls.Add(t.TabPage)
            If _owner.SelectedTab Is Nothing AndAlso t.Visible Then _owner.SetSelected(t, False)
        End Sub

        Public Sub Remove(tab As UltraTab)
            If Not _list.Contains(tab) Then Return
            If _owner.SelectedTab Is tab Then _owner.SelectNearestVisible(tab)
            _list.Remove(tab)
            If _owner.SelectedTab Is tab Then _owner.SetSelected(Nothing, True)
            If tab.TabPage IsNot Nothing Then _owner.Controls.Remove(tab.TabPage)
            tab.Owner = Nothing
            _owner.Changed()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return New List(Of UltraTab)(_list).GetEnumerator()
        End Function
    End Class

    Public Class SharedControlsCollection
        Implements IEnumerable
        Private ReadOnly _list As New List(Of Control)()
        Friend Event Changed As EventHandler

        Public Sub AddRange(controls As Control())
            _list.AddRange(controls)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' Tabs switch pages: only the selected tab's page is visible, filling the area under the
    ''' header row; the SharedControls are moved onto whichever page is selected. Clicking an enabled
    ''' tab header selects it. SelectedTabChanged is raised whenever the selection changes, except
    ''' for the implicit selection of the first tab when tabs are added to an empty control.
    ''' </summary>
    Public Class UltraTabControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _tabs As UltraTabsCollection
        Private ReadOnly _shared As New SharedControlsCollection()
        Private _selected As UltraTab
        Private _tabSize As Size
        Private _headerRects As New List(Of KeyValuePair(Of UltraTab, Rectangle))()

        Public Event SelectedTabChanged As SelectedTabChangedEventHandler

        Public Sub New()
            _tabs = New UltraTabsCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            AddHandler _shared.Changed, Sub(s, e) Changed()
        End Sub

        Public Property Appearance As New Appearance()
        Public Property SelectedTabAppearance As New Appearance()
        Public Property Style As UltraTabControlStyle
        Public Property ViewStyle As ViewStyle
        Public Property TabLayoutStyle As UltraWinTabs.TabLayoutStyle
        Public Property TabOrientation As UltraWinTabs.TabOrientation
        Public Property MinTabWidth As Integer
        Public Property UseOsThemes As DefaultableBoolean
        Public Property BackColorInternal As Color
        Public Property ScrollButtonStyle As UIElementButtonStyle
        Public Property SharedControlsPage As UltraTabSharedControlsPage

        Public Property TabSize As Size
            Get
                Return _tabSize
            End Get
            Set(value As Size)
                _tabSize = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property Tabs As UltraTabsCollection
            Get
                Return _tabs
            End Get
        End Property

        Public ReadOnly Property SharedControls As SharedControlsCollection
            Get
                Return _shared
            End Get
        End Property

        Public Property SelectedTab As UltraTab
            Get
                Return _selected
            End Get
            Set(value As UltraTab)
                SetSelected(value, True)
            End Set
        End Property

        Friend Sub SetSelected(tab As UltraTab, raise As Boolean)
            If tab Is _selected Then Return
            Dim previous As UltraTab = _selected
            _selected = tab
            Changed()
            If raise Then RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(tab, previous))
        End Sub

        Friend Sub SelectNearestVisible(leaving As UltraTab)
            Dim i As Integer = _tabs.IndexOf(leaving)
            For j As Integer = i + 1 To _tabs.Count - 1
                If _tabs(j).Visible Then SetSelected(_tabs(j), True) : Return
            Next
            For j As Integer = i - 1 To 0 Step -1
                If _tabs(j).Visible Then SetSelected(_tabs(j), True) : Return
            Next
        End Sub

        ''' <summary>Next/previous visible, enabled tab; SelectPrevTab is SelectPreviousTab.</summary>
        Public Sub PerformAction(action As UltraTabControlAction)
            Dim i As Integer = If(_selected Is Nothing, -1, _tabs.IndexOf(_selected))
            Select Case action
                Case UltraTabControlAction.SelectNextTab
                    For j As Integer = i + 1 To _tabs.Count - 1
                        If _tabs(j).Visible AndAlso _tabs(j).Enabled Then SetSelected(_tabs(j), True) : Return
                    Next
                Case UltraTabControlAction.SelectPreviousTab
                    For j As Integer = i - 1 To 0 Step -1
                        If _tabs(j).Visible AndAlso _tabs(j).Enabled Then SetSelected(_tabs(j), True) : Return
                    Next
            End Select
        End Sub

        Private ReadOnly Property HeaderHeight As Integer
            Get
                If _tabSize.Height > 0 Then Return _tabSize.Height
                Return Font.Height + 10
            End Get
        End Property

        Friend Sub Changed()
            If IsHandleCreated AndAlso InvokeRequired Then
                BeginInvoke(New Action(AddressOf Changed))
                Return
            End If
            ApplyPages()
            Invalidate()
        End Sub

        ''' <summary>Shows the selected page, hides the others, and moves the shared controls onto it.</summary>
        Private Sub ApplyPages()
            Dim area As New Rectangle(0, HeaderHeight, Math.Max(ClientSize.Width, 0), Math.Max(ClientSize.Height - HeaderHeight, 0))
            Dim page As UltraTabPageControl = If(_selected Is Nothing, Nothing, _selected.TabPage)
            If page IsNot Nothing AndAlso _shared.Count > 0 Then
                For Each c As Control In _shared
                    If c.Parent IsNot page Then page.Controls.Add(c)
                Next
            End If
            For Each t As UltraTab In _tabs
                If t.TabPage Is Nothing Then Continue For
                t.TabPage.Bounds = area
                t.TabPage.Visible = (t.TabPage Is page)
            Next
            If SharedControlsPage IsNot Nothing Then SharedControlsPage.Visible = False
            If page IsNot Nothing Then page.BringToFront()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            ApplyPages()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is UltraTabPageControl OrElse TypeOf e.Control Is UltraTabSharedControlsPage Then ApplyPages()
        End Sub

        Private Sub LayoutHeaders(g As Graphics)
            _headerRects.Clear()
            Dim x As Integer = 2
            For Each t As UltraTab In _tabs
                If Not t.Visible Then Continue For
                Dim w As Integer = TextRenderer.MeasureText(g, t.Text, Font).Width + 20
                If _tabSize.Width > 0 Then w = _tabSize.Width
                w = Math.Max(w, MinTabWidth)
                _headerRects.Add(New KeyValuePair(Of UltraTab, Rectangle)(t, New Rectangle(x, 2, w, HeaderHeight - 2)))
                x += w + 2
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(SystemColors.Control)
            LayoutHeaders(g)
            For Each kv As KeyValuePair(Of UltraTab, Rectangle) In _headerRects
                Dim r As Rectangle = kv.Value
                Dim sel As Boolean = kv.Key Is _selected
                g.FillRectangle(If(sel, SystemBrushes.Window, SystemBrushes.ControlLight), r)
                g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height)
                Dim fg As Color = If(kv.Key.Enabled, SystemColors.ControlText, SystemColors.GrayText)
                TextRenderer.DrawText(g, kv.Key.Text, Font, r, fg, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
            g.DrawLine(SystemPens.ControlDark, 0, HeaderHeight - 1, Width, HeaderHeight - 1)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            Using g As Graphics = CreateGraphics()
                LayoutHeaders(g)
            End Using
            For Each kv As KeyValuePair(Of UltraTab, Rectangle) In _headerRects
                If kv.Value.Contains(e.Location) AndAlso kv.Key.Enabled Then
                    SetSelected(kv.Key, True)
                    Return
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Changed()
        End Sub
    End Class

End Namespace
