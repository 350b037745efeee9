' Stand-in for the Infragistics WinForms controls, written from this project's callers.
' Namespace Infragistics.Win.UltraWinTree: a tree on the WinForms TreeView whose nodes carry a key
' and left images, with activation events and a point-to-node element lookup.

Namespace Infragistics.Win.UltraWinTree

    Public Enum SelectType
        None = 0
        [Single] = 1
        Extended = 2
    End Enum

    Public Enum ScrollBounds
        ScrollToFill
        ScrollToLastItem
    End Enum

    ''' <summary>Node settings of a tree; SelectionType None means nodes are never selected.</summary>
    Public Class Override
        Public Sub New()
        End Sub
        Public Property SelectionType As SelectType = SelectType.Single
    End Class

    Public Class NodeEventArgs
        Inherits EventArgs
        Public Sub New(node As UltraTreeNode)
            TreeNode = node
        End Sub
        Public ReadOnly Property TreeNode As UltraTreeNode
    End Class

    Public Class CancelableNodeEventArgs
        Inherits CancelEventArgs
        Public Sub New(node As UltraTreeNode)
            TreeNode = node
        End Sub
        Public ReadOnly Property TreeNode As UltraTreeNode
    End Class

    Public Delegate Sub BeforeNodeChangedEventHandler(sender As Object, e As CancelableNodeEventArgs)
    Public Delegate Sub AfterNodeChangedEventHandler(sender As Object, e As NodeEventArgs)

    ''' <summary>The element showing a node's text; its context is the node.</summary>
    Public Class NodeTextUIElement
        Inherits UIElement
        Friend Sub New(node As UltraTreeNode)
            MyBase.New(node)
        End Sub
    End Class

    ''' <summary>The tree's main element: ElementFromPoint gives a NodeTextUIElement over a node's text, else itself.</summary>
    Friend Class TreeUIElement
        Inherits UIElement
        Private ReadOnly _tree As UltraTree
        Friend Sub New(tree As UltraTree)
            _tree = tree
        End Sub
        Public Overrides Function ElementFromPoint(point As Point) As UIElement
            Dim n As UltraTreeNode = TryCast(_tree.GetNodeAt(point), UltraTreeNode)
            If n IsNot Nothing AndAlso n.Bounds.Contains(point) Then Return New NodeTextUIElement(n)
            Return Me
        End Function
    End Class

    ''' <summary>Images shown left of a node's text. The first one becomes the node's tree image.</summary>
    Public Class NodeImagesCollection
        Implements IEnumerable
        Private ReadOnly _node As UltraTreeNode
        Private ReadOnly _list As New List(Of Object)()

        Friend Sub New(node As UltraTreeNode)
            _node = node
        End Sub

        Public Sub Add(image As Object)
            _list.Add(image)
            If _list.Count = 1 Then _node.SetImage(TryCast(image, Image))
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Object
            Get
                Return _list(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    ''' <summary>A TreeNode with a Key (the TreeNode's Name), left images and Expanded/Selected.</summary>
    Public Class UltraTreeNode
        Inherits TreeNode

        Private ReadOnly _leftImages As NodeImagesCollection

        ' One image list for all trees; index 0 is blank, for nodes without images.
        Friend Shared ReadOnly SharedImages As ImageList = CreateImageList()

        Private Shared Function CreateImageList() As ImageList
            Dim il As New ImageList() With {.ColorDepth = ColorDepth.Depth32Bit, .ImageSize = New Size(16, 16)}
            il.Images.Add(New Bitmap(16, 16))
            Return il
        End Function

        Public Sub New()
            _leftImages = New NodeImagesCollection(Me)
            ImageIndex = 0
            SelectedImageIndex = 0
        End Sub

        Public Sub New(key As String, text As String)
            Me.New()
            Me.Name = key
            Me.Text = text
        End Sub

        Public Property Key As String
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property

        Public ReadOnly Property LeftImages As NodeImagesCollection
            Get
                Return _leftImages
            End Get
        End Property

        Friend Sub SetImage(img As Image)
            Dim i As Integer = 0
            If img IsNot Nothing Then
                SharedImages.Images.Add(img)
                i = SharedImages.Images.Count - 1
            End If
            ImageIndex = i
            SelectedImageIndex = i
        End Sub

        Public Property Expanded As Boolean
            Get
                Return IsExpanded
            End Get
            Set(value As Boolean)
                If value Then Expand() Else Collapse()
            End Set
        End Property

        Private ReadOnly Property Tree As UltraTree
            Get
                Return TryCast(TreeView, UltraTree)
            End Get
        End Property

        ''' <summary>Selection (SelectedNodes), separate from activation; ignored when the tree's SelectionType is None.</summary>
        Public Property Selected As Boolean
            Get
                Return Tree IsNot Nothing AndAlso Tree.SelectedNodes.Contains(Me)
            End Get
            Set(value As Boolean)
                If Tree IsNot Nothing Then Tree.SetNodeSelected(Me, value)
            End Set
        End Property

    End Class

    Public Class SelectedNodesCollection
        Implements IEnumerable
        Private ReadOnly _list As New List(Of UltraTreeNode)()

        Friend ReadOnly Property List As List(Of UltraTreeNode)
            Get
                Return _list
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraTreeNode
            Get
                Return _list(index)
            End Get
        End Property

        Public Function Contains(node As UltraTreeNode) As Boolean
            Return _list.Contains(node)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return New List(Of UltraTreeNode)(_list).GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' A TreeView. The active node is the TreeView's selected node: setting ActiveNode, or the user
    ''' selecting a node, raises BeforeActivate (cancelable) and then AfterActivate, synchronously.
    ''' A user selection also selects the node (SelectedNodes) unless SelectionType is None. Removing
    ''' the active node leaves no node active.
    ''' MouseEnterElement is raised when the mouse moves onto another node (or off the nodes).
    ''' </summary>
    Public Class UltraTree
        Inherits TreeView
        Implements ISupportInitialize

        Private _active As UltraTreeNode
        Private _settingActive As Boolean
        Private ReadOnly _selected As New SelectedNodesCollection()
        Private ReadOnly _element As TreeUIElement
        Private _hoverNode As TreeNode
        Private _hoverSet As Boolean

        Public Event BeforeActivate As BeforeNodeChangedEventHandler
        Public Event AfterActivate As AfterNodeChangedEventHandler
        Public Event MouseEnterElement As UIElementEventHandler

        Public Sub New()
            _element = New TreeUIElement(Me)
            ImageList = UltraTreeNode.SharedImages
        End Sub

        Public Property Override As New Override()
        Public Property ScrollBounds As ScrollBounds
        Public Property Appearance As New Appearance()

        Public ReadOnly Property UIElement As UIElement
            Get
                Return _element
            End Get
        End Property

        Public ReadOnly Property SelectedNodes As SelectedNodesCollection
            Get
                Return _selected
            End Get
        End Property

        Public Function GetNodeByKey(key As String) As UltraTreeNode
            Dim found As TreeNode() = Nodes.Find(key, True)
            If found.Length = 0 Then Return Nothing
            Return TryCast(found(0), UltraTreeNode)
        End Function

        Friend Sub SetNodeSelected(node As UltraTreeNode, value As Boolean)
            If value Then
                If Override IsNot Nothing AndAlso Override.SelectionType = SelectType.None Then Return
                If Override Is Nothing OrElse Override.SelectionType <> SelectType.Extended Then _selected.List.Clear()
                If Not _selected.List.Contains(node) Then _selected.List.Add(node)
            Else
                _selected.List.Remove(node)
            End If
        End Sub

        Public Property ActiveNode As UltraTreeNode
            Get
                Return _active
            End Get
            Set(value As UltraTreeNode)
                If value Is _active Then Return
                If value IsNot Nothing Then
                    Dim e As New CancelableNodeEventArgs(value)
                    RaiseEvent BeforeActivate(Me, e)
                    If e.Cancel Then Return
                End If
                _active = value
                _settingActive = True
                Try
                    SelectedNode = value
                Finally
                    _settingActive = False
                End Try
                If value IsNot Nothing Then RaiseEvent AfterActivate(Me, New NodeEventArgs(value))
            End Set
        End Property

        Protected Overrides Sub OnBeforeSelect(e As TreeViewCancelEventArgs)
            ' The TreeView selects a neighbour of a removed selected node (Index -1 while it is being
            ' removed); removing the active node activates none.
            If MyBase.SelectedNode IsNot Nothing AndAlso MyBase.SelectedNode.Index = -1 Then
                e.Cancel = True
                _active = Nothing
                _settingActive = True
                Try
                    SelectedNode = Nothing
                Finally
                    _settingActive = False
                End Try
                Return
            End If
            MyBase.OnBeforeSelect(e)
            If _settingActive OrElse e.Cancel Then Return
            Dim n As UltraTreeNode = TryCast(e.Node, UltraTreeNode)
            If n Is Nothing OrElse n Is _active Then Return
            Dim ce As New CancelableNodeEventArgs(n)
            RaiseEvent BeforeActivate(Me, ce)
            e.Cancel = ce.Cancel
        End Sub

        Protected Overrides Sub OnAfterSelect(e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            If _settingActive Then Return
            Dim n As UltraTreeNode = TryCast(e.Node, UltraTreeNode)
            If n Is Nothing OrElse n Is _active Then Return
            _active = n
            SetNodeSelected(n, True)
            RaiseEvent AfterActivate(Me, New NodeEventArgs(n))
        End Sub

        Private Sub UpdateHover(location As Point)
            Dim n As TreeNode = GetNodeAt(location)
            If _hoverSet AndAlso n Is _hoverNode Then Return
            _hoverSet = True
            _hoverNode = n
            Dim el As UIElement = If(TypeOf n Is UltraTreeNode, New NodeTextUIElement(CType(n, UltraTreeNode)), CType(_element, UIElement))
            RaiseEvent MouseEnterElement(Me, New UIElementEventArgs(el))
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            UpdateHover(e.Location)
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            UpdateHover(e.Location)
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            _hoverSet = False
            _hoverNode = Nothing
            MyBase.OnMouseLeave(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
