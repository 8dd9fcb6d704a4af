' Helper of the DevExpress stand-in (no DevExpress type of this name): the WinForms DataGridView that draws a
' GridControl's table view in virtual mode and hands the user's clicks and edits back to the view.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid

    Friend Class GridRowsDisplay
        Inherits DataGridView

        ''' <summary>A column that shows a check box glyph (checked/unchecked) drawn by the grid; clicks toggle it.</summary>
        Private Class CheckColumn
            Inherits DataGridViewImageColumn

            Private Shared ReadOnly _glyphs As New Dictionary(Of Boolean, Bitmap)()

            Public Sub New()
                ImageLayout = DataGridViewImageCellLayout.Normal
                DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DefaultCellStyle.NullValue = Nothing
            End Sub

            Public Shared Function Glyph(isChecked As Boolean) As Bitmap
                SyncLock _glyphs
                    Dim bmp As Bitmap = Nothing
                    If Not _glyphs.TryGetValue(isChecked, bmp) Then
                        bmp = New Bitmap(13, 13)
                        Using g = Graphics.FromImage(bmp)
                            ControlPaint.DrawCheckBox(g, 0, 0, 13, 13, If(isChecked, ButtonState.Checked Or ButtonState.Flat, ButtonState.Normal Or ButtonState.Flat))
                        End Using
                        _glyphs(isChecked) = bmp
                    End If
                    Return bmp
                End SyncLock
            End Function
        End Class

        Private ReadOnly _grid As GridControl
        Private _view As ColumnView
        Private ReadOnly _cols As New List(Of GridColumn)()
        Private _offset As Integer
        Private _newSlot As Boolean
        Private _newSlotTop As Boolean
        Private _syncing As Integer
        Private _rawEditCell As Point = New Point(-1, -1)
        Private _hosted As DevExpress.XtraEditors.BaseEdit
        Private _hostedHandle As Integer
        Private _hostedColumn As GridColumn
        Private _currentBeforeClick As Point = New Point(-1, -1)
        Private _signature As String
        Private _editRequested As Boolean
        Private ReadOnly _styledFonts As New Dictionary(Of Tuple(Of Font, FontStyle), Font)
        Private _pushing As Boolean
        Private WithEvents _editTimer As New Timer()

        Public Sub New(grid As GridControl)
            _grid = grid
            VirtualMode = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            AllowUserToOrderColumns = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            EditMode = DataGridViewEditMode.EditProgrammatically
            RowHeadersWidth = 24
            BackgroundColor = SystemColors.Window
            BorderStyle = BorderStyle.None
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            StandardTab = True
        End Sub

        ' ---------------------------------------------------------------- rows and handles

        Private ReadOnly Property Gv As GridView
            Get
                Return TryCast(_view, GridView)
            End Get
        End Property

        Private Function HandleOf(displayRow As Integer) As Integer
            If _view Is Nothing OrElse displayRow < 0 Then Return GridControl.InvalidRowHandle
            If _newSlot Then
                If _newSlotTop Then
                    If displayRow = 0 Then Return GridControl.NewItemRowHandle
                    Return displayRow - 1
                End If
                If displayRow = _view.RowCount Then Return GridControl.NewItemRowHandle
            End If
            Return displayRow
        End Function

        Private Function DisplayRowOf(rowHandle As Integer) As Integer
            If _view Is Nothing Then Return -1
            If rowHandle = GridControl.NewItemRowHandle Then
                If Not _newSlot Then Return -1
                Return If(_newSlotTop, 0, _view.RowCount)
            End If
            If rowHandle < 0 OrElse rowHandle >= _view.RowCount Then Return -1
            Return If(_newSlot AndAlso _newSlotTop, rowHandle + 1, rowHandle)
        End Function

        ''' <summary>True for the empty new item row (no new row started yet).</summary>
        Private Function IsPlaceholder(displayRow As Integer) As Boolean
            Return HandleOf(displayRow) = GridControl.NewItemRowHandle AndAlso Not _view.IsNewRowEditing
        End Function

        Private Function ColumnAt(columnIndex As Integer) As GridColumn
            Dim i = columnIndex - _offset
            Return If(i >= 0 AndAlso i < _cols.Count, _cols(i), Nothing)
        End Function

        Private ReadOnly Property HasSelector As Boolean
            Get
                Return _offset = 1
            End Get
        End Property

        ' ---------------------------------------------------------------- building

        ''' <summary>Recreates the columns from the view's visible columns and sets the row count.</summary>
        Friend Sub Rebuild(view As ColumnView)
            Dim signature = LayoutSignature(view)
            If view IsNot Nothing AndAlso view Is _view AndAlso signature = _signature Then
                RefreshRows()
                Return
            End If
            _signature = signature
            CloseHosted(False)
            _syncing += 1
            Try
                If IsCurrentCellInEditMode Then CancelEdit()
                CurrentCell = Nothing
                _view = view
                AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                Columns.Clear()
                _cols.Clear()
                If view Is Nothing Then
                    RowCount = 0
                    Return
                End If
                Dim gv = TryCast(view, GridView)
                _offset = 0
                If gv IsNot Nothing AndAlso gv.OptionsSelection.MultiSelect AndAlso gv.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect Then
                    Dim sel As New CheckColumn() With {.Width = Math.Max(20, gv.OptionsSelection.CheckBoxSelectorColumnWidth), .HeaderText = "", .AutoSizeMode = DataGridViewAutoSizeColumnMode.None}
                    Columns.Add(sel)
                    _offset = 1
                End If
                Dim visible = view.VisibleColumns
                If visible.Count = 0 AndAlso TypeOf view Is DevExpress.XtraGrid.Views.WinExplorer.WinExplorerView Then
                    Dim t = DirectCast(view, DevExpress.XtraGrid.Views.WinExplorer.WinExplorerView).ColumnSet.TextColumn
                    If t IsNot Nothing Then visible.Add(t)
                End If
                For Each c In visible
                    Dim dc As DataGridViewColumn
                    Dim t = c.ColumnType
                    If IsCheckColumn(c, t) Then
                        dc = New CheckColumn()
                    ElseIf GetType(Image).IsAssignableFrom(t) OrElse t Is GetType(Byte()) Then
                        dc = New DataGridViewImageColumn() With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
                    Else
                        dc = New DataGridViewTextBoxColumn()
                    End If
                    dc.HeaderText = c.GetCaption()
                    dc.ToolTipText = If(c.ToolTip, "")
                    dc.Width = Math.Max(c.Width, Math.Max(c.MinWidth, 5))
                    dc.MinimumWidth = Math.Max(2, Math.Min(c.MinWidth, dc.Width))
                    dc.SortMode = DataGridViewColumnSortMode.Programmatic
                    dc.ReadOnly = Not view.CanEditColumn(c)
                    dc.Resizable = If(c.OptionsColumn.FixedWidth, DataGridViewTriState.False, DataGridViewTriState.True)
                    If c.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending Then dc.HeaderCell.SortGlyphDirection = SortOrder.Ascending
                    If c.SortOrder = DevExpress.Data.ColumnSortOrder.Descending Then dc.HeaderCell.SortGlyphDirection = SortOrder.Descending
                    If IsNumericType(t) Then dc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    Columns.Add(dc)
                    _cols.Add(c)
                Next
                If gv IsNot Nothing Then
                    If gv.OptionsView.ColumnAutoWidth AndAlso _cols.Count > 0 Then
                        Try
                            AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                        Catch ex As InvalidOperationException
                        End Try
                    End If
                    If gv.RowHeight > 0 Then RowTemplate.Height = gv.RowHeight
                    ColumnHeadersVisible = gv.OptionsView.ShowColumnHeaders
                    RowHeadersVisible = gv.OptionsView.ShowIndicator
                    MultiSelect = gv.OptionsSelection.MultiSelect
                Else
                    MultiSelect = view.OptionsSelection.MultiSelect
                End If
                Me.ReadOnly = Not view.OptionsBehavior.Editable OrElse view.OptionsBehavior.[ReadOnly]
                SetRowCount()
            Finally
                _syncing -= 1
            End Try
            SyncFocus()
        End Sub

        ''' <summary>A text that changes whenever the columns or the view options the columns depend on change.</summary>
        Private Shared Function LayoutSignature(view As ColumnView) As String
            If view Is Nothing Then Return ""
            Dim sb As New System.Text.StringBuilder()
            Dim gv = TryCast(view, GridView)
            If gv IsNot Nothing Then
                sb.Append(gv.OptionsSelection.MultiSelect).Append(gv.OptionsSelection.MultiSelectMode).Append(gv.OptionsView.ColumnAutoWidth) _
                  .Append(gv.RowHeight).Append(gv.OptionsView.ShowColumnHeaders).Append(gv.OptionsView.ShowIndicator).Append("|")
            End If
            sb.Append(view.OptionsBehavior.Editable).Append(view.OptionsBehavior.ReadOnly).Append("|")
            For Each c In view.VisibleColumns
                sb.Append(c.GetHashCode()).Append(":").Append(c.GetCaption()).Append(":").Append(c.Width).Append(":").Append(c.SortOrder) _
                  .Append(":").Append(view.CanEditColumn(c)).Append(":").Append(c.ColumnType.Name).Append(":").Append(If(c.ColumnEdit Is Nothing, "", c.ColumnEdit.GetType().Name)).Append(";")
            Next
            Return sb.ToString()
        End Function

        Private Shared Function IsCheckColumn(c As GridColumn, t As Type) As Boolean
            If TypeOf c.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit Then Return True
            If c.ColumnEdit IsNot Nothing Then Return False
            Return t Is GetType(Boolean) OrElse t Is GetType(Boolean?)
        End Function

        Private Shared Function IsNumericType(t As Type) As Boolean
            t = If(Nullable.GetUnderlyingType(t), t)
            Return t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single) OrElse t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Short)
        End Function

        Private Sub SetRowCount()
            Dim gv = Me.Gv
            Dim pos = If(gv Is Nothing, NewItemRowPosition.None, gv.OptionsView.NewItemRowPosition)
            _newSlot = _view.IsNewRowEditing OrElse (pos <> NewItemRowPosition.None AndAlso _view.OptionsBehavior.Editable AndAlso _cols.Count > 0)
            _newSlotTop = pos = NewItemRowPosition.Top
            Dim n = _view.RowCount + If(_newSlot, 1, 0)
            ' A view without visible columns shows no rows (Mono's DataGridView can't take rows without columns).
            If ColumnCount = 0 Then n = 0
            If RowCount <> n Then
                If n = 0 Then
                    Rows.Clear()
                Else
                    RowCount = n
                End If
            End If
        End Sub

        ''' <summary>Re-reads the rows (count and values) without rebuilding the columns.</summary>
        Friend Sub RefreshRows()
            If _view Is Nothing Then Return
            _syncing += 1
            Try
                SetRowCount()
            Finally
                _syncing -= 1
            End Try
            Invalidate()
            SyncFocus()
        End Sub

        ''' <summary>Puts the current cell (and selection) on the view's focused row and column.</summary>
        Friend Sub SyncFocus()
            If _view Is Nothing OrElse Not IsHandleCreated Then Return
            _syncing += 1
            Try
                Dim r = DisplayRowOf(_view.FocusedRowHandle)
                Dim ci = _cols.IndexOf(_view.FocusedColumn)
                If ci < 0 AndAlso _cols.Count > 0 Then ci = 0
                If r >= 0 AndAlso r < RowCount AndAlso ci >= 0 Then
                    Dim cell = Rows(r).Cells(ci + _offset)
                    If CurrentCell IsNot cell Then
                        If IsCurrentCellInEditMode Then EndEdit()
                        CurrentCell = cell
                    End If
                End If
                If MultiSelect Then
                    For Each row As DataGridViewRow In Rows
                        Dim sel = _view.IsRowSelected(HandleOf(row.Index))
                        If row.Selected <> sel Then row.Selected = sel
                    Next
                End If
            Catch ex As InvalidOperationException
            Finally
                _syncing -= 1
            End Try
        End Sub

        Friend Property TopRowHandle As Integer
            Get
                Return Math.Max(0, HandleOf(FirstDisplayedScrollingRowIndex))
            End Get
            Set(value As Integer)
                Dim r = DisplayRowOf(value)
                If r >= 0 AndAlso r < RowCount Then
                    Try
                        FirstDisplayedScrollingRowIndex = r
                    Catch ex As InvalidOperationException
                    End Try
                End If
            End Set
        End Property

        ''' <summary>The screen rectangle of each visible grid column (for the footer).</summary>
        Friend Function ColumnBounds() As List(Of KeyValuePair(Of GridColumn, Rectangle))
            Dim list As New List(Of KeyValuePair(Of GridColumn, Rectangle))()
            For i = 0 To _cols.Count - 1
                Dim r = GetColumnDisplayRectangle(i + _offset, False)
                If r.Width > 0 Then list.Add(New KeyValuePair(Of GridColumn, Rectangle)(_cols(i), New Rectangle(r.X + Left, r.Y, r.Width, r.Height)))
            Next
            Return list
        End Function

        Friend Function HitInfo(pt As Point, clientPt As Point) As GridHitInfo
            Dim h = HitTest(pt.X, pt.Y)
            Dim col = ColumnAt(h.ColumnIndex)
            Select Case h.Type
                Case DataGridViewHitTestType.Cell, DataGridViewHitTestType.RowHeader
                    Return New GridHitInfo(clientPt, HandleOf(h.RowIndex), If(h.Type = DataGridViewHitTestType.Cell, col, Nothing), True, False)
                Case DataGridViewHitTestType.ColumnHeader
                    Return New GridHitInfo(clientPt, GridControl.InvalidRowHandle, col, False, True)
            End Select
            Return New GridHitInfo(clientPt, GridControl.InvalidRowHandle, Nothing, False, False)
        End Function

        ' ---------------------------------------------------------------- values

        Protected Overrides Sub OnCellValueNeeded(e As DataGridViewCellValueEventArgs)
            MyBase.OnCellValueNeeded(e)
            If _view Is Nothing Then Return
            Dim h = HandleOf(e.RowIndex)
            If HasSelector AndAlso e.ColumnIndex = 0 Then
                e.Value = CheckColumn.Glyph(_view.IsRowSelected(h))
                Return
            End If
            Dim col = ColumnAt(e.ColumnIndex)
            If col Is Nothing Then Return
            If IsPlaceholder(e.RowIndex) Then
                Dim gv = Me.Gv
                If TypeOf Columns(e.ColumnIndex) Is DataGridViewImageColumn Then
                    e.Value = Blank
                ElseIf e.ColumnIndex = _offset AndAlso gv IsNot Nothing AndAlso Not (IsCurrentCellInEditMode AndAlso _rawEditCell = New Point(e.ColumnIndex, e.RowIndex)) Then
                    e.Value = gv.NewItemRowText
                End If
                Return
            End If
            Dim value = _view.GetRowCellValue(h, col)
            Dim dc = Columns(e.ColumnIndex)
            If TypeOf dc Is CheckColumn Then
                Dim isChecked As Boolean
                Try
                    isChecked = value IsNot Nothing AndAlso Convert.ToBoolean(value)
                Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                    isChecked = False
                End Try
                e.Value = CheckColumn.Glyph(isChecked)
            ElseIf TypeOf dc Is DataGridViewImageColumn Then
                e.Value = If(ToImage(value), Blank)
            ElseIf IsCurrentCellInEditMode AndAlso _rawEditCell = New Point(e.ColumnIndex, e.RowIndex) Then
                e.Value = If(value Is Nothing, "", Convert.ToString(value))
            Else
                e.Value = _view.GetDisplayTextCore(col, value, _view.GetDataSourceRowIndex(h), h)
            End If
        End Sub

        ''' <summary>An empty picture for image cells without a value (instead of the "missing image" cross).</summary>
        Private Shared ReadOnly Blank As New Bitmap(1, 1)

        Private Shared Function ToImage(value As Object) As Image
            If TypeOf value Is Image Then Return DirectCast(value, Image)
            Dim bytes = TryCast(value, Byte())
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
            Try
                Using ms As New IO.MemoryStream(bytes)
                    Return New Bitmap(Image.FromStream(ms))
                End Using
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function

        Protected Overrides Sub OnCellValuePushed(e As DataGridViewCellValueEventArgs)
            MyBase.OnCellValuePushed(e)
            If _view Is Nothing Then Return
            Dim h = HandleOf(e.RowIndex)
            Dim col = ColumnAt(e.ColumnIndex)
            If col Is Nothing OrElse TypeOf Columns(e.ColumnIndex) Is CheckColumn Then Return
            Dim value = e.Value
            Try
                If TypeOf value Is String Then value = DevExpress.Data.DataFieldAccessor.ConvertTo(value, col.ColumnType)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
                MessageBox.Show("Valeur incorrecte : " & Convert.ToString(e.Value), "Saisie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End Try
            Dim current = _view.GetRowCellValue(h, col)
            ' An editor left empty on an empty cell changes nothing.
            If Object.Equals(value, current) OrElse (Convert.ToString(e.Value) = "" AndAlso (current Is Nothing OrElse TypeOf current Is DBNull)) Then Return
            If IsPlaceholder(e.RowIndex) AndAlso Not AddNewRowForChange() Then Return
            _view.SetRowCellValue(h, col, value)
        End Sub

        ''' <summary>The user's first change on the new item row adds its data row (InitNewRow); the value goes onto it after.
        ''' The editor whose value this is is not closed again meanwhile. False when InitNewRow cancels the row.</summary>
        Private Function AddNewRowForChange() As Boolean
            _pushing = True
            Try
                _view.AddNewRow()
            Finally
                _pushing = False
            End Try
            Return _view.IsNewRowEditing
        End Function

        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub

        ' ---------------------------------------------------------------- styles

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If _view Is Nothing OrElse e.RowIndex < 0 Then Return
            Dim col = ColumnAt(e.ColumnIndex)
            If col Is Nothing Then Return
            Dim h = HandleOf(e.RowIndex)
            Dim app As New AppearanceObject()
            Dim gv = Me.Gv
            If gv IsNot Nothing Then
                app.Assign(gv.Appearance.Row)
                If gv.OptionsView.EnableAppearanceOddRow AndAlso h Mod 2 = 1 Then Merge(app, gv.Appearance.OddRow)
                If gv.OptionsView.EnableAppearanceEvenRow AndAlso h Mod 2 = 0 Then Merge(app, gv.Appearance.EvenRow)
            End If
            Merge(app, col.AppearanceCell)
            If Not IsPlaceholder(e.RowIndex) Then
                Dim row = _view.GetRow(h)
                For Each fc In _view.FormatConditions
                    If Not (fc.ApplyToRow OrElse fc.Column Is col OrElse fc.Column Is Nothing) Then Continue For
                    Dim v = If(fc.Column Is Nothing, Nothing, _view.GetRowCellValue(h, fc.Column))
                    If fc.Matches(row, v) Then Merge(app, fc.Appearance)
                Next
                For Each rule In _view.FormatRules
                    If Not rule.Enabled OrElse Not (rule.ApplyToRow OrElse If(rule.ColumnApplyTo, rule.Column) Is col) Then Continue For
                    Dim ruleApp = RuleAppearance(rule, row)
                    If ruleApp IsNot Nothing Then Merge(app, ruleApp)
                Next
                If gv IsNot Nothing Then
                    Dim rs As New RowStyleEventArgs(h, New AppearanceObject())
                    gv.RaiseRowStyle(rs)
                    Merge(app, rs.Appearance)
                    Dim cs As New RowCellStyleEventArgs(h, col, _view.GetRowCellValue(h, col), New AppearanceObject())
                    gv.RaiseRowCellStyle(cs)
                    Merge(app, cs.Appearance)
                End If
            End If
            If app.Options.UseBackColor AndAlso Not app.BackColor.IsEmpty Then e.CellStyle.BackColor = app.BackColor
            If app.Options.UseForeColor AndAlso Not app.ForeColor.IsEmpty Then e.CellStyle.ForeColor = app.ForeColor
            If app.Options.UseFont AndAlso app.HasFont Then e.CellStyle.Font = app.Font
            If app.FontStyleDelta <> FontStyle.Regular Then e.CellStyle.Font = StyledFont(If(e.CellStyle.Font, Font), app.FontStyleDelta)
            If gv IsNot Nothing Then
                If Not gv.OptionsSelection.EnableAppearanceFocusedRow AndAlso Not MultiSelect Then
                    e.CellStyle.SelectionBackColor = e.CellStyle.BackColor
                    e.CellStyle.SelectionForeColor = e.CellStyle.ForeColor
                End If
                If Not gv.Appearance.FocusedRow.BackColor.IsEmpty Then e.CellStyle.SelectionBackColor = gv.Appearance.FocusedRow.BackColor
                If Not gv.Appearance.FocusedRow.ForeColor.IsEmpty Then e.CellStyle.SelectionForeColor = gv.Appearance.FocusedRow.ForeColor
                If gv.OptionsSelection.EnableAppearanceFocusedCell AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex = e.RowIndex AndAlso CurrentCell.ColumnIndex = e.ColumnIndex AndAlso Not gv.Appearance.FocusedCell.BackColor.IsEmpty Then
                    e.CellStyle.SelectionBackColor = gv.Appearance.FocusedCell.BackColor
                    e.CellStyle.SelectionForeColor = If(gv.Appearance.FocusedCell.ForeColor.IsEmpty, ForeColor, gv.Appearance.FocusedCell.ForeColor)
                End If
            End If
            If IsPlaceholder(e.RowIndex) Then e.CellStyle.ForeColor = SystemColors.GrayText
        End Sub

        Private Shared Sub Merge(target As AppearanceObject, source As AppearanceObject)
            If source Is Nothing Then Return
            If source.Options.UseBackColor AndAlso Not source.BackColor.IsEmpty Then target.BackColor = source.BackColor
            If source.Options.UseForeColor AndAlso Not source.ForeColor.IsEmpty Then target.ForeColor = source.ForeColor
            If source.Options.UseFont AndAlso source.HasFont Then target.Font = source.Font
            target.FontStyleDelta = target.FontStyleDelta Or source.FontStyleDelta
        End Sub

        ''' <summary>The font with a style added (FontStyleDelta), made once per font and style as DevExpress caches it.</summary>
        Private Function StyledFont(baseFont As Font, delta As FontStyle) As Font
            Dim key = Tuple.Create(baseFont, delta)
            Dim f As Font = Nothing
            If Not _styledFonts.TryGetValue(key, f) Then
                f = New Font(baseFont, baseFont.Style Or delta)
                _styledFonts(key) = f
            End If
            Return f
        End Function

        ''' <summary>The appearance of an expression rule whose expression the row meets (Nothing otherwise).</summary>
        Private Shared Function RuleAppearance(rule As GridFormatRule, row As Object) As AppearanceObject
            Dim expr = TryCast(rule.Rule, DevExpress.XtraEditors.FormatConditionRuleExpression)
            If expr Is Nothing OrElse row Is Nothing OrElse String.IsNullOrEmpty(expr.Expression) Then Return Nothing
            Try
                If New DevExpress.Data.Filtering.Helpers.ExpressionEvaluator(expr.Expression).Fit(row) Then Return expr.Appearance
            Catch ex As Exception
            End Try
            Return Nothing
        End Function

        ' ---------------------------------------------------------------- focus, selection, clicks

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If _syncing > 0 OrElse _view Is Nothing OrElse CurrentCell Is Nothing Then Return
            Dim r = CurrentCell.RowIndex
            Dim col = ColumnAt(CurrentCell.ColumnIndex)
            Dim h = HandleOf(r)
            If (Not IsPlaceholder(r) OrElse _view.FocusedRowHandle >= 0) AndAlso h <> _view.FocusedRowHandle Then
                If Not _view.SetFocusedRowHandleCore(h) Then
                    BeginInvoke(New MethodInvoker(AddressOf SyncFocus))
                    Return
                End If
            End If
            ' A column that takes no focus leaves the view's focused column as it was (the click only moves the row).
            If col IsNot Nothing AndAlso col.OptionsColumn.AllowFocus Then _view.SetFocusedColumnFromDisplay(col)
            ' Moving the row put the current cell on the view's old column, or the clicked column takes no focus: back to
            ' the view's focused one.
            If CurrentCell Is Nothing OrElse ColumnAt(CurrentCell.ColumnIndex) IsNot _view.FocusedColumn Then SyncFocus()
        End Sub

        ''' <summary>A new binding context makes Mono's grid rebind and put its current cell on the first row: no move of the
        ''' user's (the grid control then puts it back on the focused row). Nor does its rebind end the edit whose first change
        ''' adds the new row (the form's binding context may be made then, when that row becomes the current one).</summary>
        Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
            If _pushing Then Return
            _syncing += 1
            Try
                MyBase.OnBindingContextChanged(e)
            Finally
                _syncing -= 1
            End Try
        End Sub

        Protected Overrides Sub OnSelectionChanged(e As EventArgs)
            MyBase.OnSelectionChanged(e)
            If _syncing > 0 OrElse _view Is Nothing OrElse Not MultiSelect Then Return
            If HasSelector Then
                ' With check-box selection only the check boxes select rows.
                BeginInvoke(New MethodInvoker(AddressOf SyncFocus))
                Return
            End If
            Dim rowHandles As New List(Of Integer)()
            For Each row As DataGridViewRow In SelectedRows
                rowHandles.Add(HandleOf(row.Index))
            Next
            _view.SetSelectionFromDisplay(rowHandles)
        End Sub

        Protected Overrides Sub OnCellMouseDown(e As DataGridViewCellMouseEventArgs)
            _currentBeforeClick = If(CurrentCell Is Nothing, New Point(-1, -1), New Point(CurrentCell.ColumnIndex, CurrentCell.RowIndex))
            MyBase.OnCellMouseDown(e)
        End Sub

        Protected Overrides Sub OnCellMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseClick(e)
            If _view Is Nothing OrElse e.RowIndex < 0 Then Return
            RaiseClicks(e, 1)
            If e.Button = MouseButtons.Left AndAlso e.ColumnIndex >= 0 AndAlso TypeOf Columns(e.ColumnIndex) Is CheckColumn Then
                ' The toggle runs once the click is over: its handlers may take the row out of the list.
                Dim rowIndex = e.RowIndex, columnIndex = e.ColumnIndex
                BeginInvoke(New MethodInvoker(Sub() ToggleCheck(rowIndex, columnIndex)))
                Return
            End If
            If e.Button <> MouseButtons.Left Then Return
            ' A click on the current cell changes no current cell: its column becomes the view's focused one here (after a
            ' reload the view may still have another).
            Dim col = ColumnAt(e.ColumnIndex), onCurrent = _currentBeforeClick = New Point(e.ColumnIndex, e.RowIndex)
            If onCurrent AndAlso col IsNot Nothing AndAlso col.OptionsColumn.AllowFocus Then _view.SetFocusedColumnFromDisplay(col)
            If onCurrent OrElse IsPlaceholder(e.RowIndex) Then
                ' The editor opens once it is clear the click is not the first half of a double click.
                _editTimer.Interval = Math.Max(100, SystemInformation.DoubleClickTime)
                _editTimer.Start()
            End If
        End Sub

        ''' <summary>A click on a check box: selects/unselects the row (selector column) or flips the cell's value.</summary>
        Private Sub ToggleCheck(rowIndex As Integer, columnIndex As Integer)
            If _view Is Nothing OrElse rowIndex >= RowCount Then Return
            Dim h = HandleOf(rowIndex)
            If HasSelector AndAlso columnIndex = 0 Then
                If _view.IsRowSelected(h) Then _view.UnselectRow(h) Else _view.SelectRow(h)
            Else
                Dim col = ColumnAt(columnIndex)
                If col Is Nothing OrElse Not _view.CanEditColumn(col) OrElse Not _view.RaiseShowingEditor() Then
                    InvalidateCell(columnIndex, rowIndex)
                    Return
                End If
                If IsPlaceholder(rowIndex) Then
                    _view.AddNewRow()
                    h = GridControl.NewItemRowHandle
                ElseIf Not _view.SetFocusedRowHandleCore(h) Then
                    ' The clicked row takes the focus before its editor toggles; no toggle while the row left can't be saved.
                    Return
                End If
                If TypeOf col.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit Then
                    ' The column's check editor takes the click: its events come out of the repository item.
                    HostEditor(rowIndex, columnIndex)
                    Dim chk = TryCast(_hosted, DevExpress.XtraEditors.CheckEdit)
                    If chk IsNot Nothing Then chk.Toggle()
                    Return
                End If
                Dim v = _view.GetRowCellValue(h, col)
                Dim now = v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso Convert.ToBoolean(v)
                _view.SetRowCellValue(h, col, Not now)
            End If
            InvalidateRow(rowIndex)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                _editTimer.Dispose()
                ' The rows cleared on disposal are no change of the view's selection.
                _view = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub OnEditTimer(sender As Object, e As EventArgs) Handles _editTimer.Tick
            _editTimer.Stop()
            If _view IsNot Nothing AndAlso Not IsDisposed Then ShowEditor()
        End Sub

        Protected Overrides Sub OnCellMouseDoubleClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseDoubleClick(e)
            _editTimer.Stop()
            If _view Is Nothing OrElse e.RowIndex < 0 Then Return
            RaiseClicks(e, 2)
        End Sub

        Private Sub RaiseClicks(e As DataGridViewCellMouseEventArgs, clicks As Integer)
            Dim gv = Me.Gv
            If gv Is Nothing Then Return
            Dim cell = GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            Dim pt = _grid.DisplayToClient(New Point(cell.X + e.X, cell.Y + e.Y), Me)
            Dim m As New MouseEventArgs(e.Button, clicks, pt.X, pt.Y, 0)
            Dim h = HandleOf(e.RowIndex)
            Dim col = ColumnAt(e.ColumnIndex)
            gv.RaiseRowClick(New RowClickEventArgs(m, h))
            If col IsNot Nothing Then gv.RaiseRowCellClick(New RowCellClickEventArgs(m, h, col, _view.GetRowCellValue(h, col)))
        End Sub

        Protected Overrides Sub OnColumnHeaderMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnColumnHeaderMouseClick(e)
            Dim col = ColumnAt(e.ColumnIndex)
            Dim gv = Me.Gv
            If col Is Nothing OrElse e.Button <> MouseButtons.Left OrElse (gv IsNot Nothing AndAlso Not gv.OptionsCustomization.AllowSort) Then Return
            If col.OptionsColumn.AllowSort = DefaultBoolean.False Then Return
            If Not _view.UpdateCurrentRow() Then Return
            Dim order = If(col.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Data.ColumnSortOrder.Descending, DevExpress.Data.ColumnSortOrder.Ascending)
            _view.BeginUpdate()
            Try
                If (ModifierKeys And Keys.Shift) = 0 Then
                    For Each si In _view.SortInfo.ToList()
                        If si.Column IsNot col Then si.Column.SortOrder = DevExpress.Data.ColumnSortOrder.None
                    Next
                End If
                col.SortOrder = order
            Finally
                _view.EndUpdate()
            End Try
        End Sub

        Protected Overrides Sub OnColumnWidthChanged(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnWidthChanged(e)
            If AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill Then
                ' Mono rounds each filled width on its own, so the columns can end a few pixels wider than the view, which
                ' then scrolls sideways; the last column gives those pixels back, as the real auto width grid always fits.
                Dim over = Columns.Cast(Of DataGridViewColumn)().Sum(Function(c) c.Width) + If(RowHeadersVisible, RowHeadersWidth, 0) -
                           ClientSize.Width + If(VerticalScrollBar.Visible, VerticalScrollBar.Width, 0)
                Dim last = Columns(Columns.Count - 1)
                If over > 0 Then last.Width = Math.Max(last.MinimumWidth, last.Width - over)
                Return
            End If
            If _syncing > 0 Then Return
            Dim col = ColumnAt(e.Column.Index)
            If col Is Nothing Then Return
            _syncing += 1
            Try
                col.Width = e.Column.Width
            Finally
                _syncing -= 1
            End Try
            _grid.Invalidate(True)
        End Sub

        Protected Overrides Sub OnScroll(e As ScrollEventArgs)
            CloseEditor(True)
            MyBase.OnScroll(e)
            Parent?.Invalidate(True)
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            If _view IsNot Nothing Then _view.RaiseDoubleClick(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If _view IsNot Nothing Then _view.RaiseClick(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If _view IsNot Nothing Then _view.RaiseMouseDown(ToGrid(e))
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If _view IsNot Nothing Then _view.RaiseMouseUp(ToGrid(e))
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If _view IsNot Nothing Then _view.RaiseMouseWheel(ToGrid(e))
        End Sub

        Private Function ToGrid(e As MouseEventArgs) As MouseEventArgs
            Dim pt = _grid.DisplayToClient(e.Location, Me)
            Return New MouseEventArgs(e.Button, e.Clicks, pt.X, pt.Y, e.Delta)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If _view IsNot Nothing Then
                _view.RaiseKeyDown(e)
                If e.Handled Then Return
                If e.KeyCode = Keys.F2 AndAlso Not IsCurrentCellInEditMode Then
                    ShowEditor()
                    e.Handled = True
                    Return
                End If
                If e.KeyData = Keys.Enter AndAlso ProcessEnter() Then
                    e.Handled = True
                    Return
                End If
                If e.KeyCode = Keys.Escape AndAlso _view.IsRowModified AndAlso Not IsCurrentCellInEditMode Then
                    _view.CancelUpdateCurrentRow()
                    e.Handled = True
                    Return
                End If
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Private _typing As Boolean

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If _view IsNot Nothing Then _view.RaiseKeyPress(e)
            If e.Handled Then Return
            ' A typed character opens the cell's editor (text or repository editor) and goes into it in place of the cell's text.
            If Not Char.IsControl(e.KeyChar) AndAlso Not IsCurrentCellInEditMode AndAlso _hosted Is Nothing AndAlso CurrentCell IsNot Nothing Then
                _typing = True
                Try
                    ShowEditor()
                Finally
                    _typing = False
                End Try
                Dim box = If(TryCast(EditingControl, TextBox), TryCast(_hosted, DevExpress.XtraEditors.TextEdit)?.MaskBox)
                If box IsNot Nothing AndAlso Not box.ReadOnly Then
                    box.Text = e.KeyChar.ToString()
                    box.SelectionStart = box.Text.Length
                    e.Handled = True
                    Return
                End If
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            If _view IsNot Nothing Then _view.RaiseGotFocus(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            If _view Is Nothing Then Return
            If _hosted IsNot Nothing AndAlso _hosted.ContainsFocus Then Return
            If IsCurrentCellInEditMode Then EndEdit()
            _view.RaiseLostFocus(e)
            _view.UpdateCurrentRow()
        End Sub

        ' ---------------------------------------------------------------- editors

        ''' <summary>Opens the editor of the current cell: the column's repository editor over the cell, or the
        ''' grid's text/check cell editor.</summary>
        Friend Sub ShowEditor()
            If _view Is Nothing OrElse CurrentCell Is Nothing Then Return
            If IsCurrentCellInEditMode OrElse _hosted IsNot Nothing Then Return
            If IsPlaceholder(CurrentCell.RowIndex) Then
                ' The new item row takes the focus (FocusedRowChanged) before its editor opens, so the columns
                ' take the editability its handlers give. Its data row comes with the first change in it.
                If Not _view.SetFocusedRowHandleCore(GridControl.NewItemRowHandle) Then Return
                Rebuild(_view)
                If CurrentCell Is Nothing Then Return
            End If
            _editRequested = True
            Try
                BeginEdit(True)
            Finally
                _editRequested = False
            End Try
        End Sub

        Friend Sub CloseEditor(post As Boolean)
            If _pushing Then Return
            If _hosted IsNot Nothing Then CloseHosted(post)
            If IsCurrentCellInEditMode Then
                If post Then EndEdit() Else CancelEdit()
            End If
        End Sub

        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            If _view Is Nothing Then Return
            ' Editors open only when asked (click on the focused cell, a typed key, F2, ShowEditor).
            If Not _editRequested Then
                e.Cancel = True
                Return
            End If
            If HasSelector AndAlso e.ColumnIndex = 0 Then Return
            Dim col = ColumnAt(e.ColumnIndex)
            If col Is Nothing OrElse Not _view.CanEditColumn(col) Then
                e.Cancel = True
                Return
            End If
            If Not _view.RaiseShowingEditor() Then
                e.Cancel = True
                Return
            End If
            If col.ColumnEdit IsNot Nothing Then
                e.Cancel = True
                ' Opened by a typed key, the editor is there at once to take that key and the next ones.
                If _typing Then HostEditor(e.RowIndex, e.ColumnIndex) Else BeginInvoke(New MethodInvoker(Sub() HostEditor(e.RowIndex, e.ColumnIndex)))
                Return
            End If
            _rawEditCell = New Point(e.ColumnIndex, e.RowIndex)
            InvalidateCell(e.ColumnIndex, e.RowIndex)
        End Sub

        Protected Overrides Sub OnEditingControlShowing(e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            Dim box = TryCast(e.Control, TextBox)
            If box IsNot Nothing AndAlso Not _typing Then BeginInvoke(New MethodInvoker(AddressOf box.SelectAll))
            ' Mono shows the same text box for each edit: its handler is attached once.
            RemoveHandler e.Control.TextChanged, AddressOf OnEditorTextChanged
            AddHandler e.Control.TextChanged, AddressOf OnEditorTextChanged
            If _view IsNot Nothing Then _view.RaiseShownEditor()
        End Sub

        ''' <summary>The user's first change in an editor open on the new item row adds its data row (InitNewRow) while the
        ''' editor stays open: the row being typed is then the current row (what the navigator's "-" deletes).</summary>
        Private Sub OnEditorTextChanged(sender As Object, e As EventArgs)
            If CurrentCell IsNot Nothing AndAlso IsPlaceholder(CurrentCell.RowIndex) AndAlso DirectCast(sender, Control).Text <> "" Then AddNewRowForChange()
        End Sub

        Protected Overrides Sub OnCellEndEdit(e As DataGridViewCellEventArgs)
            MyBase.OnCellEndEdit(e)
            _rawEditCell = New Point(-1, -1)
            If _view IsNot Nothing Then _view.RaiseHiddenEditor()
        End Sub

        ''' <summary>Shows the column's repository editor over the cell and focuses it.</summary>
        Private Sub HostEditor(rowIndex As Integer, columnIndex As Integer)
            If _view Is Nothing OrElse rowIndex >= RowCount Then Return
            Dim col = ColumnAt(columnIndex)
            If col Is Nothing OrElse col.ColumnEdit Is Nothing Then Return
            CloseHosted(True)
            Dim editor As DevExpress.XtraEditors.BaseEdit
            Try
                editor = col.ColumnEdit.CreateEditor()
            Catch ex As Exception
                editor = Nothing
            End Try
            If editor Is Nothing Then Return
            _hostedHandle = HandleOf(rowIndex)
            _hostedColumn = col
            ' Loading the cell's value into the editor is no change: the repository item raises no value events meanwhile.
            CType(col.ColumnEdit, ISupportInitialize).BeginInit()
            editor.EditValue = _view.GetRowCellValue(_hostedHandle, col)
            CType(col.ColumnEdit, ISupportInitialize).EndInit()
            editor.Bounds = GetCellDisplayRectangle(columnIndex, rowIndex, False)
            _hosted = editor
            Controls.Add(editor)
            editor.BringToFront()
            AddHandler editor.Leave, AddressOf OnHostedLeave
            AddHandler editor.KeyDown, AddressOf OnHostedKeyDown
            AddHandler editor.TextChanged, AddressOf OnEditorTextChanged
            _view.SetActiveEditor(editor)
            editor.Focus()
            _view.RaiseShownEditor()
            For Each c In editor.Controls.Cast(Of Control)().Concat({editor})
                AddHandler c.LostFocus, Sub() OnHostedLostFocus(editor)
            Next
        End Sub

        ''' <summary>The grid loses the focus to another window (a dialog): the editor closes and posts its value, as
        ''' on leaving the cell; its own drop-down keeps it open.</summary>
        Private Sub OnHostedLostFocus(editor As DevExpress.XtraEditors.BaseEdit)
            BeginInvoke(New MethodInvoker(Sub()
                                              If editor IsNot _hosted OrElse editor.ContainsFocus Then Return
                                              Dim popup = TryCast(editor, DevExpress.XtraEditors.PopupBaseEdit)
                                              If popup Is Nothing OrElse Not popup.IsPopupOpen Then CloseHosted(True)
                                          End Sub))
        End Sub

        ''' <summary>The focus goes to another control of the form: the editor closes and posts its value to its row at once,
        ''' before that control takes the click (a click on another grid's row may reload this grid's rows). The editor goes once
        ''' that control has the focus: Mono moves the focus after Leave, and a focus left in a removed editor goes nowhere.</summary>
        Private Sub OnHostedLeave(sender As Object, e As EventArgs)
            If sender Is _hosted Then CloseHosted(True, True)
        End Sub

        ''' <summary>Enter and Tab come as dialog keys (the open editor's text box doesn't take them). Escape in the grid's text
        ''' editor drops its text and gives the focus back to the grid (Mono's own cancel leaves it to no control), so that a
        ''' second Escape cancels the row being added.</summary>
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If keyData = Keys.Enter AndAlso ProcessEnter() Then Return True
            If (keyData = Keys.Tab OrElse keyData = (Keys.Tab Or Keys.Shift)) AndAlso ProcessTab(keyData = Keys.Tab) Then Return True
            If keyData = Keys.Escape AndAlso IsCurrentCellInEditMode Then
                CloseEditor(False)
                Focus()
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        ''' <summary>Up/Down in a single-line text editor close it, posting its value, and go to the previous/next row; a
        ''' drop-down, spin or memo editor keeps its own use of the arrows. Left/Right out of an editor pass over the columns
        ''' that take no focus.</summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If (keyData = Keys.Up OrElse keyData = Keys.Down) AndAlso _hosted IsNot Nothing AndAlso _hosted.ContainsFocus AndAlso
               TypeOf _hosted Is DevExpress.XtraEditors.TextEdit AndAlso Not TypeOf _hosted Is DevExpress.XtraEditors.MemoEdit AndAlso
               Not TypeOf _hosted Is DevExpress.XtraEditors.PopupBaseEdit AndAlso Not TypeOf _hosted Is DevExpress.XtraEditors.SpinEdit Then
                CloseHosted(True)
                Focus()
                ProcessDataGridViewKey(New KeyEventArgs(keyData))
                Return True
            End If
            If (keyData = Keys.Left OrElse keyData = Keys.Right) AndAlso _view IsNot Nothing AndAlso _hosted Is Nothing AndAlso
               Not IsCurrentCellInEditMode AndAlso CurrentCell IsNot Nothing Then
                ' Left/Right go to the previous/next cell of the row that takes the focus.
                Dim ci = CurrentCell.ColumnIndex
                Do
                    ci += If(keyData = Keys.Right, 1, -1)
                Loop While ci >= _offset AndAlso ci < ColumnCount AndAlso Not ColumnAt(ci).OptionsColumn.AllowFocus
                If ci >= _offset AndAlso ci < ColumnCount Then CurrentCell = Rows(CurrentCell.RowIndex).Cells(ci)
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        ''' <summary>Down on the new item row at the bottom closes its editor, posting its value, saves the row being added and
        ''' offers the new item row again, as Enter and Tab past its last cell do.</summary>
        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If e.KeyData = Keys.Down AndAlso _view IsNot Nothing AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex = RowCount - 1 AndAlso
               HandleOf(CurrentCell.RowIndex) = GridControl.NewItemRowHandle Then
                CloseEditor(True)
                If _view.UpdateCurrentRow() Then CurrentCell = Rows(DisplayRowOf(GridControl.NewItemRowHandle)).Cells(CurrentCell.ColumnIndex)
                Return True
            End If
            Return MyBase.ProcessDataGridViewKey(e)
        End Function

        ''' <summary>Tab (Shift+Tab) closes the open editor, posting its value, and goes to the next (previous) cell that takes
        ''' the focus, past the row's end to the next (previous) row; past the new item row's last cell it saves the row and
        ''' offers the new item row again. False when no cell is left that way (the focus goes on to the next control).</summary>
        Private Function ProcessTab(forward As Boolean) As Boolean
            If _view Is Nothing OrElse CurrentCell Is Nothing OrElse Not _cols.Any(Function(c) c.OptionsColumn.AllowFocus AndAlso c.OptionsColumn.TabStop) Then Return False
            Dim r = CurrentCell.RowIndex, ci = CurrentCell.ColumnIndex, saveNew = False
            Do
                ci += If(forward, 1, -1)
                If ci >= ColumnCount OrElse ci < _offset Then
                    ci = If(forward, _offset, ColumnCount - 1)
                    saveNew = forward AndAlso HandleOf(r) = GridControl.NewItemRowHandle
                    If Not saveNew Then r += If(forward, 1, -1)
                End If
            Loop Until ColumnAt(ci).OptionsColumn.AllowFocus AndAlso ColumnAt(ci).OptionsColumn.TabStop
            If r < 0 OrElse r >= RowCount Then Return False
            CloseEditor(True)
            Focus()
            If saveNew AndAlso _view.UpdateCurrentRow() Then r = DisplayRowOf(GridControl.NewItemRowHandle)
            If r >= 0 AndAlso r < RowCount Then CurrentCell = Rows(r).Cells(ci)
            Return True
        End Function

        ''' <summary>Enter closes the open editor, posting its value, and opens the closed cell's editor; on the new item row
        ''' it goes on to the next cell that takes the focus instead, and in the last one it saves the row. False when Enter is left to the grid.</summary>
        Private Function ProcessEnter() As Boolean
            If _view Is Nothing Then Return False
            If _hosted IsNot Nothing AndAlso _hosted.ContainsFocus Then
                OnHostedKeyDown(_hosted, New KeyEventArgs(Keys.Enter))
            ElseIf IsCurrentCellInEditMode Then
                EndEdit()
            ElseIf Not _view.IsNewRowEditing Then
                ShowEditor()
                Return True
            End If
            If _view.FocusedRowHandle = GridControl.NewItemRowHandle Then
                Dim vis = _view.VisibleColumns.Where(Function(c) c.OptionsColumn.AllowFocus).ToList()
                Dim i = vis.IndexOf(_view.FocusedColumn)
                If i < vis.Count - 1 Then _view.FocusedColumn = vis(i + 1) Else _view.UpdateCurrentRow()
            End If
            Return True
        End Function

        Private Sub OnHostedKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Tab Then
                CloseHosted(True)
                Focus()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Escape Then
                CloseHosted(False)
                Focus()
                e.Handled = True
            End If
        End Sub

        ''' <summary>Closes the hosted editor, writing its value to the cell when post is True, and removes it (once the
        ''' current message is handled when later is True).</summary>
        Private Sub CloseHosted(post As Boolean, Optional later As Boolean = False)
            Dim editor = _hosted
            If editor Is Nothing Then Return
            _hosted = Nothing
            RemoveHandler editor.Leave, AddressOf OnHostedLeave
            RemoveHandler editor.KeyDown, AddressOf OnHostedKeyDown
            RemoveHandler editor.TextChanged, AddressOf OnEditorTextChanged
            Try
                If post AndAlso _view IsNot Nothing Then
                    Dim value = editor.EditValue
                    If Not DevExpress.XtraEditors.BaseEdit.ValuesEqual(value, _view.GetRowCellValue(_hostedHandle, _hostedColumn)) Then
                        If _hostedHandle = GridControl.NewItemRowHandle AndAlso Not _view.IsNewRowEditing AndAlso Convert.ToString(value) <> "" Then AddNewRowForChange()
                        If _view.IsValidRowHandle(_hostedHandle) Then _view.SetRowCellValue(_hostedHandle, _hostedColumn, value)
                    End If
                End If
            Finally
                If _view IsNot Nothing Then _view.SetActiveEditor(Nothing)
                If later AndAlso IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() RemoveHosted(editor))) Else RemoveHosted(editor)
                If _view IsNot Nothing Then _view.RaiseHiddenEditor()
            End Try
        End Sub

        ''' <summary>Removes a closed editor; its open drop-down list closes without a value. When the editor or its list holds
        ''' the keyboard focus, the grid takes it back.</summary>
        Private Sub RemoveHosted(editor As DevExpress.XtraEditors.BaseEdit)
            Dim popup = TryCast(editor, DevExpress.XtraEditors.PopupBaseEdit)
            If editor.ContainsFocus OrElse (popup IsNot Nothing AndAlso popup.IsPopupFocused) Then Focus()
            popup?.CancelPopup()
            Controls.Remove(editor)
            editor.Dispose()
        End Sub
    End Class

End Namespace
