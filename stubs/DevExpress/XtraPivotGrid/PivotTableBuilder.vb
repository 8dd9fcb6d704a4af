' Helper of the DevExpress stand-in (no DevExpress type of this name): groups a pivot grid's data-source rows by its
' row- and column-area fields and summarizes its data-area fields into a plain table.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Text.RegularExpressions
Imports DevExpress.Data
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraGrid

Namespace DevExpress.XtraPivotGrid

    Friend Class PivotTableBuilder

        ''' <summary>One line of the result: texts to show, values to export, and colours per cell.</summary>
        Friend Class ResultRow
            Public Texts As String()
            Public Values As Object()
            Public ForeColors As Color()
            Public BackColors As Color()
            Public IsTotal As Boolean
        End Class

        Friend Class Result
            Public ReadOnly Headers As New List(Of String)()
            Public ReadOnly Rows As New List(Of ResultRow)()
            Public RowFieldCount As Integer
        End Class

        Private Class Accumulator
            Public Sum As Decimal
            Public Numeric As Integer
            Public Count As Integer
            Public Min As Object
            Public Max As Object

            Public Sub Add(v As Object)
                Count += 1
                If v Is Nothing OrElse TypeOf v Is DBNull Then Return
                If IsNumeric(v) AndAlso Not TypeOf v Is String Then
                    Sum += Convert.ToDecimal(v)
                    Numeric += 1
                End If
                If Min Is Nothing OrElse DevExpress.XtraGrid.Views.Base.ColumnView.CompareValues(v, Min) < 0 Then Min = v
                If Max Is Nothing OrElse DevExpress.XtraGrid.Views.Base.ColumnView.CompareValues(v, Max) > 0 Then Max = v
            End Sub

            Public Function Value(t As PivotSummaryType) As Object
                Select Case t
                    Case PivotSummaryType.Count : Return Count
                    Case PivotSummaryType.Min : Return Min
                    Case PivotSummaryType.Max : Return Max
                    Case PivotSummaryType.Average : Return If(Numeric = 0, Nothing, CObj(Sum / Numeric))
                End Select
                ' StdDev, StdDevp, Var, Varp, Median, Mode, CountDistinct and Custom all end up
                ' here, unlike DevExpress, which computes each of those statistics. They give the
                ' sum, or the row count when no value was numeric. For example, values 2 and 4
                ' under StdDev show 6.
                If Numeric = 0 Then Return If(Count = 0, Nothing, CObj(Count))
                Return Sum
            End Function
        End Class

        Private Class KeyComparer
            Implements IEqualityComparer(Of Object()), IComparer(Of Object())

            Public Function Compare(x As Object(), y As Object()) As Integer Implements IComparer(Of Object()).Compare
                For i = 0 To Math.Min(x.Length, y.Length) - 1
                    Dim c = DevExpress.XtraGrid.Views.Base.ColumnView.CompareValues(x(i), y(i))
                    If c <> 0 Then Return c
                Next
                Return x.Length.CompareTo(y.Length)
            End Function

            Public Overloads Function Equals(x As Object(), y As Object()) As Boolean Implements IEqualityComparer(Of Object()).Equals
                Return Compare(x, y) = 0
            End Function

            Public Overloads Function GetHashCode(obj As Object()) As Integer Implements IEqualityComparer(Of Object()).GetHashCode
                Dim h As Long = 17
                For Each o In obj
                    h = (h * 31 + If(o Is Nothing OrElse TypeOf o Is DBNull, 0, Convert.ToString(o).GetHashCode())) Mod Integer.MaxValue
                Next
                Return CInt(h)
            End Function
        End Class

        Private ReadOnly _grid As PivotGridControl
        Private ReadOnly _evaluators As New Dictionary(Of String, ExpressionEvaluator)()
        Private _rowFields, _colFields, _dataFields As List(Of PivotGridField)
        Private _record As DataTable
        Private _aliases As List(Of KeyValuePair(Of String, String))

        Public Sub New(grid As PivotGridControl)
            _grid = grid
        End Sub

        Private Function FieldsOf(area As PivotArea) As List(Of PivotGridField)
            Return _grid.Fields.Where(Function(f) f.Visible AndAlso f.Area = area).Select(Function(f, i) New With {f, i}) _
                .OrderBy(Function(x) x.f.AreaIndex).ThenBy(Function(x) x.i).Select(Function(x) x.f).ToList()
        End Function

        Public Function Build() As Result
            Dim res As New Result()
            _rowFields = FieldsOf(PivotArea.RowArea)
            _colFields = FieldsOf(PivotArea.ColumnArea)
            _dataFields = FieldsOf(PivotArea.DataArea)
            res.RowFieldCount = _rowFields.Count
            PrepareRecord()
            Dim list = DataFieldAccessor.GetList(_grid.DataSource, _grid.DataMember)
            Dim props = If(list Is Nothing, Nothing, DataFieldAccessor.GetItemProperties(list))
            Dim cmp As New KeyComparer()
            Dim cells As New Dictionary(Of Object(), Dictionary(Of Object(), Accumulator()))(cmp)
            Dim rowKeys As New HashSet(Of Object())(cmp)
            Dim colKeys As New HashSet(Of Object())(cmp)
            Dim filtered = _grid.Fields.Where(Function(f) f.FilterValues.Count > 0).ToList()
            Dim rowTotal As Object() = {"__total__"}
            If list IsNot Nothing Then
                For Each obj In list
                    ' A field's FilterValues only ever list values to keep, for any field whether
                    ' visible or not and in any area. DevExpress's field filter can also exclude
                    ' the listed values.
                    If filtered.Any(Function(f) Not f.FilterValues.Any(Function(v) DevExpress.XtraGrid.Views.Base.ColumnView.CompareValues(v, FieldValue(f, obj, props)) = 0)) Then Continue For
                    Dim rk = _rowFields.Select(Function(f) FieldValue(f, obj, props)).ToArray()
                    Dim ck = _colFields.Select(Function(f) FieldValue(f, obj, props)).ToArray()
                    rowKeys.Add(rk)
                    colKeys.Add(ck)
                    Dim values = _dataFields.Select(Function(f) FieldValue(f, obj, props)).ToArray()
                    Dim rowTargets As New List(Of Object()) From {rk, rowTotal}
                    ' Subtotals are gathered only for the first row field. With three row fields,
                    ' DevExpress also totals each second-level group, which this table never
                    ' shows.
                    If _rowFields.Count > 1 Then rowTargets.Add(New Object() {"__sub__", rk(0)})
                    For Each r In rowTargets
                        ' The only column total kept is the grand total; there are no column
                        ' subtotals. Several column fields share one flat header joined with " / "
                        ' instead of DevExpress's nested headers.
                        For Each c In {ck, rowTotal}
                            Dim accs = Cell(cells, r, c, cmp)
                            For i = 0 To values.Length - 1
                                accs(i).Add(values(i))
                            Next
                        Next
                    Next
                Next
            End If
            Dim sortedRows = rowKeys.ToList()
            sortedRows.Sort(cmp)
            Dim sortedCols = colKeys.ToList()
            sortedCols.Sort(cmp)
            ' Of the view options, this builder reads only ShowRowTotals, ShowRowGrandTotals and
            ' ShowColumnGrandTotals. ShowColumnTotals and the header switches change nothing,
            ' unlike DevExpress.
            Dim opts = _grid.OptionsView
            Dim showColTotal = _colFields.Count > 0 AndAlso opts.ShowColumnGrandTotals
            ' headers
            For Each f In _rowFields
                res.Headers.Add(f.GetCaption())
            Next
            If _rowFields.Count = 0 Then res.Headers.Add("")
            Dim colSpecs As New List(Of Tuple(Of Object(), PivotGridField, String))()
            For Each ck In sortedCols
                For Each df In _dataFields
                    Dim head = String.Join(" / ", ck.Select(Function(v, i) ValueText(_colFields(i), v)))
                    If _colFields.Count = 0 Then
                        head = df.GetCaption()
                    ElseIf _dataFields.Count > 1 Then
                        head &= " - " & df.GetCaption()
                    End If
                    colSpecs.Add(Tuple.Create(ck, df, head))
                Next
            Next
            If showColTotal Then
                For Each df In _dataFields
                    ' The grand-total caption is fixed text rather than DevExpress's localizable
                    ' caption.
                    colSpecs.Add(Tuple.Create(rowTotal, df, "Total général" & If(_dataFields.Count > 1, " - " & df.GetCaption(), "")))
                Next
            End If
            res.Headers.AddRange(colSpecs.Select(Function(c) c.Item3))
            ' rows
            Dim lastFirst As Object = Nothing
            Dim first = True
            For Each rk In sortedRows
                If _rowFields.Count > 1 AndAlso opts.ShowRowTotals AndAlso Not first AndAlso DevExpress.XtraGrid.Views.Base.ColumnView.CompareValues(rk(0), lastFirst) <> 0 Then
                    res.Rows.Add(MakeRow(res, New Object() {"__sub__", lastFirst}, SubtotalLabel(lastFirst), colSpecs, cells, cmp, 1))
                End If
                Dim labels = rk.Select(Function(v, i) ValueText(_rowFields(i), v)).ToArray()
                res.Rows.Add(MakeRow(res, rk, labels, colSpecs, cells, cmp, 0))
                lastFirst = If(rk.Length > 0, rk(0), Nothing)
                first = False
            Next
            If _rowFields.Count > 1 AndAlso opts.ShowRowTotals AndAlso Not first Then
                res.Rows.Add(MakeRow(res, New Object() {"__sub__", lastFirst}, SubtotalLabel(lastFirst), colSpecs, cells, cmp, 1))
            End If
            If opts.ShowRowGrandTotals AndAlso _rowFields.Count > 0 AndAlso sortedRows.Count > 0 Then
                Dim labels(res.RowFieldCount - 1) As String
                labels(0) = "Total général"
                res.Rows.Add(MakeRow(res, rowTotal, labels, colSpecs, cells, cmp, 2))
            End If
            Return res
        End Function

        Private Function SubtotalLabel(firstValue As Object) As String()
            Dim labels(_rowFields.Count - 1) As String
            labels(0) = ValueText(_rowFields(0), firstValue) & " Total"
            Return labels
        End Function

        Private Function Cell(cells As Dictionary(Of Object(), Dictionary(Of Object(), Accumulator())), r As Object(), c As Object(), cmp As KeyComparer) As Accumulator()
            Dim byCol As Dictionary(Of Object(), Accumulator()) = Nothing
            If Not cells.TryGetValue(r, byCol) Then
                byCol = New Dictionary(Of Object(), Accumulator())(cmp)
                cells(r) = byCol
            End If
            Dim accs As Accumulator() = Nothing
            If Not byCol.TryGetValue(c, accs) Then
                accs = _dataFields.Select(Function(f) New Accumulator()).ToArray()
                byCol(c) = accs
            End If
            Return accs
        End Function

        ''' <summary>A result line: the row labels, then one cell per column spec; level 0 data, 1 subtotal, 2 grand total.</summary>
        Private Function MakeRow(res As Result, rk As Object(), labels As String(), colSpecs As List(Of Tuple(Of Object(), PivotGridField, String)),
                                 cells As Dictionary(Of Object(), Dictionary(Of Object(), Accumulator())), cmp As KeyComparer, level As Integer) As ResultRow
            Dim n = res.Headers.Count
            Dim row As New ResultRow() With {.Texts = New String(n - 1) {}, .Values = New Object(n - 1) {}, .ForeColors = New Color(n - 1) {}, .BackColors = New Color(n - 1) {}, .IsTotal = level > 0}
            Dim lead = Math.Max(1, res.RowFieldCount)
            For i = 0 To lead - 1
                row.Texts(i) = If(i < labels.Length, If(labels(i), ""), "")
                row.Values(i) = row.Texts(i)
            Next
            Dim cache As New Dictionary(Of Object(), Object())(cmp)
            For j = 0 To colSpecs.Count - 1
                Dim spec = colSpecs(j)
                Dim summaries As Object() = Nothing
                If Not cache.TryGetValue(spec.Item1, summaries) Then
                    summaries = CellSummaries(cells, rk, spec.Item1)
                    cache(spec.Item1) = summaries
                End If
                Dim di = _dataFields.IndexOf(spec.Item2)
                Dim v = summaries(di)
                Dim isTotalCol = spec.Item1.Length = 1 AndAlso Object.Equals(spec.Item1(0), "__total__")
                Dim fmt = If(level = 2 OrElse isTotalCol, spec.Item2.GrandTotalCellFormat, If(level = 1, spec.Item2.TotalCellFormat, spec.Item2.CellFormat))
                If String.IsNullOrEmpty(fmt.FormatString) Then fmt = spec.Item2.CellFormat
                row.Values(lead + j) = v
                row.Texts(lead + j) = FormatText(fmt, v)
                For Each fc In _grid.FormatConditions
                    If Not fc.AppliesTo(spec.Item2) Then Continue For
                    If ConditionMet(fc, v, summaries) Then
                        If fc.Appearance.Options.UseForeColor Then row.ForeColors(lead + j) = fc.Appearance.ForeColor
                        If fc.Appearance.Options.UseBackColor Then row.BackColors(lead + j) = fc.Appearance.BackColor
                    End If
                Next
            Next
            Return row
        End Function

        ''' <summary>The data fields' summaries of a cell; expressions over summary values computed last.</summary>
        Private Function CellSummaries(cells As Dictionary(Of Object(), Dictionary(Of Object(), Accumulator())), rk As Object(), ck As Object()) As Object()
            Dim result(_dataFields.Count - 1) As Object
            Dim byCol As Dictionary(Of Object(), Accumulator()) = Nothing
            Dim accs As Accumulator() = Nothing
            If cells.TryGetValue(rk, byCol) AndAlso byCol.TryGetValue(ck, accs) Then
                For i = 0 To _dataFields.Count - 1
                    If Not IsSummaryExpression(_dataFields(i)) Then result(i) = accs(i).Value(_dataFields(i).SummaryType)
                Next
            End If
            For i = 0 To _dataFields.Count - 1
                If IsSummaryExpression(_dataFields(i)) AndAlso accs IsNot Nothing Then
                    result(i) = Evaluate(_dataFields(i).UnboundExpression, result, False)
                End If
            Next
            Return result
        End Function

        Private Shared Function IsSummaryExpression(f As PivotGridField) As Boolean
            Return f.IsUnbound AndAlso f.UnboundExpressionMode = UnboundExpressionMode.UseSummaryValues
        End Function

        Private Function ConditionMet(fc As PivotGridStyleFormatCondition, value As Object, summaries As Object()) As Boolean
            If fc.Condition = FormatConditionEnum.Expression Then
                If String.IsNullOrEmpty(fc.Expression) Then Return False
                Return ExpressionEvaluatorIsTrue(Evaluate(fc.Expression, summaries, True))
            End If
            Dim probe As New StyleFormatCondition(fc.Condition, Nothing, Nothing, fc.Value1) With {.Value2 = fc.Value2}
            Return probe.Matches(Nothing, value)
        End Function

        Private Shared Function ExpressionEvaluatorIsTrue(v As Object) As Boolean
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return False
            If TypeOf v Is Boolean Then Return CBool(v)
            Return False
        End Function

        ''' <summary>Builds the record through which expressions read the data fields: one column per data field,
        ''' reached through any of its names.</summary>
        Private Sub PrepareRecord()
            _record = New DataTable()
            _aliases = New List(Of KeyValuePair(Of String, String))()
            For i = 0 To _dataFields.Count - 1
                _record.Columns.Add("p" & i, GetType(Object))
                Dim f = _dataFields(i)
                For Each n In {f.Name, f.FieldName, f.UnboundFieldName}
                    If Not String.IsNullOrEmpty(n) Then _aliases.Add(New KeyValuePair(Of String, String)(n, "p" & i))
                Next
            Next
            _aliases.Sort(Function(a, b) b.Key.Length.CompareTo(a.Key.Length))
            _record.Rows.Add(_record.NewRow())
        End Sub

        Private Function Evaluate(expression As String, summaries As Object(), asCondition As Boolean) As Object
            Dim text = expression
            For Each a In _aliases
                text = Regex.Replace(text, "\[" & Regex.Escape(a.Key) & "\]", "[" & a.Value & "]", RegexOptions.IgnoreCase)
            Next
            Try
                Dim ev As ExpressionEvaluator = Nothing
                If Not _evaluators.TryGetValue(text, ev) Then
                    ev = New ExpressionEvaluator(text)
                    _evaluators(text) = ev
                End If
                Dim r = _record.Rows(0)
                For i = 0 To summaries.Length - 1
                    r(i) = If(summaries(i), DBNull.Value)
                Next
                Return ev.Evaluate(_record.DefaultView(0))
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>A row's value of a field: its data-source path or row-level expression, grouped by its interval.</summary>
        Private Function FieldValue(f As PivotGridField, obj As Object, props As PropertyDescriptorCollection) As Object
            Dim v As Object
            If f.IsUnbound Then
                If IsSummaryExpression(f) Then Return Nothing
                Try
                    Dim ev As ExpressionEvaluator = Nothing
                    If Not _evaluators.TryGetValue(f.UnboundExpression, ev) Then
                        ev = New ExpressionEvaluator(f.UnboundExpression)
                        _evaluators(f.UnboundExpression) = ev
                    End If
                    v = ev.Evaluate(obj)
                Catch ex As Exception
                    v = Nothing
                End Try
            Else
                v = DataFieldAccessor.GetValue(obj, f.FieldName, props)
            End If
            If TypeOf v Is DateTime Then
                Dim d = CDate(v)
                ' Only these intervals regroup a date. Others, such as DateWeekOfYear,
                ' DateDayOfYear, the age, hour, minute and second intervals, Alphabetical and
                ' Numeric, leave the value as it is, while DevExpress groups by each of them.
                ' Values that are not dates are never regrouped.
                Select Case f.GroupInterval
                    Case PivotGroupInterval.Date, PivotGroupInterval.DateDay : Return d.Date
                    Case PivotGroupInterval.DateMonth : Return d.Month
                    Case PivotGroupInterval.DateYear : Return d.Year
                    Case PivotGroupInterval.DateQuarter : Return (d.Month - 1) \ 3 + 1
                    Case PivotGroupInterval.DateMonthYear : Return New DateTime(d.Year, d.Month, 1)
                    Case PivotGroupInterval.DateDayOfWeek : Return d.DayOfWeek
                End Select
            End If
            Return v
        End Function

        Private Shared Function ValueText(f As PivotGridField, v As Object) As String
            Return FormatText(f.ValueFormat, v)
        End Function

        Private Shared Function FormatText(fmt As DevExpress.Utils.FormatInfo, v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If Not String.IsNullOrEmpty(fmt.FormatString) Then Return fmt.GetDisplayText(v)
            If TypeOf v Is DateTime Then
                Dim d = CDate(v)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString("g"))
            End If
            Return Convert.ToString(v)
        End Function
    End Class

End Namespace
