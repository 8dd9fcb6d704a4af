' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.ColumnView (rest of the class: cell values,
' editing, new rows, summaries, layout and export).
Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Xml.Linq
Imports DevExpress.Data
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    Partial Public MustInherit Class ColumnView

        Private ReadOnly _unboundValues As New Dictionary(Of GridColumn, Dictionary(Of Object, Object))()
        Private ReadOnly _unboundEvaluators As New Dictionary(Of String, ExpressionEvaluator)()
        Private _activeEditor As DevExpress.XtraEditors.BaseEdit

        ' ---------------------------------------------------------------- cell values

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Return GetListSourceRowCellValue(GetDataSourceRowIndex(rowHandle), column)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim col = ColumnOf(fieldName)
            If col IsNot Nothing Then Return GetRowCellValue(rowHandle, col)
            Return SourceValue(GetRow(rowHandle), fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        ''' <summary>A field of the row at an index of the data source (unfiltered, unsorted).</summary>
        Public Function GetListSourceRowCellValue(listSourceRowIndex As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            EnsureList()
            If _list Is Nothing OrElse listSourceRowIndex < 0 OrElse listSourceRowIndex >= _list.Count Then Return Nothing
            Dim row = _list(listSourceRowIndex)
            If column.IsUnbound Then Return GetUnboundValue(column, listSourceRowIndex, row)
            Return SourceValue(row, column.FieldName)
        End Function

        Public Function GetListSourceRowCellValue(listSourceRowIndex As Integer, fieldName As String) As Object
            Dim col = ColumnOf(fieldName)
            If col IsNot Nothing Then Return GetListSourceRowCellValue(listSourceRowIndex, col)
            EnsureList()
            If _list Is Nothing OrElse listSourceRowIndex < 0 OrElse listSourceRowIndex >= _list.Count Then Return Nothing
            Return SourceValue(_list(listSourceRowIndex), fieldName)
        End Function

        ''' <summary>A field of a row read through the data source's properties: Nothing when the source doesn't expose
        ''' the field (or the first member of its path).</summary>
        Private Function SourceValue(row As Object, fieldName As String) As Object
            If _props.Count > 0 AndAlso Not String.IsNullOrEmpty(fieldName) AndAlso _props.Find(fieldName, True) Is Nothing AndAlso
                _props.Find(fieldName.Split("."c, "!"c)(0), True) Is Nothing Then Return Nothing
            Return DataFieldAccessor.GetValue(row, fieldName, _props)
        End Function

        Private Function GetUnboundValue(column As GridColumn, listIndex As Integer, row As Object) As Object
            Dim e As New CustomColumnDataEventArgs(column, listIndex, row, True)
            Dim store As Dictionary(Of Object, Object) = Nothing
            If _unboundValues.TryGetValue(column, store) AndAlso row IsNot Nothing AndAlso store.ContainsKey(row) Then e.Value = store(row)
            If Not String.IsNullOrEmpty(column.UnboundExpression) AndAlso row IsNot Nothing Then
                Try
                    Dim ev As ExpressionEvaluator = Nothing
                    If Not _unboundEvaluators.TryGetValue(column.UnboundExpression, ev) Then
                        ev = New ExpressionEvaluator(column.UnboundExpression)
                        _unboundEvaluators(column.UnboundExpression) = ev
                    End If
                    e.Value = ev.Evaluate(row)
                Catch ex As Exception
                    e.Value = Nothing
                End Try
            End If
            RaiseEvent CustomUnboundColumnData(Me, e)
            Return e.Value
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column Is Nothing Then Return
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return
            RaiseEvent CellValueChanging(Me, New CellValueChangedEventArgs(rowHandle, column, value))
            If column.IsUnbound Then
                Dim store As Dictionary(Of Object, Object) = Nothing
                If Not _unboundValues.TryGetValue(column, store) Then
                    store = New Dictionary(Of Object, Object)()
                    _unboundValues(column) = store
                End If
                store(row) = value
                Dim e As New CustomColumnDataEventArgs(column, GetDataSourceRowIndex(rowHandle), row, False)
                e.Value = value
                RaiseEvent CustomUnboundColumnData(Me, e)
            Else
                KeepOldValue(rowHandle, row, column.FieldName)
                _suppressListChanged = True
                Try
                    DataFieldAccessor.SetValue(row, column.FieldName, value, _props)
                Finally
                    _suppressListChanged = False
                End Try
            End If
            _dataVersion += 1
            If rowHandle = FocusedRowHandle Then _rowModified = True
            ' The editor open in the cell shows the new value (it writes its value back when it closes).
            If _activeEditor IsNot Nothing AndAlso rowHandle = FocusedRowHandle AndAlso column Is FocusedColumn Then _activeEditor.EditValue = value
            If GridControl IsNot Nothing Then GridControl.RefreshView(Me, False)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, GetRowCellValue(rowHandle, column)))
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim col = ColumnOf(fieldName)
            If col IsNot Nothing Then
                SetRowCellValue(rowHandle, col, value)
                Return
            End If
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return
            KeepOldValue(rowHandle, row, fieldName)
            _suppressListChanged = True
            Try
                DataFieldAccessor.SetValue(row, fieldName, value, _props)
            Finally
                _suppressListChanged = False
            End Try
            _dataVersion += 1
            If rowHandle = FocusedRowHandle Then _rowModified = True
            If GridControl IsNot Nothing Then GridControl.RefreshView(Me, False)
        End Sub

        ''' <summary>Keeps a field's value of the focused existing row from before the row's first change, for
        ''' CancelUpdateCurrentRow to put back.</summary>
        Private Sub KeepOldValue(rowHandle As Integer, row As Object, fieldName As String)
            If rowHandle <> FocusedRowHandle OrElse rowHandle = GridControl.NewItemRowHandle Then Return
            If Not _rowModified OrElse _oldValuesRow IsNot row Then
                _oldValues.Clear()
                _oldValuesRow = row
            End If
            If Not _oldValues.ContainsKey(fieldName) Then _oldValues(fieldName) = DataFieldAccessor.GetValue(row, fieldName, _props)
        End Sub

        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(FocusedRowHandle, fieldName, value)
        End Sub

        Public Sub SetFocusedValue(value As Object)
            SetRowCellValue(FocusedRowHandle, FocusedColumn, value)
        End Sub

        Public Function GetFocusedValue() As Object
            Return GetRowCellValue(FocusedRowHandle, FocusedColumn)
        End Function

        ' ---------------------------------------------------------------- display text

        ''' <summary>The text a cell shows: the column editor's text, else the value with the column's format; then
        ''' CustomColumnDisplayText.</summary>
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return GetDisplayTextCore(column, GetRowCellValue(rowHandle, column), GetDataSourceRowIndex(rowHandle), rowHandle)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, fieldName As String) As String
            Dim col = ColumnOf(fieldName)
            If col Is Nothing Then Return FormatValue(Nothing, GetRowCellValue(rowHandle, fieldName))
            Return GetRowCellDisplayText(rowHandle, col)
        End Function

        Public Function GetFocusedDisplayText() As String
            Return GetRowCellDisplayText(FocusedRowHandle, FocusedColumn)
        End Function

        Friend Function GetDisplayTextCore(column As GridColumn, value As Object, listIndex As Integer, rowHandle As Integer) As String
            Dim text As String
            If column.ColumnEdit IsNot Nothing AndAlso Not column.DisplayFormat.FormatString <> "" Then
                Try
                    text = column.ColumnEdit.GetDisplayText(value)
                Catch ex As Exception
                    text = FormatValue(column, value)
                End Try
            Else
                text = FormatValue(column, value)
            End If
            Dim e As New CustomColumnDisplayTextEventArgs(column, listIndex, rowHandle, value, text)
            RaiseEvent CustomColumnDisplayText(Me, e)
            Return If(e.DisplayText, "")
        End Function

        Private Shared Function FormatValue(column As GridColumn, value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If column IsNot Nothing AndAlso column.DisplayFormat.FormatString <> "" Then Return column.DisplayFormat.GetDisplayText(value)
            If TypeOf value Is DateTime Then
                Dim d = CDate(value)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString("g"))
            End If
            If TypeOf value Is Boolean Then Return If(CBool(value), "Oui", "Non")
            If TypeOf value Is System.Drawing.Image OrElse TypeOf value Is Byte() Then Return ""
            Return Convert.ToString(value, Globalization.CultureInfo.CurrentCulture)
        End Function

        ' ---------------------------------------------------------------- editing

        ''' <summary>True when the view lets the user edit the column.</summary>
        Friend Function CanEditColumn(column As GridColumn) As Boolean
            If column Is Nothing OrElse Not OptionsBehavior.Editable OrElse OptionsBehavior.ReadOnly Then Return False
            Return column.OptionsColumn.AllowEdit AndAlso Not column.OptionsColumn.ReadOnly
        End Function

        ''' <summary>The editor opened in the focused cell (Nothing when none is open).</summary>
        <Browsable(False)>
        Public ReadOnly Property ActiveEditor As DevExpress.XtraEditors.BaseEdit
            Get
                Return _activeEditor
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property IsEditing As Boolean
            Get
                Return _activeEditor IsNot Nothing OrElse (GridControl IsNot Nothing AndAlso GridControl.IsDisplayEditing(Me))
            End Get
        End Property

        ''' <summary>Opens the editor of the focused cell (ShowingEditor may cancel it).</summary>
        Public Sub ShowEditor()
            If GridControl Is Nothing Then Return
            GridControl.ShowCellEditor(Me)
        End Sub

        Public Sub CloseEditor()
            If GridControl IsNot Nothing Then GridControl.CloseCellEditor(Me, True)
        End Sub

        Public Sub HideEditor()
            If GridControl IsNot Nothing Then GridControl.CloseCellEditor(Me, False)
        End Sub

        ''' <summary>
        ''' In this stub the result is always True, even when the cell's value was not written back.
        ''' In DevExpress, PostEditor returns False when the edited value could not be saved.
        ''' </summary>
        Public Function PostEditor() As Boolean
            If GridControl IsNot Nothing Then GridControl.CloseCellEditor(Me, True)
            Return True
        End Function

        Friend Function RaiseShowingEditor() As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent ShowingEditor(Me, e)
            Return Not e.Cancel
        End Function

        Friend Sub SetActiveEditor(editor As DevExpress.XtraEditors.BaseEdit)
            _activeEditor = editor
        End Sub

        Friend Sub RaiseShownEditor()
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseHiddenEditor()
            RaiseEvent HiddenEditor(Me, EventArgs.Empty)
        End Sub

        ''' <summary>True when the focused row has changes not yet saved by UpdateCurrentRow.</summary>
        <Browsable(False)>
        Public ReadOnly Property IsRowModified As Boolean
            Get
                Return _rowModified OrElse _newRowIndex >= 0
            End Get
        End Property

        ''' <summary>Saves the focused row: ValidateRow, then RowUpdated; on an invalid row InvalidRowException
        ''' decides (DisplayError asks the user). False when the row stays open.</summary>
        Public Function UpdateCurrentRow() As Boolean
            If GridControl IsNot Nothing Then GridControl.CloseCellEditor(Me, True)
            If Not _rowModified AndAlso _newRowIndex < 0 Then Return True
            ' A new row left as it was added is dropped, not saved.
            If Not _rowModified Then
                CancelUpdateCurrentRow()
                Return True
            End If
            Dim handle = FocusedRowHandle
            Dim row = GetRow(handle)
            If row Is Nothing Then
                _rowModified = False
                _newRowIndex = -1
                Return True
            End If
            Dim args As New ValidateRowEventArgs(handle, row)
            RaiseEvent ValidateRow(Me, args)
            If args.Valid Then
                Dim wasNew = _newRowIndex >= 0
                If wasNew Then
                    Dim idx = _newRowIndex
                    _newRowIndex = -1
                    Dim can = TryCast(_list, ICancelAddNew)
                    If can IsNot Nothing Then
                        _suppressListChanged = True
                        Try
                            can.EndNew(idx)
                        Finally
                            _suppressListChanged = False
                        End Try
                    End If
                    _rowsDirty = True
                    _dataVersion += 1
                    EnsureRows()
                    Dim h = GetRowHandleOfObject(row)
                    _focused = If(h >= 0, h, If(_rows.Count > 0, _rows.Count - 1, GridControl.InvalidRowHandle))
                    handle = _focused
                    ' The row selected while it was being added stays selected under its new handle.
                    If _selected.Remove(GridControl.NewItemRowHandle) Then _selected.Add(_focused)
                    SyncCurrency()
                End If
                Dim ed = TryCast(row, IEditableObject)
                If ed IsNot Nothing AndAlso TypeOf row Is DataRowView Then ed.EndEdit()
                _rowModified = False
                RaiseEvent RowUpdated(Me, New RowObjectEventArgs(handle, row))
                If GridControl IsNot Nothing Then GridControl.RefreshView(Me, wasNew)
                Return True
            End If
            Dim ie As New InvalidRowExceptionEventArgs(args.ErrorText, Nothing, handle, row)
            RaiseEvent InvalidRowException(Me, ie)
            Select Case ie.ExceptionMode
                Case DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
                    Return False
                Case DevExpress.XtraEditors.Controls.ExceptionMode.Ignore
                    CancelUpdateCurrentRow()
                    Return True
                Case DevExpress.XtraEditors.Controls.ExceptionMode.ThrowException
                    Throw New WarningException(ie.ErrorText)
                Case Else
                    Dim text = If(String.IsNullOrEmpty(ie.ErrorText), "Valeur incorrecte.", ie.ErrorText) & Environment.NewLine & "Voulez-vous corriger la valeur ?"
                    If MessageBox.Show(text, ie.WindowCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.Yes Then Return False
                    CancelUpdateCurrentRow()
                    Return True
            End Select
        End Function

        ''' <summary>Drops the row being added, or cancels the focused row's pending edit: a DataRowView cancels its own,
        ''' another row gets back the values it had before its first change.</summary>
        Public Sub CancelUpdateCurrentRow()
            If GridControl IsNot Nothing Then GridControl.CloseCellEditor(Me, False)
            If _newRowIndex >= 0 Then
                Dim idx = _newRowIndex
                _newRowIndex = -1
                _suppressListChanged = True
                Try
                    Dim can = TryCast(_list, ICancelAddNew)
                    If can IsNot Nothing Then
                        can.CancelNew(idx)
                    ElseIf idx < _list.Count AndAlso Not _list.IsFixedSize Then
                        _list.RemoveAt(idx)
                    End If
                Finally
                    _suppressListChanged = False
                End Try
                _rowsDirty = True
                _dataVersion += 1
                Dim prev = _focused
                _focused = If(RowCount > 0, RowCount - 1, GridControl.InvalidRowHandle)
                _rowModified = False
                If GridControl IsNot Nothing Then GridControl.RefreshView(Me, True)
                RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, _focused))
                Return
            End If
            Dim row = GetRow(FocusedRowHandle)
            If TypeOf row Is DataRowView Then
                DirectCast(row, IEditableObject).CancelEdit()
            ElseIf _rowModified AndAlso row IsNot Nothing AndAlso row Is _oldValuesRow Then
                _suppressListChanged = True
                Try
                    For Each kv In _oldValues
                        DataFieldAccessor.SetValue(row, kv.Key, kv.Value, _props)
                    Next
                Finally
                    _suppressListChanged = False
                End Try
                _dataVersion += 1
            End If
            _rowModified = False
            If GridControl IsNot Nothing Then GridControl.RefreshView(Me, False)
        End Sub

        ''' <summary>Starts a new row (IBindingList.AddNew, or a new item added to the list), focuses it as
        ''' GridControl.NewItemRowHandle and raises InitNewRow.</summary>
        Public Sub AddNewRow()
            ' The new row nothing was typed in yet stays the one being added.
            If _newRowIndex >= 0 AndAlso Not _rowModified AndAlso _focused = GridControl.NewItemRowHandle Then Return
            If Not UpdateCurrentRow() Then Return
            EnsureList()
            If _list Is Nothing Then Return
            Dim obj As Object = Nothing
            _suppressListChanged = True
            Try
                If _bindingList IsNot Nothing AndAlso _bindingList.AllowNew Then
                    obj = _bindingList.AddNew()
                ElseIf Not _list.IsFixedSize AndAlso Not _list.IsReadOnly Then
                    Dim t = ListBindingHelper.GetListItemType(_list)
                    If t Is Nothing OrElse t Is GetType(Object) OrElse t.IsAbstract Then Return
                    obj = Activator.CreateInstance(t)
                    _list.Add(obj)
                End If
            Finally
                _suppressListChanged = False
            End Try
            If obj Is Nothing Then Return
            _newRowIndex = _list.IndexOf(obj)
            If _newRowIndex < 0 Then _newRowIndex = _list.Count - 1
            _rowsDirty = True
            _dataVersion += 1
            Dim prev = _focused
            _focused = GridControl.NewItemRowHandle
            If GridControl IsNot Nothing Then GridControl.RefreshView(Me, True)
            RaiseEvent InitNewRow(Me, New DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs(GridControl.NewItemRowHandle))
            ' The row being added is the current one of the form's CurrencyManager (what 001 deletes on "-").
            SyncCurrency()
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, _focused))
            ' The values InitNewRow and the focused row's handlers give are no change made by the user.
            _rowModified = False
            If GridControl IsNot Nothing Then GridControl.OnViewFocusChanged(Me)
        End Sub

        ''' <summary>Removes a row from the data source.</summary>
        Public Sub DeleteRow(rowHandle As Integer)
            If rowHandle = GridControl.NewItemRowHandle Then
                CancelUpdateCurrentRow()
                Return
            End If
            Dim idx = GetDataSourceRowIndex(rowHandle)
            If idx < 0 Then Return
            RemoveListIndices(New List(Of Integer) From {idx})
        End Sub

        Public Sub DeleteSelectedRows()
            Dim idx = GetSelectedRows().Select(Function(h) GetDataSourceRowIndex(h)).Where(Function(i) i >= 0).ToList()
            RemoveListIndices(idx)
        End Sub

        Private Sub RemoveListIndices(indices As List(Of Integer))
            If _list Is Nothing OrElse indices.Count = 0 Then Return
            If _list.IsFixedSize OrElse _list.IsReadOnly Then Return
            If _bindingList IsNot Nothing AndAlso Not _bindingList.AllowRemove Then Return
            _rowModified = False
            _suppressListChanged = True
            Try
                For Each i In indices.OrderByDescending(Function(x) x)
                    If i < _list.Count Then _list.RemoveAt(i)
                Next
            Finally
                _suppressListChanged = False
            End Try
            _selected.Clear()
            _rowsDirty = True
            _dataVersion += 1
            Dim prev = _focused
            _focused = If(RowCount = 0, GridControl.InvalidRowHandle, Math.Max(0, Math.Min(_focused, RowCount - 1)))
            SyncCurrency()
            If GridControl IsNot Nothing Then GridControl.RefreshView(Me, True)
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, _focused))
        End Sub

        ' ---------------------------------------------------------------- summaries

        ''' <summary>Computes a summary over the view's rows (Custom: CustomSummaryCalculate Start/Calculate/Finalize).</summary>
        Friend Function CalcSummary(item As GridSummaryItem) As Object
            EnsureRows()
            Dim isTotal = TypeOf item IsNot GridGroupSummaryItem
            Dim field = item.FieldName
            Select Case item.SummaryType
                Case SummaryItemType.None
                    Return Nothing
                Case SummaryItemType.Count
                    Return _rows.Count
                Case SummaryItemType.Custom
                    Dim e As New CustomSummaryEventArgs(item, CustomSummaryProcess.Start, GridControl.InvalidRowHandle, Nothing, isTotal, Nothing)
                    RaiseEvent CustomSummaryCalculate(Me, e)
                    Dim total = e.TotalValue
                    For h = 0 To _rows.Count - 1
                        Dim ec As New CustomSummaryEventArgs(item, CustomSummaryProcess.Calculate, h, GetRowCellValue(h, field), isTotal, total)
                        RaiseEvent CustomSummaryCalculate(Me, ec)
                        total = ec.TotalValue
                    Next
                    Dim ef As New CustomSummaryEventArgs(item, CustomSummaryProcess.Finalize, GridControl.InvalidRowHandle, Nothing, isTotal, total)
                    RaiseEvent CustomSummaryCalculate(Me, ef)
                    Return ef.TotalValue
            End Select
            Dim values As New List(Of Object)()
            For h = 0 To _rows.Count - 1
                Dim v = GetRowCellValue(h, field)
                If v IsNot Nothing AndAlso Not TypeOf v Is DBNull Then values.Add(v)
            Next
            Select Case item.SummaryType
                Case SummaryItemType.Sum, SummaryItemType.Average
                    Dim sum As Decimal = 0
                    Dim n = 0
                    For Each v In values
                        If IsNumeric(v) Then
                            sum += Convert.ToDecimal(v)
                            n += 1
                        End If
                    Next
                    If item.SummaryType = SummaryItemType.Sum Then Return sum
                    Return If(n = 0, CObj(Nothing), sum / n)
                Case SummaryItemType.Min, SummaryItemType.Max
                    If values.Count = 0 Then Return Nothing
                    Dim best = values(0)
                    For Each v In values
                        Dim c = CompareValues(v, best)
                        If (item.SummaryType = SummaryItemType.Min AndAlso c < 0) OrElse (item.SummaryType = SummaryItemType.Max AndAlso c > 0) Then best = v
                    Next
                    Return best
            End Select
            Return Nothing
        End Function

        ' ---------------------------------------------------------------- layout

        ''' <summary>Writes the columns' order, width, visibility, sort and group state and the filter as XML.</summary>
        Public Sub SaveLayoutToXml(xmlFile As String, Optional options As DevExpress.Utils.OptionsLayoutBase = Nothing)
            ' The options argument is ignored in this stub, so the file always holds the same
            ' column, sort, group and filter settings. In DevExpress, an OptionsLayoutBase passed
            ' here chooses which settings are saved.
            LayoutDocument().Save(xmlFile)
        End Sub

        Public Sub SaveLayoutToStream(stream As Stream, Optional options As DevExpress.Utils.OptionsLayoutBase = Nothing)
            LayoutDocument().Save(stream)
        End Sub

        Public Sub RestoreLayoutFromXml(xmlFile As String, Optional options As DevExpress.Utils.OptionsLayoutBase = Nothing)
            ' The options argument is ignored here too. DevExpress uses it to choose which stored
            ' settings are restored. Only the GridLayout/Column elements that LayoutDocument
            ' writes are read, so any other element in the file changes nothing.
            ApplyLayout(XDocument.Load(xmlFile))
        End Sub

        Public Sub RestoreLayoutFromStream(stream As Stream, Optional options As DevExpress.Utils.OptionsLayoutBase = Nothing)
            ' As with the file overload, the options argument is ignored and only the GridLayout
            ' form written by SaveLayoutToStream is applied.
            ApplyLayout(XDocument.Load(stream))
        End Sub

        Private Function LayoutDocument() As XDocument
            Dim root As New XElement("GridLayout", New XAttribute("View", If(Name, "")))
            For Each c As GridColumn In Columns
                root.Add(New XElement("Column",
                    New XAttribute("Name", If(c.Name, "")),
                    New XAttribute("FieldName", If(c.FieldName, "")),
                    New XAttribute("Caption", If(c.Caption, "")),
                    New XAttribute("Visible", c.Visible),
                    New XAttribute("VisibleIndex", c.VisibleIndex),
                    New XAttribute("Width", c.Width),
                    New XAttribute("SortOrder", c.SortOrder.ToString()),
                    New XAttribute("SortIndex", c.SortIndex),
                    New XAttribute("GroupIndex", c.GroupIndex),
                    New XAttribute("Filter", c.FilterInfo.FilterString)))
            Next
            root.Add(New XElement("Filter", _viewFilterString))
            Return New XDocument(root)
        End Function

        Private Sub ApplyLayout(doc As XDocument)
            Dim root = doc.Root
            If root Is Nothing Then Return
            BeginUpdate()
            Try
                Dim sorts As New List(Of Tuple(Of Integer, GridColumn, ColumnSortOrder))()
                Dim shown As New List(Of Tuple(Of Integer, GridColumn))()
                For Each el In root.Elements("Column")
                    Dim name = CStr(el.Attribute("Name"))
                    Dim field = CStr(el.Attribute("FieldName"))
                    Dim c = If(String.IsNullOrEmpty(name), Nothing, Columns.ColumnByName(name))
                    If c Is Nothing AndAlso Not String.IsNullOrEmpty(field) Then c = Columns.ColumnByFieldName(field)
                    If c Is Nothing Then Continue For
                    If el.Attribute("Caption") IsNot Nothing Then c.Caption = CStr(el.Attribute("Caption"))
                    If el.Attribute("Width") IsNot Nothing Then c.Width = CInt(el.Attribute("Width"))
                    Dim vis = el.Attribute("Visible") IsNot Nothing AndAlso CBool(el.Attribute("Visible"))
                    Dim vi = If(el.Attribute("VisibleIndex") Is Nothing, -1, CInt(el.Attribute("VisibleIndex")))
                    c.Visible = False
                    If vis AndAlso vi >= 0 Then shown.Add(Tuple.Create(vi, c))
                    If el.Attribute("GroupIndex") IsNot Nothing Then c.GroupIndex = CInt(el.Attribute("GroupIndex"))
                    Dim so = ColumnSortOrder.None
                    If el.Attribute("SortOrder") IsNot Nothing Then [Enum].TryParse(CStr(el.Attribute("SortOrder")), so)
                    Dim si = If(el.Attribute("SortIndex") Is Nothing, 0, CInt(el.Attribute("SortIndex")))
                    If so <> ColumnSortOrder.None Then sorts.Add(Tuple.Create(si, c, so))
                    c.FilterInfo = New ColumnFilterInfo(If(CStr(el.Attribute("Filter")), ""), "")
                Next
                For Each t In shown.OrderBy(Function(x) x.Item1)
                    t.Item2.VisibleIndex = t.Item1
                Next
                SortInfo.Clear()
                For Each t In sorts.OrderBy(Function(x) x.Item1)
                    SortInfo.Add(t.Item2, t.Item3)
                Next
                Dim f = root.Element("Filter")
                _viewFilterString = If(f Is Nothing, "", f.Value)
            Finally
                EndUpdate()
            End Try
            OnFilterChanged()
        End Sub

        ' ---------------------------------------------------------------- export

        ''' <summary>Writes the visible rows and columns to an .xls workbook.</summary>
        Public Sub ExportToXls(filePath As String, Optional options As Object = Nothing)
            DevExpress.XtraGrid.Export.GridExcelExporter.Export(Me, filePath, False, options)
        End Sub

        ''' <summary>Writes the visible rows and columns to an .xlsx workbook.</summary>
        Public Sub ExportToXlsx(filePath As String, Optional options As Object = Nothing)
            DevExpress.XtraGrid.Export.GridExcelExporter.Export(Me, filePath, True, options)
        End Sub

        Public Sub ExportToXls(stream As Stream, Optional options As Object = Nothing)
            DevExpress.XtraGrid.Export.GridExcelExporter.Export(Me, stream, False, options)
        End Sub

        Public Sub ExportToXlsx(stream As Stream, Optional options As Object = Nothing)
            DevExpress.XtraGrid.Export.GridExcelExporter.Export(Me, stream, True, options)
        End Sub
    End Class

End Namespace
