' Stand-in for the Infragistics WinForms controls, written from this project's callers.
' Namespace Infragistics.Win: shared appearance, value-list and UI-element types, and the shared enums.

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default]
        Standard
        Office2000
        OfficeXP
        Office2003
        VisualStudio2005
        Office2007
        WindowsVista
        Office2010
    End Enum

    ''' <summary>DropDown: editable text; DropDownList: list only.</summary>
    Public Enum DropDownStyle
        [Default]
        DropDown
        DropDownList
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
        Solid
        Inset
        Raised
        InsetSoft
        RaisedSoft
        Dotted
        Dashed
        Etched
        Rounded1
        Rounded4
    End Enum

    Public Enum GlyphStyle
        [Default]
        Standard
        Box
        [CheckBox]
        RadioButton
        External
        Office2003
        Office2007
        StandardBorderOfficeXP
        Vista
        VisualStudio2005
        XP
    End Enum

    Public Enum GradientStyle
        [Default]
        None
        Vertical
        Horizontal
        Circular
        Rectangular
        Elliptical
        VerticalBump
        HorizontalBump
    End Enum

    Public Enum HAlign
        [Default]
        Left
        Center
        Right
    End Enum

    Public Enum ScaleImage
        [Default]
        No
        Never
        Always
    End Enum

    Public Enum SpinButtonDisplayStyle
        None
        OnLeft
        OnRight
    End Enum

    Public Enum TextTrimming
        [Default]
        None
        Character
        EllipsisCharacter
        EllipsisPath
        EllipsisWord
        Word
    End Enum

    Public Enum UIElementButtonStyle
        [Default]
        Borderless
        Button
        Button3D
        Flat
        Office2003Button
        Office2007Button
        WindowsVistaButton
        Popup
    End Enum

    ''' <summary>Font settings of an Appearance (stored, not applied).</summary>
    Public Class FontData
        Public Property Bold As DefaultableBoolean
        Public Property BoldAsString As String
        Public Property UnderlineAsString As String
        Public Property SizeInPoints As Single
    End Class

    ''' <summary>Visual settings; stored and ignored.</summary>
    Public Class Appearance
        Public Sub New()
        End Sub
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property Image As Object
        Public Property Cursor As Cursor
        Public Property TextHAlign As HAlign
        Public Property TextHAlignAsString As String
        Public Property TextVAlignAsString As String
        Public Property ImageHAlign As HAlign
        Public Property TextTrimming As TextTrimming
        Public ReadOnly Property FontData As New FontData()
    End Class

    ''' <summary>One entry of a value list: DataValue is what Value returns, DisplayText what is shown.</summary>
    Public Class ValueListItem
        Implements IDisposable

        Public Sub New()
        End Sub

        Friend Sub New(dataValue As Object, displayText As String)
            Me.DataValue = dataValue
            Me.DisplayText = displayText
        End Sub

        Public Property DataValue As Object

        Private _displayText As String
        ''' <summary>Falls back to the DataValue's text when not set.</summary>
        Public Property DisplayText As String
            Get
                If _displayText IsNot Nothing Then Return _displayText
                If DataValue Is Nothing Then Return ""
                Return DataValue.ToString()
            End Get
            Set(value As String)
                _displayText = value
            End Set
        End Property

        Public Property Appearance As New Appearance()
        Public Overrides Function ToString() As String
            Return DisplayText
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>The list behind an Items collection.</summary>
    Public Class ValueList
        Public Sub New()
            _items = New ValueListItemsCollection(Me)
        End Sub
        Private ReadOnly _items As ValueListItemsCollection
        Public ReadOnly Property ValueListItems As ValueListItemsCollection
            Get
                Return _items
            End Get
        End Property
        Public Property ScaleItemImage As ScaleImage
    End Class

    ''' <summary>Ordered ValueListItem collection; the owning control listens to Changed.</summary>
    Public Class ValueListItemsCollection
        Implements IEnumerable

        Private ReadOnly _list As New List(Of ValueListItem)()
        Private ReadOnly _owner As ValueList

        Friend Event Changed As EventHandler

        Friend Sub New(owner As ValueList)
            _owner = owner
        End Sub

        Public ReadOnly Property ValueList As ValueList
            Get
                Return _owner
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As ValueListItem
            Get
                Return _list(index)
            End Get
        End Property

        Public Function Add(item As ValueListItem) As ValueListItem
            _list.Add(item)
            RaiseEvent Changed(Me, EventArgs.Empty)
            Return item
        End Function

        Public Function Add(dataValue As Object) As ValueListItem
            Return Add(New ValueListItem() With {.DataValue = dataValue})
        End Function

        Public Function Add(dataValue As Object, displayText As String) As ValueListItem
            Return Add(New ValueListItem(dataValue, displayText))
        End Function

        Public Sub AddRange(items As ValueListItem())
            _list.AddRange(items)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Sub Clear()
            _list.Clear()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Function IndexOf(item As ValueListItem) As Integer
            Return _list.IndexOf(item)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return New List(Of ValueListItem)(_list).GetEnumerator()
        End Function
    End Class

    ''' <summary>A piece of a control's surface; GetContext gives the object it shows (e.g. a tree node).</summary>
    Public Class UIElement
        Friend Context As Object

        Public Sub New()
        End Sub

        Friend Sub New(context As Object)
            Me.Context = context
        End Sub

        Public Function GetContext(type As Type) As Object
            If Context IsNot Nothing AndAlso (type Is Nothing OrElse type.IsInstanceOfType(Context)) Then Return Context
            Return Nothing
        End Function

        ''' <summary>The element under a point in client coordinates; the plain element has no children.</summary>
        Public Overridable Function ElementFromPoint(point As Point) As UIElement
            Return Me
        End Function
    End Class

    Public Class UIElementEventArgs
        Inherits EventArgs
        Public Sub New(element As UIElement)
            Me.Element = element
        End Sub
        Public ReadOnly Property Element As UIElement
    End Class

    Public Delegate Sub UIElementEventHandler(sender As Object, e As UIElementEventArgs)

    ''' <summary>Global drawing settings; stored and ignored.</summary>
    Public NotInheritable Class UIElementDrawParams
        Private Sub New()
        End Sub
        Public Shared Property GlyphStyle As GlyphStyle
    End Class

End Namespace
