' Stand-in for the Infragistics WinForms controls, written from this project's callers.
' Namespace Infragistics.Win.UltraWinToolbars: a toolbars manager that serves popup and context
' menus (built as ContextMenuStrips) from keyed tools; toolbars and dock areas are never shown.

Namespace Infragistics.Win.UltraWinToolbars

    Public Enum ToolbarStyle
        [Default]
        Office2000
        OfficeXP
        Office2003
        VisualStudio2005
        Office2007
    End Enum

    Public Enum DockedPosition
        Top
        Bottom
        Left
        Right
        Floating
    End Enum

    Public Class AppearancesSmall
        Public Property Appearance As New Appearance()
    End Class

    ''' <summary>Properties shared by every instance of a tool with the same key (held by the root tool).</summary>
    Public Class SharedProps
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public Property AppearancesSmall As New AppearancesSmall()
    End Class

    ''' <summary>Properties of one instance of a tool.</summary>
    Public Class InstanceProps
        Public Property IsFirstInGroup As Boolean
    End Class

    ''' <summary>
    ''' A tool. Root tools live in the manager's Tools; instances (same key) live in menus and take
    ''' their SharedProps from the root tool once the menu belongs to a manager.
    ''' </summary>
    Public Class ToolBase
        Private ReadOnly _ownShared As New SharedProps()
        Friend Manager As UltraToolbarsManager
        Friend IsRoot As Boolean

        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property InstanceProps As New InstanceProps()

        ''' <summary>The menu this instance is on (Nothing for root tools).</summary>
        Public Property OwningMenu As PopupMenuTool
            Get
                Return _owningMenu
            End Get
            Friend Set(value As PopupMenuTool)
                _owningMenu = value
            End Set
        End Property
        Private _owningMenu As PopupMenuTool

        ''' <summary>The root tool with this key in the manager (itself when it is the root or has none).</summary>
        Public ReadOnly Property UnderlyingTool As ToolBase
            Get
                If IsRoot OrElse Manager Is Nothing Then Return Me
                Dim root As ToolBase = Manager.Tools.Find(Key)
                Return If(root, Me)
            End Get
        End Property

        Public ReadOnly Property SharedProps As SharedProps
            Get
                Dim u As ToolBase = UnderlyingTool
                If u Is Me Then Return _ownShared
                Return u._ownShared
            End Get
        End Property

        Friend Overridable Sub Attach(manager As UltraToolbarsManager)
            Me.Manager = manager
        End Sub
    End Class

    Public Class ButtonTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    ''' <summary>A menu of tools; shown by the manager's ShowPopup or a context menu.</summary>
    Public Class PopupMenuTool
        Inherits ToolBase

        Private ReadOnly _tools As ToolsCollection

        Public Sub New(key As String)
            MyBase.New(key)
            _tools = New ToolsCollection(Me, Nothing)
        End Sub

        Public ReadOnly Property Tools As ToolsCollection
            Get
                Return _tools
            End Get
        End Property

        ''' <summary>Whether this menu (or its root's) is showing.</summary>
        Public ReadOnly Property IsOpen As Boolean
            Get
                Return Manager IsNot Nothing AndAlso Manager.GetStrip(Key).Visible
            End Get
        End Property

        Public Sub ClosePopup()
            If Manager IsNot Nothing Then Manager.GetStrip(Key).Close()
        End Sub

        Friend Overrides Sub Attach(manager As UltraToolbarsManager)
            MyBase.Attach(manager)
            For Each t As ToolBase In _tools
                t.Attach(manager)
            Next
        End Sub
    End Class

    ''' <summary>Tools of the manager (root tools), of a menu or of a toolbar, looked up by key or index.</summary>
    Public Class ToolsCollection
        Implements IEnumerable

        Private ReadOnly _list As New List(Of ToolBase)()
        Private ReadOnly _menu As PopupMenuTool
        Private ReadOnly _manager As UltraToolbarsManager

        Friend Sub New(menu As PopupMenuTool, manager As UltraToolbarsManager)
            _menu = menu
            _manager = manager
        End Sub

        Public Sub AddRange(tools As ToolBase())
            For Each t As ToolBase In tools
                Add(t)
            Next
        End Sub

        Public Function Add(tool As ToolBase) As ToolBase
            _list.Add(tool)
            If _manager IsNot Nothing Then
                tool.IsRoot = True
                tool.Attach(_manager)
            ElseIf _menu IsNot Nothing Then
                tool.OwningMenu = _menu
                If _menu.Manager IsNot Nothing Then tool.Attach(_menu.Manager)
            End If
            Return tool
        End Function

        Friend Function Find(key As String) As ToolBase
            For Each t As ToolBase In _list
                If t.Key = key Then Return t
            Next
            Return Nothing
        End Function

        Default Public ReadOnly Property Item(key As String) As ToolBase
            Get
                Dim t As ToolBase = Find(key)
                If t Is Nothing Then Throw New KeyNotFoundException("No tool with key " & key)
                Return t
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As ToolBase
            Get
                Return _list(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return New List(Of ToolBase)(_list).GetEnumerator()
        End Function
    End Class

    ''' <summary>A toolbar; kept for the designer, never shown.</summary>
    Public Class UltraToolbar
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public ReadOnly Property Tools As New ToolsCollection(Nothing, Nothing)
        Public ReadOnly Property NonInheritedTools As New ToolsCollection(Nothing, Nothing)
    End Class

    Public Class UltraToolbarsCollection
        Implements IEnumerable
        Private ReadOnly _list As New List(Of UltraToolbar)()

        Public Sub AddRange(toolbars As UltraToolbar())
            _list.AddRange(toolbars)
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

    Public Class ToolClickEventArgs
        Inherits EventArgs
        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub
        Public ReadOnly Property Tool As ToolBase
    End Class

    Public Class BeforeToolDropdownEventArgs
        Inherits CancelEventArgs
        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub
        Public ReadOnly Property Tool As ToolBase
    End Class

    Public Delegate Sub ToolClickEventHandler(sender As Object, e As ToolClickEventArgs)
    Public Delegate Sub BeforeToolDropdownEventHandler(sender As Object, e As BeforeToolDropdownEventArgs)

    ''' <summary>A placeholder docked area; toolbars are never shown, so it stays empty.</summary>
    Public Class UltraToolbarsDockArea
        Inherits Control
        Public Property DockedPosition As DockedPosition
        Public Property ToolbarsManager As UltraToolbarsManager
    End Class

    ''' <summary>
    ''' Serves menus: ShowPopup(key, control) opens the root PopupMenuTool under the control, and
    ''' SetContextMenuUltra(control, key) opens it on right-click. Before a menu (or sub-menu) opens,
    ''' BeforeToolDropdown is raised with the PopupMenuTool (cancelable); the menu is then built
    ''' from its tools, leaving out tools whose SharedProps.Visible is False. A click raises
    ''' ToolClick with the clicked instance tool.
    ''' </summary>
    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _tools As ToolsCollection
        Private ReadOnly _toolbars As New UltraToolbarsCollection()

        Public Event ToolClick As ToolClickEventHandler
        Public Event BeforeToolDropdown As BeforeToolDropdownEventHandler

        Public Sub New()
            _tools = New ToolsCollection(Nothing, Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property DockWithinContainer As Control
        Public Property DockWithinContainerBaseType As Type
        Public Property DesignerFlags As Integer
        Public Property ShowFullMenusDelay As Integer
        Public Property ImageListSmall As ImageList
        Public Property Style As ToolbarStyle

        Public ReadOnly Property Tools As ToolsCollection
            Get
                Return _tools
            End Get
        End Property

        Public ReadOnly Property Toolbars As UltraToolbarsCollection
            Get
                Return _toolbars
            End Get
        End Property

        Private ReadOnly _strips As New Dictionary(Of String, ContextMenuStrip)()

        ''' <summary>The menu strip for a root popup key; the tool is looked up when it opens.</summary>
        Friend Function GetStrip(key As String) As ContextMenuStrip
            Dim strip As ContextMenuStrip = Nothing
            If _strips.TryGetValue(key, strip) Then Return strip
            strip = New ContextMenuStrip()
            strip.Items.Add(New ToolStripMenuItem(key))
            AddHandler strip.Opening,
                Sub(s, e)
                    Dim p As PopupMenuTool = TryCast(_tools.Find(key), PopupMenuTool)
                    e.Cancel = p Is Nothing OrElse Not Prepare(p, strip.Items)
                End Sub
            _strips(key) = strip
            Return strip
        End Function

        ''' <summary>Raises BeforeToolDropdown and rebuilds the items; False when cancelled.</summary>
        Private Function Prepare(menu As PopupMenuTool, items As ToolStripItemCollection) As Boolean
            Dim e As New BeforeToolDropdownEventArgs(menu)
            RaiseEvent BeforeToolDropdown(Me, e)
            If e.Cancel Then Return False
            items.Clear()
            For Each t As ToolBase In menu.Tools
                If Not t.SharedProps.Visible Then Continue For
                If t.InstanceProps.IsFirstInGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator())
                Dim mi As New ToolStripMenuItem(t.SharedProps.Caption)
                Dim tool As ToolBase = t
                Dim sub_ As PopupMenuTool = TryCast(t.UnderlyingTool, PopupMenuTool)
                If sub_ IsNot Nothing Then
                    mi.DropDownItems.Add(New ToolStripMenuItem("")) ' makes it a sub-menu until it opens
                    AddHandler mi.DropDownOpening, Sub(s, ev) Prepare(sub_, mi.DropDownItems)
                Else
                    AddHandler mi.Click, Sub(s, ev) RaiseEvent ToolClick(Me, New ToolClickEventArgs(tool))
                End If
                items.Add(mi)
            Next
            Return True
        End Function

        ''' <summary>Opens the root popup menu with this key just below the control.</summary>
        Public Sub ShowPopup(key As String, owner As Control)
            If Not TypeOf _tools.Find(key) Is PopupMenuTool Then Throw New ArgumentException("No popup menu tool with key " & key)
            Dim strip As ContextMenuStrip = GetStrip(key)
            If owner Is Nothing Then
                strip.Show(Cursor.Position)
            Else
                strip.Show(owner, New Point(0, owner.Height))
            End If
        End Sub

        ''' <summary>Right-clicking the control opens the root popup menu with this key.</summary>
        Public Sub SetContextMenuUltra(control As Control, key As String)
            If String.IsNullOrEmpty(key) Then
                control.ContextMenuStrip = Nothing
                Return
            End If
            control.ContextMenuStrip = GetStrip(key)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
