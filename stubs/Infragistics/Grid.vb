' Stand-in for the Infragistics WinForms controls, written from this project's callers.
' Namespace Infragistics.Win.UltraWinGrid: a grid bound to a DataSet table (DataSource + DataMember),
' shown through a DataGridView. The designer band decides which columns show (Hidden, Header.Caption,
' Header.VisiblePosition); Rows and Cells read and write the table's DataRows directly.
' Table changes, from any thread, reach the DataGridView on the grid's own thread.

Imports System.Data
Imports System.Globalization
Imports System.Linq
Imports System.Threading

Namespace Infragistics.Win.UltraWinGrid

    Public Enum AllowAddNew
        No
        TemplateOnBottom
    End Enum

    Public Enum AllowColMoving
        NotAllowed
    End Enum

    Public Enum AllowColSizing
        None
    End Enum

    Public Enum AllowColSwapping
        NotAllowed
    End Enum

    Public Enum AutoFitStyle
        ResizeAllColumns
    End Enum

    Public Enum CellClickAction
        EditAndSelectText
        RowSelect
    End Enum

    Public Enum FilterComparisionOperator
        Equals
    End Enum

    Public Enum RowConnectorStyle
        None
    End Enum

    Public Enum RowLayoutLabelStyle
        WithCellData
    End Enum

    Public Enum RowSizing
        Fixed
    End Enum

    Public Enum ScrollBounds
        ScrollToFill
        ScrollToLastItem
    End Enum

    Public Enum ScrollStyle
        Immediate
    End Enum

    Public Enum SelectType
        None
        Extended
    End Enum

    Public Enum ViewStyle
        SingleBand
    End Enum

    ''' <summary>
    ''' The grid. Binding happens at EndInit, on DataSource/DataMember changes, at DataBind(), and
    ''' otherwise as soon as the table can be found (handle creation, Rows, Refresh). Each binding raises
    ''' InitializeLayout once, then InitializeRow for every row; InitializeRow is raised again for each
    ''' row that is added or changed. The DataGridView inside is not data-bound: its rows are filled
    ''' from the table's rows that pass the column filters, each carrying its DataRow in Tag, and are
    ''' brought up to date on the grid's thread after every change of the table, from whatever thread.
    ''' </summary>
    Public Class UltraGrid
        Inherits Control
        Implements ISupportInitialize

        Public Event InitializeLayout(sender As Object, e As InitializeLayoutEventArgs)
        Public Event InitializeRow(sender As Object, e As InitializeRowEventArgs)
        Public Event BeforeCellActivate(sender As Object, e As CancelableCellEventArgs)
        Public Event BeforeRowInsert(sender As Object, e As BeforeRowInsertEventArgs)

        Private ReadOnly _uiThread As Thread = Thread.CurrentThread
        Private ReadOnly _view As InnerGrid
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _initializing As Boolean
        Private _table As DataTable
        Private _knownColumns As Integer
        Private _syncing As Boolean
        Private ReadOnly _rows As New Dictionary(Of DataRow, UltraGridRow)()

        ' Work posted by table events (from any thread), done on the grid's thread by Flush.
        Private ReadOnly _pendingLock As New Object()
        Private _posted As Boolean
        Private ReadOnly _pendingRows As New List(Of DataRow)()

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
            Selected = New UltraGridSelected(Me)
            _view = New InnerGrid(Me)
            _view.Dock = DockStyle.Fill
            _view.AllowUserToAddRows = False
            _view.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            AddHandler _view.CellBeginEdit, AddressOf OnViewCellBeginEdit
            AddHandler _view.CellValueChanged, AddressOf OnViewCellValueChanged
            AddHandler _view.UserDeletingRow, AddressOf OnViewUserDeletingRow
            AddHandler _view.CellFormatting, AddressOf OnViewCellFormatting
            AddHandler _view.Leave, AddressOf OnViewLeave
            Controls.Add(_view)
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        Public ReadOnly Property Selected As UltraGridSelected
        Public Property UseOsThemes As DefaultableBoolean

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                If Not _initializing Then Bind(False)
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                If Not _initializing Then Bind(False)
            End Set
        End Property

        ''' <summary>Binds to DataSource/DataMember, or re-reads the columns and rows of the bound table.</summary>
        Public Sub DataBind()
            Bind(True)
        End Sub

        ''' <summary>Every row of the table, including rows the column filters hide (IsFilteredOut).</summary>
        Public ReadOnly Property Rows As List(Of UltraGridRow)
            Get
                If OnUiThread() Then Bind(False)
                Dim list As New List(Of UltraGridRow)()
                Dim t As DataTable = If(_table, ResolveTable())
                If t Is Nothing Then Return list
                For Each r As DataRow In t.Rows
                    If r.RowState <> DataRowState.Deleted AndAlso r.RowState <> DataRowState.Detached Then list.Add(GetRow(r))
                Next
                Return list
            End Get
        End Property

        Public Overrides Sub Refresh()
            If OnUiThread() Then
                Bind(False)
                Flush()
                MyBase.Refresh()
            Else
                Schedule(Nothing)
            End If
        End Sub

        Public Shadows Sub Update()
            If OnUiThread() Then
                _view.Update()
                MyBase.Update()
            Else
                Schedule(Nothing)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        ''' <summary>Binds; a designer DataSet whose EndInit comes later (its tables are added then) is bound to when it is initialized.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Bind(False)
            Dim ds As ISupportInitializeNotification = TryCast(_dataSource, ISupportInitializeNotification)
            If _table Is Nothing AndAlso ds IsNot Nothing AndAlso Not ds.IsInitialized Then AddHandler ds.Initialized, Sub(s, e) Bind(False)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Bind(False)
            Flush()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Unhook()
            MyBase.Dispose(disposing)
        End Sub

        Friend Function OnUiThread() As Boolean
            Return Thread.CurrentThread Is _uiThread
        End Function

        Private Function ResolveTable() As DataTable
            Dim ds As DataSet = TryCast(_dataSource, DataSet)
            If ds IsNot Nothing Then
                If _dataMember = "" OrElse Not ds.Tables.Contains(_dataMember) Then Return Nothing
                Return ds.Tables(_dataMember)
            End If
            Return TryCast(_dataSource, DataTable)
        End Function

        Private Sub Bind(force As Boolean)
            If Not OnUiThread() OrElse _initializing Then Return
            Dim t As DataTable = ResolveTable()
            If t Is _table Then
                If force AndAlso t IsNot Nothing Then RebuildView()
                Return
            End If
            Unhook()
            _table = t
            SyncLock _rows
                _rows.Clear()
            End SyncLock
            DisplayLayout.Bands.Clear()
            If t Is Nothing Then
                _view.Rows.Clear()
                _view.Columns.Clear()
                Return
            End If
            Dim band As UltraGridBand = Nothing
            For Each b As UltraGridBand In DisplayLayout.BandsSerializer
                If String.Equals(b.Key, t.TableName, StringComparison.OrdinalIgnoreCase) Then band = b
            Next
            If band Is Nothing AndAlso DisplayLayout.BandsSerializer.Count > 0 Then band = DisplayLayout.BandsSerializer(0)
            If band Is Nothing Then band = New UltraGridBand(t.TableName, -1)
            band.SyncColumns(t)
            DisplayLayout.Bands.Add(band)
            RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(DisplayLayout))
            RebuildView()
            AddHandler t.RowChanged, AddressOf OnTableRowChanged
            AddHandler t.RowDeleted, AddressOf OnTableRowChanged
            AddHandler t.TableCleared, AddressOf OnTableCleared
            AddHandler t.Columns.CollectionChanged, AddressOf OnTableColumnsChanged
            For Each r As DataRow In t.Rows
                RaiseInitializeRow(r)
            Next
        End Sub

        Private Sub Unhook()
            If _table Is Nothing Then Return
            RemoveHandler _table.RowChanged, AddressOf OnTableRowChanged
            RemoveHandler _table.RowDeleted, AddressOf OnTableRowChanged
            RemoveHandler _table.TableCleared, AddressOf OnTableCleared
            RemoveHandler _table.Columns.CollectionChanged, AddressOf OnTableColumnsChanged
        End Sub

        ''' <summary>Makes the DataGridView's columns from the band (new table columns join the band), then its rows.</summary>
        Private Sub RebuildView()
            _syncing = True
            Try
                _view.Rows.Clear()
                _view.Columns.Clear()
                Dim band As UltraGridBand = DisplayLayout.Bands(0)
                band.SyncColumns(_table)
                Dim o As UltraGridOverride = DisplayLayout.Override
                _view.AllowUserToAddRows = o.AllowAddNew <> AllowAddNew.No
                _view.AllowUserToDeleteRows = o.AllowDelete <> DefaultableBoolean.False
                _view.MultiSelect = o.SelectTypeRow = SelectType.Extended
                If o.CellClickAction = CellClickAction.RowSelect Then
                    _view.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    _view.EditMode = DataGridViewEditMode.EditProgrammatically
                End If
                For Each c As UltraGridColumn In band.Columns.OrderBy(Function(x) x.Header.VisiblePosition)
                    If Not _table.Columns.Contains(c.Key) Then Continue For
                    Dim gc As DataGridViewColumn
                    If _table.Columns(c.Key).DataType Is GetType(Boolean) Then
                        gc = New DataGridViewCheckBoxColumn()
                    Else
                        gc = New DataGridViewTextBoxColumn()
                    End If
                    gc.Name = c.Key
                    gc.HeaderText = If(String.IsNullOrEmpty(c.Header.Caption), c.Key, c.Header.Caption)
                    gc.Visible = Not c.Hidden
                    gc.SortMode = DataGridViewColumnSortMode.NotSortable
                    If c.Width > 0 Then gc.FillWeight = c.Width
                    _view.Columns.Add(gc)
                Next
                _knownColumns = _table.Columns.Count
            Finally
                _syncing = False
            End Try
            SyncRows()
        End Sub

        ''' <summary>Brings the DataGridView's rows in line with the table: the rows that pass the filters, in table order, with current values.</summary>
        Private Sub SyncRows()
            Dim band As UltraGridBand = DisplayLayout.Bands(0)
            Dim want As New List(Of DataRow)()
            For Each r As DataRow In _table.Rows
                If r.RowState <> DataRowState.Deleted AndAlso r.RowState <> DataRowState.Detached AndAlso band.Passes(r) Then want.Add(r)
            Next
            _syncing = True
            Try
                ' Keep the shown rows that are still wanted, in order; drop the others; add the rest.
                Dim n As Integer = 0
                For Each vr As DataGridViewRow In _view.Rows.Cast(Of DataGridViewRow)().ToList()
                    If vr.Tag Is Nothing Then Continue For
                    If n < want.Count AndAlso vr.Tag Is want(n) Then
                        n += 1
                    ElseIf Not vr.IsNewRow Then
                        _view.Rows.Remove(vr)
                    End If
                Next
                For i As Integer = n To want.Count - 1
                    _view.Rows(_view.Rows.Add()).Tag = want(i)
                Next
                For Each vr As DataGridViewRow In _view.Rows
                    Dim r As DataRow = TryCast(vr.Tag, DataRow)
                    If r Is Nothing OrElse r.RowState = DataRowState.Deleted OrElse r.RowState = DataRowState.Detached Then Continue For
                    For Each gc As DataGridViewColumn In _view.Columns
                        Dim v As Object = r(gc.Name)
                        If TypeOf v Is DBNull Then v = Nothing
                        If Not Object.Equals(vr.Cells(gc.Index).Value, v) Then vr.Cells(gc.Index).Value = v
                    Next
                Next
            Finally
                _syncing = False
            End Try
        End Sub

        Friend Function GetRow(row As DataRow) As UltraGridRow
            SyncLock _rows
                Dim r As UltraGridRow = Nothing
                If Not _rows.TryGetValue(row, r) Then
                    r = New UltraGridRow(Me, row)
                    _rows.Add(row, r)
                End If
                Return r
            End SyncLock
        End Function

        Friend ReadOnly Property Band As UltraGridBand
            Get
                If DisplayLayout.Bands.Count = 0 Then Return Nothing
                Return DisplayLayout.Bands(0)
            End Get
        End Property

        ''' <summary>The visible columns in VisiblePosition order (for the Excel export).</summary>
        Friend Function VisibleColumns() As List(Of UltraGridColumn)
            If OnUiThread() Then Bind(False)
            Dim list As New List(Of UltraGridColumn)()
            If Band Is Nothing OrElse _table Is Nothing Then Return list
            For Each c As UltraGridColumn In Band.Columns.OrderBy(Function(x) x.Header.VisiblePosition)
                If Not c.Hidden AndAlso _table.Columns.Contains(c.Key) Then list.Add(c)
            Next
            Return list
        End Function

        Friend Function SelectedRowList() As List(Of UltraGridRow)
            Dim list As New List(Of UltraGridRow)()
            For Each vr As DataGridViewRow In _view.SelectedRows
                Dim r As DataRow = TableRow(vr.Index)
                If r IsNot Nothing Then list.Add(GetRow(r))
            Next
            Return list
        End Function

        ''' <summary>The table row shown in a DataGridView row; Nothing for the add-row before anything is typed in it.</summary>
        Private Function TableRow(index As Integer) As DataRow
            If index < 0 OrElse index >= _view.Rows.Count Then Return Nothing
            Dim r As DataRow = TryCast(_view.Rows(index).Tag, DataRow)
            If r Is Nothing OrElse r.RowState = DataRowState.Detached OrElse r.RowState = DataRowState.Deleted Then Return Nothing
            Return r
        End Function

        Private Sub RaiseInitializeRow(row As DataRow)
            If row.Table IsNot _table OrElse row.RowState = DataRowState.Detached OrElse row.RowState = DataRowState.Deleted Then Return
            RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(GetRow(row)))
        End Sub

        Private Sub OnTableRowChanged(sender As Object, e As DataRowChangeEventArgs)
            Schedule(e.Row)
        End Sub

        Private Sub OnTableCleared(sender As Object, e As DataTableClearEventArgs)
            Schedule(Nothing)
        End Sub

        Private Sub OnTableColumnsChanged(sender As Object, e As CollectionChangeEventArgs)
            Schedule(Nothing)
        End Sub

        ''' <summary>Called from any thread: queues Flush on the grid's thread (once until it runs), remembering the changed row.</summary>
        Private Sub Schedule(row As DataRow)
            SyncLock _pendingLock
                If row IsNot Nothing AndAlso Not _pendingRows.Contains(row) Then _pendingRows.Add(row)
                If _posted OrElse Not IsHandleCreated Then Return
                _posted = True
            End SyncLock
            Try
                BeginInvoke(New MethodInvoker(AddressOf Flush))
            Catch ex As Exception
                SyncLock _pendingLock
                    _posted = False
                End SyncLock
            End Try
        End Sub

        Private Sub Flush()
            Dim changed As DataRow()
            SyncLock _pendingLock
                changed = _pendingRows.ToArray()
                _pendingRows.Clear()
                _posted = False
            End SyncLock
            If _table Is Nothing Then Return
            If _table.Columns.Count <> _knownColumns Then RebuildView() Else SyncRows()
            For Each r As DataRow In changed
                RaiseInitializeRow(r)
            Next
            _view.Invalidate()
        End Sub

        ''' <summary>
        ''' A cell edited in the grid writes its DataRow; typing into the add-row adds a DataRow to the
        ''' table. Mono's DataGridView raises CellValueChanged before it stores an edited value, so the
        ''' value is taken from the editing control while there is one.
        ''' </summary>
        Private Sub OnViewCellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If _syncing OrElse _table Is Nothing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim vr As DataGridViewRow = _view.Rows(e.RowIndex)
            Dim key As String = _view.Columns(e.ColumnIndex).Name
            Dim v As Object = vr.Cells(e.ColumnIndex).Value
            If _view.EditingControl IsNot Nothing AndAlso _view.CurrentCellAddress = New Point(e.ColumnIndex, e.RowIndex) Then v = _view.EditingControl.Text
            Try
                Dim r As DataRow = TryCast(vr.Tag, DataRow)
                If r Is Nothing Then
                    r = _table.NewRow()
                    r(key) = If(v, DBNull.Value)
                    _table.Rows.Add(r)
                    vr.Tag = r
                ElseIf r.RowState <> DataRowState.Deleted AndAlso r.RowState <> DataRowState.Detached Then
                    r(key) = If(v, DBNull.Value)
                End If
            Catch ex As Exception
                Schedule(Nothing)
            End Try
        End Sub

        Private Sub OnViewUserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs)
            Dim r As DataRow = TableRow(e.Row.Index)
            If r IsNot Nothing Then r.Table.Rows.Remove(r)
        End Sub

        ''' <summary>Leaving the grid ends a cell edit, so what was typed reaches the table.</summary>
        Private Sub OnViewLeave(sender As Object, e As EventArgs)
            If _view.IsCurrentCellInEditMode Then _view.EndEdit()
        End Sub

        ''' <summary>Raises BeforeCellActivate for a click on a cell of a table row; False when the handler cancels it.</summary>
        Private Function ActivateCell(rowIndex As Integer, columnIndex As Integer) As Boolean
            Dim r As DataRow = TableRow(rowIndex)
            If r Is Nothing OrElse columnIndex < 0 Then Return True
            Dim e As New CancelableCellEventArgs(GetRow(r).Cells(_view.Columns(columnIndex).Name))
            RaiseEvent BeforeCellActivate(Me, e)
            Return Not e.Cancel
        End Function

        ''' <summary>Starting to type into the add-row is what inserts a row: a BeforeRowInsert handler may cancel it.</summary>
        Private Sub OnViewCellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            If e.RowIndex < 0 OrElse _view.Rows(e.RowIndex).Tag IsNot Nothing Then Return
            Dim a As New BeforeRowInsertEventArgs()
            RaiseEvent BeforeRowInsert(Me, a)
            e.Cancel = a.Cancel
        End Sub

        ''' <summary>Shows a row's Appearance.BackColor (set by InitializeRow and BeforeCellActivate handlers).</summary>
        Private Sub OnViewCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim r As DataRow = TableRow(e.RowIndex)
            If r Is Nothing Then Return
            Dim gr As UltraGridRow = Nothing
            SyncLock _rows
                If Not _rows.TryGetValue(r, gr) Then Return
            End SyncLock
            If Not gr.Appearance.BackColor.IsEmpty Then e.CellStyle.BackColor = gr.Appearance.BackColor
        End Sub

        ''' <summary>
        ''' The DataGridView inside: a mouse press on a cell raises BeforeCellActivate first; cancelled, the
        ''' press does nothing.
        ''' </summary>
        Private Class InnerGrid
            Inherits DataGridView

            Private ReadOnly _owner As UltraGrid
            Private _cancelled As Boolean

            Public Sub New(owner As UltraGrid)
                _owner = owner
            End Sub

            Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
                Dim hit As HitTestInfo = HitTest(e.X, e.Y)
                _cancelled = hit.Type = DataGridViewHitTestType.Cell AndAlso Not _owner.ActivateCell(hit.RowIndex, hit.ColumnIndex)
                If Not _cancelled Then MyBase.OnMouseDown(e)
            End Sub

            Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
                If _cancelled Then
                    _cancelled = False
                Else
                    MyBase.OnMouseUp(e)
                End If
            End Sub
        End Class
    End Class

    ''' <summary>DisplayLayout and e.Layout: the bands (designer ones in BandsSerializer, the bound one in Bands(0)) and settings.</summary>
    Public Class UltraGridLayout
        Friend Sub New(grid As UltraGrid)
            Me.Grid = grid
        End Sub

        Public ReadOnly Property Grid As UltraGrid
        Public ReadOnly Property Bands As New List(Of UltraGridBand)()
        Public ReadOnly Property BandsSerializer As New List(Of UltraGridBand)()
        Public ReadOnly Property Override As New UltraGridOverride()
        Public ReadOnly Property AddNewBox As New AddNewBox()
        Public Property ViewStyle As ViewStyle
        Public Property Appearance As Appearance
        Public Property AutoFitStyle As AutoFitStyle
        Public Property BorderStyle As UIElementBorderStyle
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property RowConnectorStyle As RowConnectorStyle
        Public Property ScrollBarLook As UltraWinScrollBar.ScrollBarLook
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
    End Class

    ''' <summary>
    ''' DisplayLayout.Override. Used: AllowAddNew (anything but No gives an add-row), AllowDelete,
    ''' CellClickAction RowSelect (whole-row selection, no editing) and SelectTypeRow Extended (several rows).
    ''' </summary>
    Public Class UltraGridOverride
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowDelete As DefaultableBoolean
        Public Property CellClickAction As CellClickAction
        Public Property SelectTypeRow As SelectType
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeCol As SelectType
        Public Property AllowColMoving As AllowColMoving
        Public Property AllowColSizing As AllowColSizing
        Public Property AllowColSwapping As AllowColSwapping
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property CellPadding As Integer
        Public Property RowSelectors As DefaultableBoolean
        Public Property RowSizing As RowSizing
        Public Property AddRowAppearance As Appearance
        Public Property CardAreaAppearance As Appearance
        Public Property CellAppearance As Appearance
        Public Property HeaderAppearance As Appearance
        Public Property HotTrackRowSelectorAppearance As Appearance
        Public Property RowAppearance As Appearance
        Public Property RowSelectorAppearance As Appearance
        Public Property SelectedRowAppearance As Appearance
        Public Property TemplateAddRowAppearance As Appearance
    End Class

    Public Class AddNewBox
        Public Property Prompt As String
    End Class

    ''' <summary>A band: its columns and column filters. Table columns missing from it are added when it is bound.</summary>
    Public Class UltraGridBand
        Public Sub New(key As String, parentIndex As Integer)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Columns As New UltraGridColumnsCollection()
        Public ReadOnly Property ColumnFilters As New ColumnFiltersCollection()
        Public Property RowLayoutLabelStyle As RowLayoutLabelStyle
        Public Property ScrollTipField As String
        Public Property UseRowLayout As Boolean

        Friend Sub SyncColumns(t As DataTable)
            For Each dc As DataColumn In t.Columns
                If Columns(dc.ColumnName) Is Nothing Then
                    Dim c As New UltraGridColumn(dc.ColumnName)
                    c.Header.VisiblePosition = Columns.Count
                    Columns.Add(c)
                End If
            Next
        End Sub

        ''' <summary>True when the row meets every filter condition.</summary>
        Friend Function Passes(row As DataRow) As Boolean
            For Each f As ColumnFilter In ColumnFilters.Filters
                Dim cell As Object = DBNull.Value
                If row.Table.Columns.Contains(f.Key) Then cell = row(f.Key)
                For Each v As Object In f.FilterConditions.Values
                    Dim cellNull As Boolean = cell Is Nothing OrElse TypeOf cell Is DBNull
                    Dim valueNull As Boolean = v Is Nothing OrElse TypeOf v Is DBNull
                    If cellNull OrElse valueNull Then
                        If cellNull <> valueNull Then Return False
                    ElseIf AsText(cell) <> AsText(v) Then
                        Return False
                    End If
                Next
            Next
            Return True
        End Function

        Private Shared Function AsText(v As Object) As String
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function
    End Class

    Public Class UltraGridColumnsCollection
        Implements IEnumerable(Of UltraGridColumn)

        Private ReadOnly _list As New List(Of UltraGridColumn)()

        Public Sub AddRange(columns As Object())
            For Each c As Object In columns
                _list.Add(CType(c, UltraGridColumn))
            Next
        End Sub

        Friend Sub Add(column As UltraGridColumn)
            _list.Add(column)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridColumn
            Get
                Return _list(index)
            End Get
        End Property

        ''' <summary>The column with this key, or Nothing.</summary>
        Default Public ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                For Each c As UltraGridColumn In _list
                    If String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of UltraGridColumn) Implements IEnumerable(Of UltraGridColumn).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class ColumnFiltersCollection
        Friend ReadOnly Filters As New List(Of ColumnFilter)()

        ''' <summary>The filter of the column with this key, made on first use.</summary>
        Default Public ReadOnly Property Item(key As String) As ColumnFilter
            Get
                For Each f As ColumnFilter In Filters
                    If String.Equals(f.Key, key, StringComparison.OrdinalIgnoreCase) Then Return f
                Next
                Dim nf As New ColumnFilter(key)
                Filters.Add(nf)
                Return nf
            End Get
        End Property
    End Class

    Public Class ColumnFilter
        Friend Sub New(key As String)
            Me.Key = key
        End Sub
        Friend ReadOnly Key As String
        Public ReadOnly Property FilterConditions As New FilterConditionsCollection()
    End Class

    Public Class FilterConditionsCollection
        ''' <summary>The compare values; the only operator is Equals.</summary>
        Friend ReadOnly Values As New List(Of Object)()

        Public Sub Add(comparisionOperator As FilterComparisionOperator, compareValue As Object)
            Values.Add(compareValue)
        End Sub
    End Class

    Public Class UltraGridColumn
        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public Sub New(key As String, index As Integer)
            Me.New(key)
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Header As New UltraGridColumnHeader()
        Public Property Hidden As Boolean
        ''' <summary>Also the column's share of the grid width.</summary>
        Public Property Width As Integer
        Public Property MinWidth As Integer
        Public Property MaxWidth As Integer
        Public Property DataType As Type
        ''' <summary>The value of a cell of a column the table does not have.</summary>
        Public Property DefaultCellValue As Object
        Public Property CellAppearance As Appearance
        Public ReadOnly Property RowLayoutColumnInfo As New RowLayoutColumnInfo()
    End Class

    Public Class UltraGridColumnHeader
        Public Property Caption As String
        Public Property VisiblePosition As Integer
    End Class

    Public Class RowLayoutColumnInfo
        Public Property LabelSpan As Integer
        Public Property PreferredCellSize As Size
        Public Property PreferredLabelSize As Size
    End Class

    ''' <summary>A table row seen through a grid. Cells read and write the DataRow.</summary>
    Public Class UltraGridRow
        Private ReadOnly _grid As UltraGrid
        Friend ReadOnly Row As DataRow
        Private ReadOnly _cellCache As New Dictionary(Of String, UltraGridCell)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(grid As UltraGrid, row As DataRow)
            _grid = grid
            Me.Row = row
            Cells = New UltraGridCellsCollection(Me)
        End Sub

        Public ReadOnly Property Cells As UltraGridCellsCollection
        Public Property Appearance As New Appearance()

        ''' <summary>True when the band's column filters hide the row.</summary>
        Public ReadOnly Property IsFilteredOut As Boolean
            Get
                Dim b As UltraGridBand = _grid.Band
                Return b IsNot Nothing AndAlso Not b.Passes(Row)
            End Get
        End Property

        Friend Function Cell(index As Integer) As UltraGridCell
            Dim b As UltraGridBand = _grid.Band
            If b IsNot Nothing AndAlso index < b.Columns.Count Then Return Cell(b.Columns(index).Key)
            Return Cell(Row.Table.Columns(index).ColumnName)
        End Function

        Friend Function Cell(key As String) As UltraGridCell
            SyncLock _cellCache
                Dim c As UltraGridCell = Nothing
                If Not _cellCache.TryGetValue(key, c) Then
                    Dim b As UltraGridBand = _grid.Band
                    c = New UltraGridCell(Me, key, If(b Is Nothing, Nothing, b.Columns(key)))
                    _cellCache.Add(key, c)
                End If
                Return c
            End SyncLock
        End Function
    End Class

    Public Class UltraGridCellsCollection
        Private ReadOnly _row As UltraGridRow

        Friend Sub New(row As UltraGridRow)
            _row = row
        End Sub

        ''' <summary>The cell of the band's column at this index.</summary>
        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return _row.Cell(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Return _row.Cell(key)
            End Get
        End Property
    End Class

    Public Class UltraGridCell
        Private ReadOnly _key As String
        Private _unbound As Object

        Friend Sub New(row As UltraGridRow, key As String, column As UltraGridColumn)
            Me.Row = row
            _key = key
            If column IsNot Nothing Then _unbound = column.DefaultCellValue
        End Sub

        Public ReadOnly Property Row As UltraGridRow
        Public Property Appearance As New Appearance()
        Public Property EditorControl As Object

        ''' <summary>The DataRow's value (DBNull when empty); a column the table lacks keeps its value here.</summary>
        Public Property Value As Object
            Get
                If Row.Row.Table.Columns.Contains(_key) Then Return Row.Row(_key)
                Return _unbound
            End Get
            Set(value As Object)
                If Row.Row.Table.Columns.Contains(_key) Then
                    Row.Row(_key) = If(value, DBNull.Value)
                Else
                    _unbound = value
                End If
            End Set
        End Property
    End Class

    ''' <summary>grid.Selected: Rows are the rows selected in the grid now.</summary>
    Public Class UltraGridSelected
        Private ReadOnly _grid As UltraGrid

        Friend Sub New(grid As UltraGrid)
            _grid = grid
        End Sub

        Public ReadOnly Property Rows As List(Of UltraGridRow)
            Get
                Return _grid.SelectedRowList()
            End Get
        End Property
    End Class

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
        Public Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
        Public ReadOnly Property Layout As UltraGridLayout
    End Class

    Public Class InitializeRowEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class

    Public Class CancelableCellEventArgs
        Inherits CancelEventArgs
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class

    Public Class BeforeRowInsertEventArgs
        Inherits CancelEventArgs
    End Class

End Namespace
