' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.ColumnView (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A view made of columns over the rows of the grid's data source. Row handles 0..RowCount-1 number
    ''' the rows after filter and sort; GridControl.NewItemRowHandle is the row being added.</summary>
    Partial Public MustInherit Class ColumnView
        Inherits BaseView

        Private _ownDataSource As Object
        Private _list As IList
        Private _bindingList As IBindingList
        Private _props As PropertyDescriptorCollection = PropertyDescriptorCollection.Empty
        Private _listBound As Boolean
        Private ReadOnly _rows As New List(Of Integer)()
        Private _rowsDirty As Boolean = True
        Private _focused As Integer = GridControl.InvalidRowHandle
        Private _focusedColumn As GridColumn
        Private ReadOnly _selected As New List(Of Integer)()
        Private _newRowIndex As Integer = -1
        Private _rowModified As Boolean
        ' The focused existing row's values from before its first change (field name -> value), and that row.
        Private ReadOnly _oldValues As New Dictionary(Of String, Object)()
        Private _oldValuesRow As Object
        Private _suppressListChanged As Boolean
        Private _findFilterText As String = ""
        Private _viewFilterString As String = ""
        Private _filterEvaluatorText As String
        Private _filterEvaluator As ExpressionEvaluator
        Private _dataVersion As Integer
        Private _populatePending As Boolean

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event FocusedColumnChanged As FocusedColumnChangedEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event CellValueChanging As CellValueChangedEventHandler
        Public Event ValidateRow As ValidateRowEventHandler
        Public Event RowUpdated As RowObjectEventHandler
        Public Event InvalidRowException As InvalidRowExceptionEventHandler
        Public Event InitNewRow As DevExpress.XtraGrid.Views.Grid.InitNewRowEventHandler
        Public Event ShowingEditor As CancelEventHandler
        Public Event ShownEditor As EventHandler
        Public Event HiddenEditor As EventHandler
        Public Event CustomColumnDisplayText As CustomColumnDisplayTextEventHandler
        Public Event CustomUnboundColumnData As CustomColumnDataEventHandler
        Public Event CustomSummaryCalculate As CustomSummaryEventHandler
        Public Event SelectionChanged As SelectionChangedEventHandler
        Public Event ColumnFilterChanged As EventHandler
        Public Event DataSourceChanged As EventHandler

        Protected Sub New()
            Columns = New GridColumnCollection(Me)
            SortInfo = New GridColumnSortInfoCollection(Me)
            ActiveFilter = New ViewFilter(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Columns As GridColumnCollection

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property FormatConditions As New StyleFormatConditionCollection()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property FormatRules As New GridFormatRuleCollection()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsFind As New ColumnViewOptionsFind()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsFilter As New ColumnViewOptionsFilter()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsLayout As New OptionsLayoutGrid()

        Private _optionsBehavior As ColumnViewOptionsBehavior
        Private _optionsSelection As ColumnViewOptionsSelection

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsBehavior As ColumnViewOptionsBehavior
            Get
                If _optionsBehavior Is Nothing Then _optionsBehavior = CreateOptionsBehavior()
                Return _optionsBehavior
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsSelection As ColumnViewOptionsSelection
            Get
                If _optionsSelection Is Nothing Then _optionsSelection = CreateOptionsSelection()
                Return _optionsSelection
            End Get
        End Property

        Protected Overridable Function CreateOptionsBehavior() As ColumnViewOptionsBehavior
            Return New ColumnViewOptionsBehavior()
        End Function

        Protected Overridable Function CreateOptionsSelection() As ColumnViewOptionsSelection
            Return New ColumnViewOptionsSelection()
        End Function

        ''' <summary>The column filters; ActiveFilterString joins them with the view's own filter.</summary>
        <Browsable(False)>
        Public ReadOnly Property ActiveFilter As ViewFilter

        Public Property ActiveFilterEnabled As Boolean = True

        ''' <summary>Creates the column type of this view (GridColumn; TileViewColumn for tile views).</summary>
        Friend Overridable Function CreateColumn() As GridColumn
            Return New GridColumn()
        End Function

        ' ---------------------------------------------------------------- data source

        ''' <summary>The rows' source: the grid's DataSource (or one given to a view used outside a grid).</summary>
        <Browsable(False)>
        Public Property DataSource As Object
            Get
                If _ownDataSource IsNot Nothing Then Return _ownDataSource
                If GridControl Is Nothing Then Return Nothing
                Return GridControl.DataSource
            End Get
            Set(value As Object)
                _ownDataSource = value
                OnDataSourceChanged()
            End Set
        End Property

        ''' <summary>Version counter of the rows and values; summaries recompute when it moves.</summary>
        Friend ReadOnly Property DataVersion As Integer
            Get
                Return _dataVersion
            End Get
        End Property

        Friend Overrides Sub OnDataSourceChanged()
            Unbind()
            _rowsDirty = True
            _dataVersion += 1
            _selected.Clear()
            _newRowIndex = -1
            _rowModified = False
            Dim prev = _focused
            _focused = GridControl.InvalidRowHandle
            ' A view without columns shows every field; while it is being initialized its columns may still come.
            _populatePending = Columns.Count = 0 AndAlso OptionsBehavior.AutoPopulateColumns AndAlso DataSource IsNot Nothing
            If _populatePending AndAlso Not IsLockUpdate AndAlso Not (GridControl IsNot Nothing AndAlso GridControl.IsInitializing) Then
                _populatePending = False
                PopulateColumns()
            End If
            RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            If prev <> GridControl.InvalidRowHandle Then RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, _focused))
            ' The rows are read when first needed (the grid shows them, or the program asks for a row).
            If GridControl IsNot Nothing AndAlso GridControl.IsHandleCreated Then EnsureRows()
            OnLayoutChanged()
        End Sub

        Public Overrides Sub EndUpdate()
            MyBase.EndUpdate()
            If _populatePending AndAlso Not IsLockUpdate AndAlso Not (GridControl IsNot Nothing AndAlso GridControl.IsInitializing) Then
                _populatePending = False
                If Columns.Count = 0 Then PopulateColumns()
            End If
        End Sub

        Private Sub EnsureList()
            If _listBound Then Return
            _listBound = True
            Dim src = DataSource
            Dim member = If(_ownDataSource Is Nothing AndAlso GridControl IsNot Nothing, GridControl.DataMember, "")
            _list = DataFieldAccessor.GetList(src, member)
            _props = If(_list Is Nothing, PropertyDescriptorCollection.Empty, DataFieldAccessor.GetItemProperties(_list))
            _bindingList = TryCast(_list, IBindingList)
            If _bindingList IsNot Nothing Then AddHandler _bindingList.ListChanged, AddressOf OnListChanged
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Unbind()
            MyBase.Dispose(disposing)
        End Sub

        Private Sub Unbind()
            If _bindingList IsNot Nothing Then RemoveHandler _bindingList.ListChanged, AddressOf OnListChanged
            _bindingList = Nothing
            _list = Nothing
            _props = PropertyDescriptorCollection.Empty
            _listBound = False
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If _suppressListChanged Then Return
            ' The focused object as the rows stood before the change, to find it again afterwards.
            Dim before As Object = Nothing
            If Not _rowsDirty AndAlso _focused >= 0 AndAlso _focused < _rows.Count AndAlso _rows(_focused) < _list.Count Then before = _list(_rows(_focused))
            ' The ticked rows as list indices, moved with the change, to tick the same rows afterwards.
            Dim ticked = If(_rowsDirty, Nothing, _selected.Where(Function(x) x >= 0 AndAlso x < _rows.Count).Select(Function(x) _rows(x)).ToList())
            If ticked IsNot Nothing AndAlso e.ListChangedType = ListChangedType.ItemDeleted Then ticked = ticked.Where(Function(i) i <> e.NewIndex).Select(Function(i) If(i > e.NewIndex, i - 1, i)).ToList()
            If ticked IsNot Nothing AndAlso e.ListChangedType = ListChangedType.ItemAdded Then ticked = ticked.Select(Function(i) If(i >= e.NewIndex, i + 1, i)).ToList()
            _dataVersion += 1
            Select Case e.ListChangedType
                Case ListChangedType.ItemChanged
                    If SortInfo.Count > 0 OrElse HasFilter() Then _rowsDirty = True
                Case ListChangedType.PropertyDescriptorAdded, ListChangedType.PropertyDescriptorChanged, ListChangedType.PropertyDescriptorDeleted
                    _props = DataFieldAccessor.GetItemProperties(_list)
                    _rowsDirty = True
                Case Else
                    If _newRowIndex >= 0 AndAlso (_newRowIndex >= _list.Count) Then _newRowIndex = -1
                    ' The rows move under the open cell editor: it closes without writing to another row.
                    If GridControl IsNot Nothing AndAlso e.ListChangedType <> ListChangedType.ItemAdded Then GridControl.CloseCellEditor(Me, False)
                    _rowsDirty = True
            End Select
            Dim focusedRow = before
            If _rowsDirty Then
                EnsureRows()
                If _focused <> GridControl.NewItemRowHandle Then
                    Dim h = If(focusedRow Is Nothing, -1, GetRowHandleOfObject(focusedRow))
                    Dim prev = _focused
                    If h >= 0 Then
                        _focused = h
                    ElseIf _rows.Count = 0 Then
                        _focused = GridControl.InvalidRowHandle
                    Else
                        _focused = Math.Max(0, Math.Min(_focused, _rows.Count - 1))
                    End If
                    If ticked Is Nothing Then
                        _selected.RemoveAll(Function(x) x >= _rows.Count)
                    Else
                        _selected.Clear()
                        _selected.AddRange(ticked.Select(Function(i) _rows.IndexOf(i)).Where(Function(x) x >= 0))
                    End If
                    If prev <> _focused Then
                        SyncCurrency()
                        RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, _focused))
                    End If
                End If
            End If
            If GridControl IsNot Nothing Then GridControl.RefreshView(Me, _rowsDirty OrElse e.ListChangedType <> ListChangedType.ItemChanged)
        End Sub

        ''' <summary>Adds a column for each field of the data source (visible, in the source's order).</summary>
        Public Sub PopulateColumns()
            EnsureList()
            BeginUpdate()
            Try
                Columns.Clear()
                Dim i = 0
                For Each pd As PropertyDescriptor In _props
                    If Not pd.IsBrowsable Then Continue For
                    If GetType(IList).IsAssignableFrom(pd.PropertyType) AndAlso pd.PropertyType IsNot GetType(Byte()) Then Continue For
                    Dim c = CreateColumn()
                    c.FieldName = pd.Name
                    c.Name = "col" & pd.Name
                    c.Caption = If(String.IsNullOrEmpty(pd.DisplayName), pd.Name, pd.DisplayName)
                    Columns.Add(c)
                    c.VisibleIndex = i
                    i += 1
                Next
            Finally
                EndUpdate()
            End Try
        End Sub

        Public Sub PopulateColumns(dataSource As Object)
            Me.DataSource = dataSource
            PopulateColumns()
        End Sub

        ''' <summary>The type of a field of the rows.</summary>
        Public Function GetFieldType(fieldName As String) As Type
            EnsureList()
            Return DataFieldAccessor.GetFieldType(_props, fieldName)
        End Function

        ''' <summary>The rows of the data source (Nothing when there is none).</summary>
        <Browsable(False)>
        Public ReadOnly Property DataRows As IList
            Get
                EnsureList()
                Return _list
            End Get
        End Property

        ' ---------------------------------------------------------------- rows, filter and sort

        Friend Sub OnDataShapeChanged()
            _rowsDirty = True
            _dataVersion += 1
            OnLayoutChanged()
        End Sub

        Friend Sub OnFilterChanged()
            Dim row = GetRow(_focused)
            _rowsDirty = True
            _dataVersion += 1
            EnsureRows()
            If _focused <> GridControl.NewItemRowHandle Then
                Dim prev = _focused
                Dim h = If(row Is Nothing, -1, GetRowHandleOfObject(row))
                _focused = If(h >= 0, h, If(_rows.Count > 0, 0, GridControl.InvalidRowHandle))
                If prev <> _focused Then
                    SyncCurrency()
                    RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, _focused))
                End If
            End If
            RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
            OnLayoutChanged()
        End Sub

        Public Overrides Sub RefreshData()
            Dim row = GetRow(_focused)
            Dim tickedRows = _selected.Select(Function(x) GetRow(x)).ToList()
            _props = PropertyDescriptorCollection.Empty
            Unbind()
            EnsureList()
            _rowsDirty = True
            _dataVersion += 1
            EnsureRows()
            If _focused <> GridControl.NewItemRowHandle Then
                Dim prev = _focused
                Dim h = If(row Is Nothing, -1, GetRowHandleOfObject(row))
                If h >= 0 Then
                    _focused = h
                Else
                    _focused = If(_rows.Count = 0, GridControl.InvalidRowHandle, Math.Max(0, Math.Min(_focused, _rows.Count - 1)))
                End If
                ' The ticked rows stay with their objects, not on their old row numbers.
                _selected.Clear()
                _selected.AddRange(tickedRows.Select(Function(r) GetRowHandleOfObject(r)).Where(Function(x) x >= 0))
                If prev <> _focused Then
                    SyncCurrency()
                    RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, _focused))
                End If
            End If
            MyBase.RefreshData()
        End Sub

        Private Function HasFilter() As Boolean
            Return _findFilterText <> "" OrElse (ActiveFilterEnabled AndAlso ActiveFilterString <> "")
        End Function

        Private Sub EnsureRows()
            EnsureList()
            If Not _rowsDirty Then Return
            _rowsDirty = False
            _rows.Clear()
            If _list Is Nothing Then Return
            Dim filter = If(ActiveFilterEnabled, ActiveFilterString, "")
            Dim evaluator As ExpressionEvaluator = Nothing
            If filter <> "" Then
                Try
                    If _filterEvaluator Is Nothing OrElse _filterEvaluatorText <> filter Then
                        _filterEvaluator = New ExpressionEvaluator(filter)
                        _filterEvaluatorText = filter
                    End If
                    evaluator = _filterEvaluator
                Catch ex As Exception
                    evaluator = Nothing
                End Try
            End If
            Dim findCols As List(Of GridColumn) = Nothing
            Dim find = _findFilterText.Trim()
            If find <> "" Then findCols = FindColumns()
            For i = 0 To _list.Count - 1
                If i = _newRowIndex Then Continue For
                Dim row = _list(i)
                If evaluator IsNot Nothing Then
                    Dim fit As Boolean
                    Try
                        fit = evaluator.Fit(row)
                    Catch ex As Exception
                        fit = True
                    End Try
                    If Not fit Then Continue For
                End If
                If findCols IsNot Nothing AndAlso Not RowContains(i, row, findCols, find) Then Continue For
                _rows.Add(i)
            Next
            ' Grouped columns (GroupIndex 0 and up) only become the first sort keys, in GroupIndex
            ' order, ahead of the SortInfo columns. No group rows are built, unlike DevExpress,
            ' which puts the data rows under group rows.
            Dim keys = Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex) _
                .Select(Function(c) New KeyValuePair(Of GridColumn, Boolean)(c, c.SortOrder = ColumnSortOrder.Descending)).ToList()
            For Each si In SortInfo
                If si.Column Is Nothing OrElse si.Column.GroupIndex >= 0 OrElse si.SortOrder = ColumnSortOrder.None Then Continue For
                keys.Add(New KeyValuePair(Of GridColumn, Boolean)(si.Column, si.SortOrder = ColumnSortOrder.Descending))
            Next
            If keys.Count > 0 AndAlso _rows.Count > 1 Then SortRows(keys)
            ' A view with rows always has a focused row: the first one when none was focused yet.
            If _focused = GridControl.InvalidRowHandle AndAlso _rows.Count > 0 Then
                _focused = 0
                SyncCurrency()
                RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(GridControl.InvalidRowHandle, 0))
            End If
        End Sub

        Private Sub SortRows(keys As List(Of KeyValuePair(Of GridColumn, Boolean)))
            Dim values = _rows.ToDictionary(Function(i) i, Function(i) keys.Select(Function(k) SortValue(i, k.Key)).ToArray())
            Dim sorted = _rows.ToList()
            sorted.Sort(Function(a, b)
                            Dim va = values(a), vb = values(b)
                            For k = 0 To keys.Count - 1
                                Dim c = CompareValues(va(k), vb(k))
                                If c <> 0 Then Return If(keys(k).Value, -c, c)
                            Next
                            Return a.CompareTo(b)
                        End Function)
            _rows.Clear()
            _rows.AddRange(sorted)
        End Sub

        Private Function SortValue(listIndex As Integer, col As GridColumn) As Object
            Dim v = GetListSourceRowCellValue(listIndex, col)
            If col.SortMode = ColumnSortMode.DisplayText Then Return GetDisplayTextCore(col, v, listIndex, GridControl.InvalidRowHandle)
            Return v
        End Function

        ''' <summary>Orders two cell values: empty first, numbers and dates by value, the rest by text.</summary>
        Friend Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim na = a Is Nothing OrElse TypeOf a Is DBNull, nb = b Is Nothing OrElse TypeOf b Is DBNull
            If na OrElse nb Then Return If(na AndAlso nb, 0, If(na, -1, 1))
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String AndAlso Not TypeOf b Is String Then
                Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
            End If
            If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return DirectCast(a, IComparable).CompareTo(b)
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCultureIgnoreCase)
        End Function

        Private Function FindColumns() As List(Of GridColumn)
            Dim spec = If(OptionsFind.FindFilterColumns, "*").Trim()
            If spec = "" OrElse spec = "*" Then Return VisibleColumns
            Dim names = spec.Split(";"c).Select(Function(s) s.Trim()).ToList()
            Return Columns.Where(Function(c) names.Contains(c.FieldName)).ToList()
        End Function

        Private Function RowContains(listIndex As Integer, row As Object, cols As List(Of GridColumn), text As String) As Boolean
            For Each c In cols
                Dim t = GetDisplayTextCore(c, GetListSourceRowCellValue(listIndex, c), listIndex, GridControl.InvalidRowHandle)
                If t IsNot Nothing AndAlso t.IndexOf(text, StringComparison.CurrentCultureIgnoreCase) >= 0 Then Return True
            Next
            Return False
        End Function

        ''' <summary>The text of the find panel; only rows containing it are shown.</summary>
        <Browsable(False)>
        Public Property FindFilterText As String
            Get
                Return _findFilterText
            End Get
            Set(value As String)
                value = If(value, "")
                If value = _findFilterText Then Return
                _findFilterText = value
                OnFilterChanged()
            End Set
        End Property

        Public Sub ApplyFindFilter(text As String)
            FindFilterText = text
        End Sub

        ''' <summary>The filter of the view as a criteria string: its column filters and the filter set on it.</summary>
        <Browsable(False)>
        Public Property ActiveFilterString As String
            Get
                Dim cols = ActiveFilter.Expression
                If _viewFilterString = "" Then Return cols
                If cols = "" Then Return _viewFilterString
                Return "(" & _viewFilterString & ") And " & cols
            End Get
            Set(value As String)
                BeginUpdate()
                Try
                    ActiveFilter.Clear()
                    _viewFilterString = If(value, "")
                Finally
                    EndUpdate()
                End Try
                OnFilterChanged()
            End Set
        End Property

        <Browsable(False)>
        Public Property ActiveFilterCriteria As CriteriaOperator
            Get
                Dim s = ActiveFilterString
                If s = "" Then Return Nothing
                Return CriteriaOperator.Parse(s)
            End Get
            Set(value As CriteriaOperator)
                ActiveFilterString = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        Public Sub ClearColumnsFilter()
            ActiveFilterString = ""
        End Sub

        ' ---------------------------------------------------------------- row handles

        ''' <summary>Number of data rows shown (after filter; without the row being added).</summary>
        <Browsable(False)>
        Public ReadOnly Property RowCount As Integer
            Get
                EnsureRows()
                Return _rows.Count
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property DataRowCount As Integer
            Get
                Return RowCount
            End Get
        End Property

        ''' <summary>True while a new row is being added (its handle is GridControl.NewItemRowHandle).</summary>
        <Browsable(False)>
        Public ReadOnly Property IsNewRowEditing As Boolean
            Get
                Return _newRowIndex >= 0
            End Get
        End Property

        Public Function IsNewItemRow(rowHandle As Integer) As Boolean
            Return rowHandle = GridControl.NewItemRowHandle
        End Function

        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            If rowHandle = GridControl.NewItemRowHandle Then Return _newRowIndex >= 0
            Return rowHandle >= 0 AndAlso rowHandle < RowCount
        End Function

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Return IsValidRowHandle(rowHandle)
        End Function

        ''' <summary>
        ''' This is always False in this stub because it never builds group rows. In DevExpress grid
        ''' views, group rows have negative handles and IsGroupRow returns True for them.
        ''' </summary>
        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            Return False
        End Function

        ''' <summary>The index in the data source of a row handle (-1 when none).</summary>
        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            If rowHandle = GridControl.NewItemRowHandle Then Return _newRowIndex
            EnsureRows()
            If rowHandle < 0 OrElse rowHandle >= _rows.Count Then Return -1
            Return _rows(rowHandle)
        End Function

        ''' <summary>The row handle of an index of the data source (InvalidRowHandle when the row is filtered out).</summary>
        Public Function GetRowHandle(dataSourceIndex As Integer) As Integer
            If dataSourceIndex >= 0 AndAlso dataSourceIndex = _newRowIndex Then Return GridControl.NewItemRowHandle
            EnsureRows()
            Dim h = _rows.IndexOf(dataSourceIndex)
            Return If(h >= 0, h, GridControl.InvalidRowHandle)
        End Function

        ''' <summary>
        ''' The handle is returned unchanged because this stub has no group rows. In DevExpress a
        ''' row's visible index and its handle differ once rows are grouped.
        ''' </summary>
        Public Function GetVisibleIndex(rowHandle As Integer) As Integer
            Return rowHandle
        End Function

        Public Function GetVisibleRowHandle(visibleIndex As Integer) As Integer
            Return If(visibleIndex >= 0 AndAlso visibleIndex < RowCount, visibleIndex, GridControl.InvalidRowHandle)
        End Function

        Private Function GetRowHandleOfObject(row As Object) As Integer
            If _list Is Nothing OrElse row Is Nothing Then Return -1
            Dim idx = _list.IndexOf(row)
            If idx < 0 Then Return -1
            Return _rows.IndexOf(idx)
        End Function

        ''' <summary>The data object of a row (a DataRowView for tables).</summary>
        Public Function GetRow(rowHandle As Integer) As Object
            Dim idx = GetDataSourceRowIndex(rowHandle)
            If idx < 0 OrElse _list Is Nothing OrElse idx >= _list.Count Then Return Nothing
            Return _list(idx)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim v = TryCast(GetRow(rowHandle), DataRowView)
            Return If(v Is Nothing, Nothing, v.Row)
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(_focused)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(_focused)
        End Function

        Public Function GetFocusedDataSourceRowIndex() As Integer
            Return GetDataSourceRowIndex(_focused)
        End Function

        ' ---------------------------------------------------------------- focus

        ''' <summary>The focused row; setting it first saves the row being left (ValidateRow, RowUpdated).</summary>
        <Browsable(False)>
        Public Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
            Set(value As Integer)
                SetFocusedRowHandleCore(value)
            End Set
        End Property

        Friend Function SetFocusedRowHandleCore(value As Integer) As Boolean
            EnsureRows()
            If value <> GridControl.NewItemRowHandle Then
                If _rows.Count = 0 Then
                    value = GridControl.InvalidRowHandle
                ElseIf value >= _rows.Count Then
                    value = _rows.Count - 1
                ElseIf value < 0 AndAlso value <> GridControl.InvalidRowHandle Then
                    value = 0
                End If
            End If
            If value = _focused Then Return True
            Dim leavingRow = GetRow(_focused), leavingNew = _newRowIndex >= 0
            If Not UpdateCurrentRow() Then Return False
            ' Saving a new row gives it a data-row handle; a request for the row being added then means that row.
            If value = GridControl.NewItemRowHandle AndAlso leavingNew AndAlso _newRowIndex < 0 Then
                value = GetRowHandleOfObject(leavingRow)
                If value < 0 Then value = If(_rows.Count > 0, _rows.Count - 1, GridControl.InvalidRowHandle)
            End If
            Dim prev = _focused
            If value = prev Then Return True
            _focused = value
            If Not OptionsSelection.MultiSelect Then _selected.Clear()
            SyncCurrency()
            If GridControl IsNot Nothing Then GridControl.OnViewFocusChanged(Me)
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, _focused))
            Return True
        End Function

        ''' <summary>Moves the form's CurrencyManager of the data source to the focused row.</summary>
        Private Sub SyncCurrency()
            Dim grid = GridControl
            ' Not before the grid is created: Mono keeps the BindingContext read here on every parent, and then binds no
            ' editor beside the grid when the form is created (a record form filling its grid in Load).
            If grid Is Nothing OrElse Not grid.Created OrElse _ownDataSource IsNot Nothing OrElse DataSource Is Nothing Then Return
            Dim idx = GetDataSourceRowIndex(_focused)
            If idx < 0 Then Return
            Try
                Dim ctx = grid.BindingContext
                If ctx Is Nothing Then Return
                Dim cm = TryCast(ctx(DataSource, If(grid.DataMember, "")), CurrencyManager)
                ' Mono's CurrencyManager keeps its position when a reset shrinks the list; moving it from there throws.
                If cm IsNot Nothing AndAlso idx < cm.Count AndAlso cm.Position < cm.Count AndAlso cm.Position <> idx Then cm.Position = idx
            Catch ex As ArgumentException
            End Try
        End Sub

        <Browsable(False)>
        Public Property FocusedColumn As GridColumn
            Get
                If _focusedColumn Is Nothing OrElse _focusedColumn.View IsNot Me OrElse Not _focusedColumn.Visible Then
                    ' The first visible column that takes the focus (the first one when none does).
                    Dim vis = VisibleColumns
                    Return If(vis.FirstOrDefault(Function(c) c.OptionsColumn.AllowFocus), vis.FirstOrDefault())
                End If
                Return _focusedColumn
            End Get
            Set(value As GridColumn)
                Dim prev = FocusedColumn
                _focusedColumn = value
                If prev IsNot value Then
                    If GridControl IsNot Nothing Then GridControl.OnViewFocusChanged(Me)
                    RaiseEvent FocusedColumnChanged(Me, New FocusedColumnChangedEventArgs(prev, value))
                End If
            End Set
        End Property

        Friend Sub SetFocusedColumnFromDisplay(col As GridColumn)
            If col Is Nothing OrElse col Is FocusedColumn Then Return
            Dim prev = FocusedColumn
            _focusedColumn = col
            RaiseEvent FocusedColumnChanged(Me, New FocusedColumnChangedEventArgs(prev, col))
        End Sub

        Public Sub MoveFirst()
            FocusedRowHandle = 0
        End Sub

        Public Sub MoveLast()
            FocusedRowHandle = RowCount - 1
        End Sub

        Public Sub MoveNext()
            If _focused = GridControl.NewItemRowHandle Then Return
            If _focused + 1 < RowCount Then FocusedRowHandle = _focused + 1
        End Sub

        Public Sub MovePrev()
            If _focused > 0 Then FocusedRowHandle = _focused - 1
        End Sub

        Public Sub MoveBy(delta As Integer)
            FocusedRowHandle = Math.Max(0, Math.Min(RowCount - 1, _focused + delta))
        End Sub

        ''' <summary>
        ''' A page here is a fixed 20 rows, clamped by MoveBy to 0..RowCount-1. DevExpress instead
        ''' moves by the number of rows the view shows at once.
        ''' </summary>
        Public Sub MoveNextPage()
            MoveBy(20)
        End Sub

        Public Sub MovePrevPage()
            MoveBy(-20)
        End Sub

        Public Sub MoveTo(rowHandle As Integer)
            FocusedRowHandle = rowHandle
        End Sub

        ''' <summary>The handle of the first row whose field equals the value (InvalidRowHandle when none).</summary>
        Public Function LocateByValue(fieldName As String, value As Object) As Integer
            For h = 0 To RowCount - 1
                Dim v = GetRowCellValue(h, fieldName)
                If Object.Equals(v, value) OrElse (v IsNot Nothing AndAlso value IsNot Nothing AndAlso CompareValues(v, value) = 0) Then Return h
            Next
            Return GridControl.InvalidRowHandle
        End Function

        Public Function LocateByValue(startRowHandle As Integer, column As GridColumn, value As Object) As Integer
            For h = Math.Max(0, startRowHandle) To RowCount - 1
                Dim v = GetRowCellValue(h, column)
                If Object.Equals(v, value) OrElse (v IsNot Nothing AndAlso value IsNot Nothing AndAlso CompareValues(v, value) = 0) Then Return h
            Next
            Return GridControl.InvalidRowHandle
        End Function

        ' ---------------------------------------------------------------- selection

        Public Function GetSelectedRows() As Integer()
            If Not OptionsSelection.MultiSelect Then
                Return If(IsValidRowHandle(_focused), New Integer() {_focused}, New Integer() {})
            End If
            Return _selected.Where(Function(h) IsValidRowHandle(h)).OrderBy(Function(h) h).ToArray()
        End Function

        <Browsable(False)>
        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            If Not OptionsSelection.MultiSelect Then Return rowHandle = _focused
            Return _selected.Contains(rowHandle)
        End Function

        Public Sub SelectRow(rowHandle As Integer)
            If Not IsValidRowHandle(rowHandle) Then Return
            If Not OptionsSelection.MultiSelect Then
                FocusedRowHandle = rowHandle
                Return
            End If
            If _selected.Contains(rowHandle) Then Return
            _selected.Add(rowHandle)
            SelectionDone(CollectionChangeAction.Add, rowHandle)
        End Sub

        Public Sub UnselectRow(rowHandle As Integer)
            If _selected.Remove(rowHandle) Then SelectionDone(CollectionChangeAction.Remove, rowHandle)
        End Sub

        Public Sub SelectRange(startRowHandle As Integer, endRowHandle As Integer)
            For h = Math.Min(startRowHandle, endRowHandle) To Math.Max(startRowHandle, endRowHandle)
                If IsValidRowHandle(h) AndAlso Not _selected.Contains(h) Then _selected.Add(h)
            Next
            SelectionDone(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle)
        End Sub

        Public Sub SelectAll()
            _selected.Clear()
            For h = 0 To RowCount - 1
                _selected.Add(h)
            Next
            SelectionDone(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle)
        End Sub

        Public Sub ClearSelection()
            If _selected.Count = 0 Then Return
            _selected.Clear()
            SelectionDone(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle)
        End Sub

        ''' <summary>Sets the selection from the display (the user's clicks).</summary>
        Friend Sub SetSelectionFromDisplay(rowHandles As IEnumerable(Of Integer))
            Dim now = rowHandles.Where(Function(h) IsValidRowHandle(h)).Distinct().OrderBy(Function(h) h).ToList()
            If now.SequenceEqual(_selected.OrderBy(Function(h) h)) Then Return
            _selected.Clear()
            _selected.AddRange(now)
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle))
        End Sub

        Private Sub SelectionDone(action As CollectionChangeAction, rowHandle As Integer)
            If GridControl IsNot Nothing Then GridControl.RefreshView(Me, False)
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(action, rowHandle))
        End Sub

        ' ---------------------------------------------------------------- columns

        ''' <summary>The visible columns in display order.</summary>
        <Browsable(False)>
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).Select(Function(c, i) New With {c, i}) _
                    .OrderBy(Function(x) x.c.VisibleOrder).ThenBy(Function(x) x.i).Select(Function(x) x.c).ToList()
            End Get
        End Property

        Friend Function NextVisibleIndex(col As GridColumn) As Integer
            Dim vis = VisibleColumns
            vis.Remove(col)
            Return If(vis.Count = 0, 0, vis.Max(Function(c) c.VisibleOrder) + 1)
        End Function

        Friend Sub MoveVisibleColumn(col As GridColumn, index As Integer)
            Dim vis = VisibleColumns
            vis.Remove(col)
            vis.Insert(Math.Max(0, Math.Min(index, vis.Count)), col)
            For i = 0 To vis.Count - 1
                vis(i).VisibleOrder = i
            Next
        End Sub

        Private Function ColumnOf(fieldName As String) As GridColumn
            Return Columns.ColumnByFieldName(fieldName)
        End Function

        Public Function GetVisibleColumn(visibleIndex As Integer) As GridColumn
            Dim vis = VisibleColumns
            Return If(visibleIndex >= 0 AndAlso visibleIndex < vis.Count, vis(visibleIndex), Nothing)
        End Function
    End Class

End Namespace
