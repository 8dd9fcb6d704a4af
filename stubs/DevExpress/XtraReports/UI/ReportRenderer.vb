' Stands in for the document engine of DevExpress XtraReports (DevExpress.XtraReports.UI): evaluates a report
' over its rows into text lines per page (plain stand-in written from the program's calls).
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    ''' <summary>
    ''' Builds the text pages of a report. Rows are sorted by the group fields (outermost group
    ''' first) and the detail sort fields; group headers print when a group value changes, footers
    ''' after the group's last row. Each band prints its visible controls as text placed at their
    ''' horizontal position (12 characters an inch), one line per 1/6 inch of height; pages hold
    ''' 6 lines an inch of printable height.
    ''' </summary>
    Friend Class ReportRenderer

        Public Const PageNumberToken As String = ChrW(&HE000)
        Public Const PageCountToken As String = ChrW(&HE001)

        Private ReadOnly _report As XtraReport
        Private _rows As New List(Of Object)
        Private _rowIndex As Integer = -1
        Private _groups As New List(Of GroupHeaderBand)
        Private _groupStart As New List(Of Integer())
        Private _groupEnd As New List(Of Integer())
        Private _bandLevel As Integer = -1
        Private _pageFirstRow As Integer
        Private _unitsPerInch As Single
        Private _contentWidth As Single
        Private _chars As Integer
        Private _capacity As Integer
        Private _landscape As Boolean
        Private _calcDepth As Integer
        ''' <summary>How many groups, outermost first, have their header printed and footer not yet.</summary>
        Private _openGroups As Integer
        Private _pageSize As SizeF
        Private _topMargin As Single

        Private _pages As List(Of Page)
        Private _page As Page
        Private _embedded As Boolean
        Private _embeddedLines As List(Of String)

        Public Sub New(report As XtraReport)
            _report = report
            Select Case report.ReportUnit
                Case ReportUnit.TenthsOfAMillimeter : _unitsPerInch = 254
                Case ReportUnit.Pixels : _unitsPerInch = 96
                Case Else : _unitsPerInch = 100
            End Select
            Dim w As Single = report.PageWidth
            Dim h As Single = report.PageHeight
            If report.Landscape AndAlso w < h Then
                Dim t = w : w = h : h = t
            End If
            _landscape = report.Landscape
            Dim m = If(report.Margins, New DevExpress.Drawing.DXMargins(0, 0, 0, 0))
            _contentWidth = Math.Max(w - m.Left - m.Right, _unitsPerInch)
            _chars = CInt(Math.Max(20, Math.Round(_contentWidth / _unitsPerInch * 12)))
            _capacity = CInt(Math.Max(10, Math.Floor((h - m.Top - m.Bottom) / _unitsPerInch * 6)))
            _pageSize = New SizeF(w / _unitsPerInch * 72, h / _unitsPerInch * 72)
            _topMargin = m.Top / _unitsPerInch * 72
        End Sub

        Public ReadOnly Property CurrentRow As Object
            Get
                If _rowIndex < 0 OrElse _rowIndex >= _rows.Count Then Return Nothing
                Return _rows(_rowIndex)
            End Get
        End Property

        ''' <summary>A column or calculated field of the current row.</summary>
        Public Function GetColumnValue(name As String) As Object
            Dim path = ReportDataHelper.NormalizePath(name)
            Dim cf = _report.CalculatedFields(path)
            If cf IsNot Nothing AndAlso _calcDepth < 20 Then
                _calcDepth += 1
                Try
                    Return Evaluate(cf.Expression)
                Finally
                    _calcDepth -= 1
                End Try
            End If
            Return ReportDataHelper.GetValue(CurrentRow, path)
        End Function

        Public Function GetParameterValue(name As String) As Object
            Dim p = _report.Parameters(name)
            If p Is Nothing Then Return Nothing
            Return p.Value
        End Function

        Public Function Evaluate(expression As String) As Object
            Return ReportExpression.Evaluate(expression, AddressOf GetColumnValue, AddressOf GetParameterValue)
        End Function

        ' ---- document ----

        ''' <summary>The report's pages, page numbers filled in.</summary>
        Public Function BuildPages() As List(Of Page)
            _pages = New List(Of Page)
            _embedded = False
            Run()
            If _page IsNot Nothing Then EndPage()
            If _pages.Count = 0 Then
                _pages.Add(New Page() With {.Landscape = _landscape, .Width = _chars, .SizeInPoints = _pageSize, .TopMarginInPoints = _topMargin})
            End If
            Dim total = _pages.Count.ToString()
            For i = 0 To _pages.Count - 1
                Dim lines = _pages(i).Lines
                For j = 0 To lines.Count - 1
                    lines(j) = lines(j).Replace(PageNumberToken, (i + 1).ToString()).Replace(PageCountToken, total)
                Next
            Next
            Return _pages
        End Function

        ''' <summary>The report's lines without pages (as a subreport prints them).</summary>
        Public Function BuildLines() As List(Of String)
            _embedded = True
            _embeddedLines = New List(Of String)
            Run()
            Return _embeddedLines
        End Function

        Private Sub Run()
            Dim previous = _report.ActiveRenderer
            _report.ActiveRenderer = Me
            Try
                Dim e As New PrintEventArgs()
                _report.DoBeforePrint(e)
                If e.Cancel Then Return
                LoadRows()
                Dim bands = _report.Bands.ToList()
                Dim detail = bands.OfType(Of DetailBand)().FirstOrDefault()
                Dim reportHeader = bands.OfType(Of ReportHeaderBand)().FirstOrDefault()
                Dim reportFooter = bands.OfType(Of ReportFooterBand)().FirstOrDefault()
                Dim footers = bands.OfType(Of GroupFooterBand)().ToList()
                Dim n = _groups.Count

                If Not _embedded Then StartPage()
                _rowIndex = If(_rows.Count > 0, 0, -1)
                Emit(RenderBand(reportHeader, -1))
                For i = 0 To _rows.Count - 1
                    Dim k = If(i = 0, 0, FirstChangedGroup(i))
                    If i > 0 Then
                        _rowIndex = i - 1
                        For g = n - 1 To k Step -1
                            _openGroups = g
                            Emit(RenderBand(FooterOf(footers, g), g))
                        Next
                    End If
                    _rowIndex = i
                    _openGroups = k
                    For g = k To n - 1
                        Emit(RenderBand(_groups(g), g))
                        _openGroups = g + 1
                    Next
                    EmitDetail(RenderBand(detail, n - 1), detail)
                Next
                If _rows.Count > 0 Then
                    _rowIndex = _rows.Count - 1
                    For g = n - 1 To 0 Step -1
                        _openGroups = g
                        Emit(RenderBand(FooterOf(footers, g), g))
                    Next
                End If
                _openGroups = 0
                Emit(RenderBand(reportFooter, -1))
                FlushColumns()
                _report.DoAfterPrint()
            Finally
                _report.ActiveRenderer = previous
            End Try
        End Sub

        Private Function FooterOf(footers As List(Of GroupFooterBand), g As Integer) As GroupFooterBand
            Dim level = _groups(g).Level
            Return footers.FirstOrDefault(Function(f) f.Level = level)
        End Function

        Private Sub LoadRows()
            ' PrintOnEmptyDataSource is never read here, so the headers and footers always print.
            ' In XtraReports, setting it to False keeps a report whose data source is empty from
            ' printing.
            If _report.DataSource Is Nothing Then
                _rows = New List(Of Object)
                For i = 1 To Math.Max(_report.ReportPrintOptions.DetailCountOnEmptyDataSource, 0)
                    _rows.Add(Nothing)
                Next
            Else
                _rows = ReportDataHelper.GetRows(_report.DataSource, _report.DataMember)
            End If
            _groups = _report.Bands.OfType(Of GroupHeaderBand)().OrderByDescending(Function(b) b.Level).ToList()
            Dim keys As New List(Of String)
            Dim orders As New List(Of XRColumnSortOrder)
            For Each gh In _groups
                For Each f In gh.GroupFields
                    keys.Add(f.FieldName) : orders.Add(f.SortOrder)
                Next
            Next
            Dim detail = _report.Bands.OfType(Of DetailBand)().FirstOrDefault()
            If detail IsNot Nothing Then
                For Each f In detail.SortFields
                    keys.Add(f.FieldName) : orders.Add(f.SortOrder)
                Next
            End If
            If keys.Count > 0 AndAlso _rows.Count > 1 Then
                Dim values = _rows.Select(Function(r, idx) New With {.Row = r, .Index = idx, .Keys = keys.Select(Function(k) ValueOfRow(idx, k)).ToArray()}).ToList()
                values.Sort(Function(a, b)
                                For j = 0 To keys.Count - 1
                                    If orders(j) = XRColumnSortOrder.None Then Continue For
                                    Dim c = ReportDataHelper.CompareValues(a.Keys(j), b.Keys(j))
                                    If orders(j) = XRColumnSortOrder.Descending Then c = -c
                                    If c <> 0 Then Return c
                                Next
                                Return a.Index.CompareTo(b.Index)
                            End Function)
                _rows = values.Select(Function(v) v.Row).ToList()
            End If
            ' Group ranges: for each group and row, the first and past-the-last row of its group.
            _groupStart.Clear() : _groupEnd.Clear()
            Dim groupKeys = _groups.Select(Function(gh, g) _rows.Select(Function(r, idx) GroupKey(gh, idx)).ToArray()).ToList()
            For g = 0 To _groups.Count - 1
                Dim starts(_rows.Count - 1) As Integer
                Dim ends(_rows.Count - 1) As Integer
                Dim start = 0
                For i = 0 To _rows.Count - 1
                    If i > 0 AndAlso ChangedAt(groupKeys, g, i) Then start = i
                    starts(i) = start
                Next
                Dim [end] = _rows.Count
                For i = _rows.Count - 1 To 0 Step -1
                    If i < _rows.Count - 1 AndAlso ChangedAt(groupKeys, g, i + 1) Then [end] = i + 1
                    ends(i) = [end]
                Next
                _groupStart.Add(starts) : _groupEnd.Add(ends)
            Next
        End Sub

        Private Function ValueOfRow(index As Integer, field As String) As Object
            Dim saved = _rowIndex
            _rowIndex = index
            Try
                Return GetColumnValue(field)
            Finally
                _rowIndex = saved
            End Try
        End Function

        Private Function GroupKey(gh As GroupHeaderBand, index As Integer) As String
            Return String.Join(ChrW(1), gh.GroupFields.Select(Function(f) Convert.ToString(ValueOfRow(index, f.FieldName))))
        End Function

        ''' <summary>True when group g or an outer one changes value at row i.</summary>
        Private Shared Function ChangedAt(groupKeys As List(Of String()), g As Integer, i As Integer) As Boolean
            For outer = 0 To g
                If groupKeys(outer)(i) <> groupKeys(outer)(i - 1) Then Return True
            Next
            Return False
        End Function

        Private Function FirstChangedGroup(i As Integer) As Integer
            For g = 0 To _groups.Count - 1
                If _groupStart(g)(i) = i Then Return g
            Next
            Return _groups.Count
        End Function

        ' ---- pages ----

        Private Sub StartPage()
            _page = New Page() With {.Landscape = _landscape, .Width = _chars, .SizeInPoints = _pageSize, .TopMarginInPoints = _topMargin}
            _pages.Add(_page)
            _pageFirstRow = Math.Max(_rowIndex, 0)
            Dim first = _pages.Count = 1
            For Each line In RenderBand(_report.Bands.OfType(Of TopMarginBand)().FirstOrDefault(), -1)
                _page.Lines.Add(line)
            Next
            For Each line In RenderBand(_report.Bands.OfType(Of PageHeaderBand)().FirstOrDefault(), -1)
                _page.Lines.Add(line)
            Next
            ' Headers of the groups still open that repeat on every page.
            If Not first Then
                For g = 0 To Math.Min(_openGroups, _groups.Count) - 1
                    If _groups(g).RepeatEveryPage Then _page.Lines.AddRange(RenderBand(_groups(g), g))
                Next
            End If
        End Sub

        Private Sub EndPage()
            Dim footer = RenderBand(_report.Bands.OfType(Of PageFooterBand)().FirstOrDefault(), -1)
            Dim bottom = RenderBand(_report.Bands.OfType(Of BottomMarginBand)().FirstOrDefault(), -1)
            ' The page footer sits at the bottom of the page.
            While (footer.Count > 0 OrElse bottom.Count > 0) AndAlso _page.Lines.Count < _capacity - footer.Count
                _page.Lines.Add("")
            End While
            _page.Lines.AddRange(footer)
            _page.Lines.AddRange(bottom)
            _page = Nothing
        End Sub

        Private ReadOnly _columnBlocks As New List(Of List(Of String))
        Private _columnCount As Integer
        Private _columnStep As Integer

        ''' <summary>Detail bands of a multi-column detail are set side by side, as many as fit a line.</summary>
        Private Sub EmitDetail(lines As List(Of String), detail As DetailBand)
            If detail Is Nothing OrElse detail.MultiColumn.Mode = MultiColumnMode.None Then
                Emit(lines)
                Return
            End If
            Dim mc = detail.MultiColumn
            Dim count As Integer
            Dim width As Single
            ' Blocks fill the columns left to right, and a new row of columns starts only when
            ' every column is taken. XtraReports can also lay out multi-column details down then
            ' across, an order this stub never uses.
            If mc.Mode = MultiColumnMode.UseColumnCount Then
                count = Math.Max(mc.ColumnCount, 1)
                width = _contentWidth / count
            Else
                width = Math.Max(mc.ColumnWidth, 1)
                count = CInt(Math.Max(1, Math.Floor((_contentWidth + mc.ColumnSpacing) / (width + mc.ColumnSpacing))))
            End If
            _columnCount = count
            _columnStep = CInt(Math.Round((width + mc.ColumnSpacing) / _contentWidth * _chars))
            If lines.Count = 0 Then lines = New List(Of String) From {""}
            _columnBlocks.Add(lines)
            If _columnBlocks.Count >= _columnCount Then FlushColumns()
        End Sub

        Private Sub FlushColumns()
            If _columnBlocks.Count = 0 Then Return
            Dim height = _columnBlocks.Max(Function(b) b.Count)
            Dim merged As New List(Of String)
            For li = 0 To height - 1
                Dim sb As New Text.StringBuilder()
                For ci = 0 To _columnBlocks.Count - 1
                    Dim block = _columnBlocks(ci)
                    Dim text = If(li < block.Count, block(li), "")
                    Dim start = ci * _columnStep
                    If sb.Length < start Then
                        sb.Append(" "c, start - sb.Length)
                    ElseIf sb.Length > 0 AndAlso text.Length > 0 Then
                        sb.Append(" "c)
                    End If
                    sb.Append(text)
                Next
                merged.Add(sb.ToString().TrimEnd())
            Next
            _columnBlocks.Clear()
            Emit(merged)
        End Sub

        Private Sub Emit(lines As List(Of String))
            If lines Is Nothing OrElse lines.Count = 0 Then Return
            If _columnBlocks.Count > 0 Then FlushColumns()
            If _embedded Then
                _embeddedLines.AddRange(lines)
                Return
            End If
            Dim reserve = 2
            If _page.Lines.Count + lines.Count > _capacity - reserve AndAlso _page.Lines.Count > 0 Then
                EndPage()
                StartPage()
            End If
            For Each line In lines
                If _page.Lines.Count >= _capacity - reserve AndAlso lines.Count > _capacity - reserve Then
                    EndPage()
                    StartPage()
                End If
                _page.Lines.Add(line)
            Next
        End Sub

        ' ---- bands and controls ----

        Private Class TextItem
            Public X As Single
            Public Y As Single
            Public W As Single
            Public Text As String
            Public Align As TextAlignment
        End Class

        Private Function RenderBand(band As Band, level As Integer) As List(Of String)
            Dim lines As New List(Of String)
            If band Is Nothing OrElse Not band.Visible Then Return lines
            Dim savedLevel = _bandLevel
            _bandLevel = level
            Try
                If Not Prepare(band) Then Return lines
                Dim items As New List(Of TextItem)
                Collect(band.Controls, 0, 0, items)
                lines.AddRange(Layout(items))
                band.DoAfterPrint()
                For Each sb In band.SubBands
                    lines.AddRange(RenderBand(sb, level))
                Next
            Finally
                _bandLevel = savedLevel
            End Try
            Return lines
        End Function

        Private Sub Collect(controls As IEnumerable(Of XRControl), offX As Single, offY As Single, items As List(Of TextItem))
            For Each c In controls.ToList()
                ' Cross-band controls print nothing in this stub, whereas XtraReports draws them
                ' across every band they span.
                If TypeOf c Is XRCrossBandControl Then Continue For
                If Not Prepare(c) Then Continue For
                Dim x = offX + c.LocationFloat.X
                Dim y = offY + c.LocationFloat.Y
                If TypeOf c Is XRTable Then
                    CollectTable(DirectCast(c, XRTable), x, y, items)
                ElseIf TypeOf c Is XRSubreport Then
                    Dim src = DirectCast(c, XRSubreport).ReportSource
                    If src IsNot Nothing Then
                        Dim subLines = New ReportRenderer(src).BuildLines()
                        For k = 0 To subLines.Count - 1
                            items.Add(New TextItem With {.X = x, .Y = y + k * LineUnit, .W = _contentWidth - x, .Text = subLines(k), .Align = TextAlignment.TopLeft})
                        Next
                    End If
                ElseIf TypeOf c Is XRLine Then
                    ' Every XRLine becomes a horizontal row of at least one dash, as wide as the
                    ' control. A vertical or diagonal line, which XtraReports draws as such,
                    ' prints here as a short run of dashes instead.
                    Dim n = Math.Max(1, CInt(Math.Round(c.WidthF / _contentWidth * _chars)))
                    items.Add(New TextItem With {.X = x, .Y = y, .W = c.WidthF, .Text = New String("-"c, n), .Align = TextAlignment.TopLeft})
                Else
                    AddText(c, x, y, c.WidthF, items)
                    If c.Controls.Count > 0 Then Collect(c.Controls, x, y, items)
                End If
                c.DoAfterPrint()
            Next
        End Sub

        Private Sub CollectTable(table As XRTable, x As Single, y As Single, items As List(Of TextItem))
            Dim totalRowWeight = Math.Max(table.Rows.Sum(Function(r) r.Weight), 0.0001)
            Dim ry = y
            For Each row In table.Rows.ToList()
                Dim rh = CSng(table.HeightF * row.Weight / totalRowWeight)
                If Prepare(row) Then
                    Dim totalCellWeight = Math.Max(row.Cells.Sum(Function(c) c.Weight), 0.0001)
                    Dim cx = x
                    For Each cell In row.Cells.ToList()
                        Dim cw = CSng(table.WidthF * cell.Weight / totalCellWeight)
                        If Prepare(cell) Then
                            AddText(cell, cx, ry, cw, items)
                            If cell.Controls.Count > 0 Then Collect(cell.Controls, cx, ry, items)
                            cell.DoAfterPrint()
                        End If
                        cx += cw
                    Next
                    row.DoAfterPrint()
                End If
                ry += rh
            Next
        End Sub

        Private Sub AddText(c As XRControl, x As Single, y As Single, w As Single, items As List(Of TextItem))
            Dim text = c.GetPrintText(Me)
            If String.IsNullOrEmpty(text) Then Return
            Dim parts = text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ControlChars.Lf)
            For k = 0 To parts.Length - 1
                items.Add(New TextItem With {.X = x, .Y = y + k * LineUnit, .W = w, .Text = parts(k), .Align = c.TextAlignment})
            Next
        End Sub

        Private ReadOnly Property LineUnit As Single
            Get
                Return _unitsPerInch / 6
            End Get
        End Property

        ''' <summary>Places the items on text lines: same line for the same 1/6 inch, column from the position.</summary>
        Private Function Layout(items As List(Of TextItem)) As List(Of String)
            Dim result As New List(Of String)
            Dim visible = items.Where(Function(i) i.Text.Trim().Length > 0).ToList()
            If visible.Count = 0 Then Return result
            Dim byLine = visible.GroupBy(Function(i) CInt(Math.Floor(i.Y / LineUnit + 0.5))).OrderBy(Function(g) g.Key).ToList()
            Dim previousKey As Integer? = Nothing
            For Each grp In byLine
                If previousKey.HasValue AndAlso grp.Key - previousKey.Value >= 3 Then result.Add("")
                previousKey = grp.Key
                Dim sb As New Text.StringBuilder()
                For Each item In grp.OrderBy(Function(i) i.X)
                    Dim col = CInt(Math.Round(item.X / _contentWidth * _chars))
                    Dim width = CInt(Math.Round(item.W / _contentWidth * _chars))
                    Dim t = item.Text.TrimEnd()
                    Dim start = col
                    Select Case item.Align
                        Case TextAlignment.TopRight, TextAlignment.MiddleRight, TextAlignment.BottomRight
                            start = col + Math.Max(width - t.Length, 0)
                        Case TextAlignment.TopCenter, TextAlignment.MiddleCenter, TextAlignment.BottomCenter
                            start = col + Math.Max((width - t.Length) \ 2, 0)
                    End Select
                    If start < sb.Length Then start = sb.Length + If(sb.Length > 0, 1, 0)
                    sb.Append(" "c, start - sb.Length)
                    sb.Append(t)
                Next
                result.Add(sb.ToString().TrimEnd())
            Next
            Return result
        End Function

        ''' <summary>Applies bindings, expression bindings and summaries, then raises BeforePrint. False when it is not printed.</summary>
        Private Function Prepare(c As XRControl) As Boolean
            For Each b In c.DataBindings.ToList()
                Dim value As Object
                If b.Parameter IsNot Nothing Then
                    value = b.Parameter.Value
                Else
                    value = GetColumnValue(b.DataMember)
                End If
                SetProperty(c, b.PropertyName, value, If(String.IsNullOrEmpty(b.FormatString), c.TextFormatString, b.FormatString))
            Next
            For Each eb In c.ExpressionBindings.ToList()
                SetProperty(c, eb.PropertyName, Evaluate(eb.Expression), c.TextFormatString)
            Next
            Dim label = TryCast(c, XRLabel)
            If label IsNot Nothing AndAlso label.Summary IsNot Nothing AndAlso label.Summary.Running <> SummaryRunning.None Then
                Dim fmt = If(String.IsNullOrEmpty(label.Summary.FormatString), label.TextFormatString, label.Summary.FormatString)
                label.Text = ReportDataHelper.FormatValue(Summarize(label), fmt)
            End If
            Dim e As New PrintEventArgs()
            If c.HasBeforePrintHandlers Then
                c.DoBeforePrint(e)
            ElseIf Not String.IsNullOrEmpty(c.Scripts.OnBeforePrint) Then
                RunScript(c, c.Scripts.OnBeforePrint, e)
            End If
            Return Not e.Cancel AndAlso c.Visible
        End Function

        ''' <summary>Calls the report class's method of that name, when it has one taking (sender, e).</summary>
        Private Sub RunScript(c As XRControl, methodName As String, e As PrintEventArgs)
            Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic
            ' The script name is matched against a method of the report's own class that takes two
            ' parameters, and that method is called by reflection. XtraReports instead runs the
            ' named handler from the script code stored with the report.
            Dim m = _report.GetType().GetMethods(flags).FirstOrDefault(Function(mi) mi.Name = methodName AndAlso mi.GetParameters().Length = 2)
            If m Is Nothing Then Return
            m.Invoke(_report, New Object() {c, e})
        End Sub

        Private Sub SetProperty(c As XRControl, propertyName As String, value As Object, format As String)
            If String.IsNullOrEmpty(propertyName) OrElse String.Equals(propertyName, "Text", StringComparison.OrdinalIgnoreCase) Then
                c.Text = If(value Is Nothing, c.NullValueText, ReportDataHelper.FormatValue(value, format))
                Return
            End If
            Dim pi = c.GetType().GetProperty(propertyName, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
            If pi Is Nothing OrElse Not pi.CanWrite Then Return
            Try
                If value Is Nothing Then
                    If Not pi.PropertyType.IsValueType Then pi.SetValue(c, Nothing, Nothing)
                ElseIf pi.PropertyType.IsInstanceOfType(value) Then
                    pi.SetValue(c, value, Nothing)
                ElseIf pi.PropertyType Is GetType(Color) Then
                    pi.SetValue(c, ColorTranslator.FromHtml(Convert.ToString(value)), Nothing)
                Else
                    pi.SetValue(c, Convert.ChangeType(value, pi.PropertyType), Nothing)
                End If
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is ArgumentException
                ' A value that does not fit the property leaves it as it was.
            End Try
        End Sub

        ''' <summary>The aggregate of a summary label's bound field over its group, page or report rows.</summary>
        Private Function Summarize(label As XRLabel) As Object
            Dim first = 0, past = _rows.Count
            Select Case label.Summary.Running
                Case SummaryRunning.Group
                    If _bandLevel >= 0 AndAlso _rowIndex >= 0 Then
                        first = _groupStart(_bandLevel)(_rowIndex)
                        past = _groupEnd(_bandLevel)(_rowIndex)
                    End If
                Case SummaryRunning.Page
                    first = _pageFirstRow
                    past = Math.Min(_rowIndex + 1, _rows.Count)
            End Select
            Dim textBinding = label.DataBindings("Text")
            Dim expr = label.ExpressionBindings.FirstOrDefault(Function(b) String.Equals(b.PropertyName, "Text", StringComparison.OrdinalIgnoreCase))
            Dim values As New List(Of Object)
            Dim saved = _rowIndex
            Try
                For i = first To past - 1
                    _rowIndex = i
                    Dim v As Object = Nothing
                    If textBinding IsNot Nothing Then
                        v = If(textBinding.Parameter IsNot Nothing, textBinding.Parameter.Value, GetColumnValue(textBinding.DataMember))
                    ElseIf expr IsNot Nothing Then
                        v = Evaluate(expr.Expression)
                    End If
                    values.Add(v)
                Next
            Finally
                _rowIndex = saved
            End Try
            Dim present = values.Where(Function(v) v IsNot Nothing).ToList()
            Dim numbers = present.Where(Function(v) ReportDataHelper.IsNumber(v) OrElse IsNumeric(v)).Select(Function(v) Convert.ToDecimal(v)).ToList()
            Select Case label.Summary.Func
                Case SummaryFunc.Count : Return present.Count
                Case SummaryFunc.DCount : Return present.Select(Function(v) Convert.ToString(v)).Distinct().Count()
                Case SummaryFunc.Avg : Return If(numbers.Count = 0, 0D, numbers.Average())
                Case SummaryFunc.Min : Return If(numbers.Count = 0, CObj(Nothing), numbers.Min())
                Case SummaryFunc.Max : Return If(numbers.Count = 0, CObj(Nothing), numbers.Max())
                Case SummaryFunc.RecordNumber : Return _rowIndex - first + 1
                ' Every summary function not listed above falls through to a plain sum of the
                ' numeric values in this stub. That covers Median, Var, StdDev, Percentage and the
                ' distinct sum and average, each of which computes its own aggregate in
                ' XtraReports.
                Case Else : Return numbers.Sum()
            End Select
        End Function

    End Class

End Namespace
