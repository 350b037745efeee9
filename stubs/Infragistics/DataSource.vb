' Stand-in for the Infragistics WinForms controls, written from this project's callers.
' Namespace Infragistics.Win.UltraWinDataSource: a design-time store of bands, columns and rows.
' Nothing is bound to it; the program reads its rows by column key.

Namespace Infragistics.Win.UltraWinDataSource

    Public Class UltraDataSource
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Band As New UltraDataBand("Band 0")
        Public ReadOnly Property Rows As New UltraDataRowsCollection(New UltraDataRow() {}, Nothing)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraDataBand
        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Columns As New UltraDataItems(Of UltraDataColumn)()
        Public ReadOnly Property ChildBands As New UltraDataItems(Of UltraDataBand)()
    End Class

    Public Class UltraDataColumn
        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public Property DataType As Type = GetType(String)
        Public Property AllowDBNull As DefaultableBoolean
        Public Property DefaultValue As Object
    End Class

    ''' <summary>The Columns and ChildBands lists; the designer fills them with AddRange(Object()).</summary>
    Public Class UltraDataItems(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Public Sub AddRange(items As Object())
            For Each item As Object In items
                Add(CType(item, T))
            Next
        End Sub
    End Class

    ''' <summary>A row made from (key, value, key, value, ...) cell pairs and (band key, rows, ...) child pairs.</summary>
    Public Class UltraDataRow
        Private ReadOnly _cells As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(cellValues As Object(), childRows As Object())
            If cellValues Is Nothing Then Return
            For i As Integer = 0 To cellValues.Length - 2 Step 2
                _cells(CStr(cellValues(i))) = cellValues(i + 1)
            Next
        End Sub

        ''' <summary>The value stored for this column key; DBNull when the row has none.</summary>
        Default Public ReadOnly Property Item(key As String) As Object
            Get
                Dim v As Object = Nothing
                If _cells.TryGetValue(key, v) Then Return v
                Return DBNull.Value
            End Get
        End Property
    End Class

    Public Class UltraDataRowsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraDataRow)

        Public Sub New(rows As UltraDataRow(), parentRow As Object)
            For Each r As UltraDataRow In rows
                Add(r)
            Next
        End Sub

        Public Sub AddRange(rows As Object())
            For Each r As Object In rows
                Add(CType(r, UltraDataRow))
            Next
        End Sub
    End Class

End Namespace
