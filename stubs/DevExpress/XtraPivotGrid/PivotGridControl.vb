' Stands in for the DevExpress type DevExpress.XtraPivotGrid.PivotGridControl (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports System.Xml.Linq

Namespace DevExpress.XtraPivotGrid

    ''' <summary>Shows its DataSource's rows grouped by the row- and column-area fields, with the data-area fields
    ''' summarized in each cell (plus subtotals and grand totals), as a plain table.</summary>
    Public Class PivotGridControl
        Inherits UserControl
        Implements ISupportInitialize

        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _initCount As Integer
        Private _updateCount As Integer
        Private _bindingList As IBindingList
        Private _result As PivotTableBuilder.Result
        Private ReadOnly _table As New DataGridView()

        Public Event DataSourceChanged As EventHandler

        Public Sub New()
            Fields = New PivotGridFieldCollection(Me)
            _table.Dock = DockStyle.Fill
            _table.ReadOnly = True
            _table.AllowUserToAddRows = False
            _table.AllowUserToDeleteRows = False
            _table.AllowUserToResizeRows = False
            _table.RowHeadersVisible = False
            _table.SelectionMode = DataGridViewSelectionMode.CellSelect
            _table.BackgroundColor = SystemColors.Window
            _table.BorderStyle = BorderStyle.None
            Controls.Add(_table)
            Size = New Size(400, 200)
        End Sub

        <AttributeProvider(GetType(IListSource)), DefaultValue(CStr(Nothing))>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If value Is _dataSource Then Return
                If _bindingList IsNot Nothing Then RemoveHandler _bindingList.ListChanged, AddressOf OnListChanged
                _dataSource = value
                _bindingList = TryCast(value, IBindingList)
                If _bindingList IsNot Nothing Then AddHandler _bindingList.ListChanged, AddressOf OnListChanged
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
                RefreshData()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                RefreshData()
            End Set
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Fields As PivotGridFieldCollection

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property FormatConditions As New PivotGridFormatConditionCollection()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsView As New PivotGridOptionsView()

        ''' <summary>
        ''' Both are only stored and never read here; in DevExpress they supply the grid's context
        ''' menus and tooltips.
        ''' </summary>
        Public Property MenuManager As Object
        Public Property ToolTipController As DevExpress.Utils.ToolTipController

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            If _initCount = 0 Then RefreshData()
        End Sub

        Public Sub BeginUpdate()
            _updateCount += 1
        End Sub

        Public Sub EndUpdate()
            If _updateCount > 0 Then _updateCount -= 1
            If _updateCount = 0 Then RefreshData()
        End Sub

        Friend Sub OnFieldsChanged()
            RefreshData()
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            RefreshData()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            RefreshData()
        End Sub

        ''' <summary>Regroups the data source's rows and redraws the table.</summary>
        Public Sub RefreshData()
            _result = Nothing
            If _initCount > 0 OrElse _updateCount > 0 OrElse Not IsHandleCreated OrElse IsDisposed Then Return
            ShowResult(_table, GetResult())
        End Sub

        Private Function GetResult() As PivotTableBuilder.Result
            If _result Is Nothing Then _result = New PivotTableBuilder(Me).Build()
            Return _result
        End Function

        Private Shared Sub ShowResult(table As DataGridView, res As PivotTableBuilder.Result)
            table.SuspendLayout()
            Try
                table.Rows.Clear()
                table.Columns.Clear()
                For i = 0 To res.Headers.Count - 1
                    Dim c As New DataGridViewTextBoxColumn() With {.HeaderText = res.Headers(i), .SortMode = DataGridViewColumnSortMode.NotSortable}
                    If i >= Math.Max(1, res.RowFieldCount) Then c.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    If i < Math.Max(1, res.RowFieldCount) Then c.Frozen = True
                    table.Columns.Add(c)
                Next
                Using bold As New Font(table.Font, FontStyle.Bold)
                    For Each r In res.Rows
                        Dim idx = table.Rows.Add(r.Texts.Cast(Of Object)().ToArray())
                        Dim row = table.Rows(idx)
                        If r.IsTotal Then row.DefaultCellStyle.Font = New Font(table.Font, FontStyle.Bold)
                        For j = 0 To r.Texts.Length - 1
                            If Not r.ForeColors(j).IsEmpty Then row.Cells(j).Style.ForeColor = r.ForeColors(j)
                            If Not r.BackColors(j).IsEmpty Then row.Cells(j).Style.BackColor = r.BackColors(j)
                        Next
                    Next
                End Using
                table.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Finally
                table.ResumeLayout()
            End Try
        End Sub

        ' ---------------------------------------------------------------- layout

        ''' <summary>Writes the fields' areas, order, visibility, widths and captions as XML.</summary>
        Public Sub SaveLayoutToXml(xmlFile As String, Optional options As DevExpress.Utils.OptionsLayoutBase = Nothing)
            ' Both options arguments are ignored here: the layout is this stub's own PivotLayout
            ' XML of the fields' names, areas, order, visibility, widths, captions and filter
            ' values. DevExpress writes its own layout format and uses the options to choose what
            ' is saved.
            LayoutDocument().Save(xmlFile)
        End Sub

        Public Sub SaveLayoutToStream(stream As Stream, Optional options As DevExpress.Utils.OptionsLayoutBase = Nothing)
            LayoutDocument().Save(stream)
        End Sub

        Public Sub RestoreLayoutFromXml(xmlFile As String, Optional options As DevExpress.Utils.OptionsLayoutBase = Nothing)
            ApplyLayout(XDocument.Load(xmlFile))
        End Sub

        Public Sub RestoreLayoutFromStream(stream As Stream, Optional options As DevExpress.Utils.OptionsLayoutBase = Nothing)
            ApplyLayout(XDocument.Load(stream))
        End Sub

        Private Function LayoutDocument() As XDocument
            Dim root As New XElement("PivotLayout", New XAttribute("Name", If(Name, "")))
            For Each f In Fields
                root.Add(New XElement("Field",
                    New XAttribute("Name", If(f.Name, "")),
                    New XAttribute("FieldName", If(f.FieldName, "")),
                    New XAttribute("Caption", If(f.Caption, "")),
                    New XAttribute("Area", f.Area.ToString()),
                    New XAttribute("AreaIndex", f.AreaIndex),
                    New XAttribute("Visible", f.Visible),
                    New XAttribute("Width", f.Width),
                    New XElement("FilterValues", f.FilterValues.Select(Function(v) New XElement("Value", Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))))))
            Next
            Return New XDocument(root)
        End Function

        Private Sub ApplyLayout(doc As XDocument)
            If doc.Root Is Nothing Then Return
            BeginUpdate()
            Try
                For Each el In doc.Root.Elements("Field")
                    Dim name = CStr(el.Attribute("Name"))
                    Dim f = If(String.IsNullOrEmpty(name), Nothing, Fields.GetFieldByName(name))
                    If f Is Nothing Then f = Fields(CStr(el.Attribute("FieldName")))
                    If f Is Nothing Then Continue For
                    If el.Attribute("Caption") IsNot Nothing Then f.Caption = CStr(el.Attribute("Caption"))
                    Dim area As PivotArea
                    If [Enum].TryParse(CStr(el.Attribute("Area")), area) Then f.Area = area
                    If el.Attribute("AreaIndex") IsNot Nothing Then f.AreaIndex = CInt(el.Attribute("AreaIndex"))
                    If el.Attribute("Visible") IsNot Nothing Then f.Visible = CBool(el.Attribute("Visible"))
                    If el.Attribute("Width") IsNot Nothing Then f.Width = CInt(el.Attribute("Width"))
                    f.FilterValues.Clear()
                    Dim fv = el.Element("FilterValues")
                    If fv IsNot Nothing Then f.FilterValues.AddRange(fv.Elements("Value").Select(Function(v) CObj(v.Value)))
                Next
            Finally
                EndUpdate()
            End Try
        End Sub

        ' ---------------------------------------------------------------- export and preview

        ''' <summary>Writes the table as shown to an .xlsx workbook.</summary>
        Public Sub ExportToXlsx(filePath As String, Optional options As PivotXlsxExportOptions = Nothing)
            ' options is ignored. The workbook gets only the headers and cell values of the table
            ' as built, with no condition colours and none of DevExpress's export settings.
            Using fs As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                ExportTo(fs, True)
            End Using
        End Sub

        Public Sub ExportToXls(filePath As String, Optional options As Object = Nothing)
            Using fs As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                ExportTo(fs, False)
            End Using
        End Sub

        Private Sub ExportTo(stream As Stream, xlsx As Boolean)
            Dim res = GetResult()
            DevExpress.XtraGrid.Export.GridExcelExporter.WriteTable(res.Headers, res.Rows.Select(Function(r) r.Values), stream, xlsx)
        End Sub

        ''' <summary>Shows the table in a preview window.</summary>
        Public Sub ShowRibbonPrintPreview()
            ' Opens the same window as ShowPrintPreview, with no ribbon, unlike DevExpress.
            ShowPrintPreview()
        End Sub

        Public Sub ShowPrintPreview()
            ' Instead of DevExpress's print preview, this is a modal form holding a read-only copy
            ' of the table, so nothing can be printed from it.
            Using f As New Form() With {.Text = "Aperçu", .Size = New Size(900, 600), .StartPosition = FormStartPosition.CenterParent}
                Dim copy As New DataGridView() With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}
                f.Controls.Add(copy)
                AddHandler f.Load, Sub() ShowResult(copy, GetResult())
                f.ShowDialog(FindForm())
            End Using
        End Sub
    End Class

End Namespace
