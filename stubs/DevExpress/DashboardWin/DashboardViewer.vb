' Stands in for the DevExpress type DevExpress.DashboardWin.DashboardViewer (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.DashboardCommon
Imports DevExpress.XtraReports.UI

Namespace DevExpress.DashboardWin

    ''' <summary>
    ''' Shows a dashboard file: for each data source it asks the program for the rows
    ''' (DataLoading), then shows each item as a table of its dimensions with its measures
    ''' summed (or counted, averaged...) per distinct dimension values.
    ''' </summary>
    Public Class DashboardViewer
        Inherits UserControl
        Implements ISupportInitialize

        Private _definition As DashboardDefinition
        Private ReadOnly _data As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _layout As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
        Private ReadOnly _title As New Label() With {.Dock = DockStyle.Top, .Height = 24, .Font = New Font(FontFamily.GenericSansSerif, 11.0!, FontStyle.Bold)}

        Public Sub New()
            Controls.Add(_layout)
            Controls.Add(_title)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property PdfExportOptions As New DashboardPrintingOptions()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property PrintPreviewOptions As New DashboardPrintingOptions()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageExportOptions As New DashboardImageExportOptions()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DataSourceOptions As New DashboardDataSourceOptions()
        Public Property MenuManager As Object

        ''' <summary>The loaded dashboard file, or empty.</summary>
        Public Property DashboardSource As String = ""

        Public Event DataLoading As DataLoadingEventHandler

        Friend ReadOnly Property Definition As DashboardDefinition
            Get
                Return _definition
            End Get
        End Property

        ''' <summary>
        ''' This stub takes only a file path as a string, unlike DevExpress, where DashboardSource
        ''' is an Object that can also hold a dashboard type or a URI.
        ''' </summary>
        Public Sub LoadDashboard(path As String)
            _definition = DashboardDefinition.Load(path)
            DashboardSource = path
            ReloadData()
        End Sub

        ''' <summary>Asks again for every data source's rows and redraws the items.</summary>
        Public Sub ReloadData()
            _data.Clear()
            If _definition Is Nothing Then Return
            For Each ds In _definition.DataSources
                Dim e As New DataLoadingEventArgs(ds.Name, ds.ComponentName)
                RaiseEvent DataLoading(Me, e)
                _data(ds.Name) = e.Data
                If Not String.IsNullOrEmpty(ds.ComponentName) Then _data(ds.ComponentName) = e.Data
            Next
            Render()
        End Sub

        Private Sub Render()
            _layout.SuspendLayout()
            _layout.Controls.Clear()
            _title.Text = If(_definition Is Nothing, "", _definition.Title)
            If _definition IsNot Nothing Then
                Dim items = _definition.Items
                ' When a dashboard has no items, this stub makes up one grid per data source,
                ' while the DevExpress viewer shows no items at all.
                If items.Count = 0 Then
                    For Each ds In _definition.DataSources
                        items = items.Concat({New DashboardDefinition.ItemInfo With {.Kind = "Grid", .Name = ds.Name, .DataSource = ds.Name}}).ToList()
                    Next
                End If
                ' Every item is drawn here as a read-only grid of its aggregated table, whatever
                ' its kind, unlike the DevExpress viewer, which draws charts, pies, maps, gauges
                ' and other items in their own form.
                For Each item In items
                    _layout.Controls.Add(ItemView(item))
                Next
            End If
            _layout.ResumeLayout()
        End Sub

        Private Function ItemView(item As DashboardDefinition.ItemInfo) As Control
            Dim box As New GroupBox() With {.Text = item.Name, .Width = Math.Max(Width - 30, 400), .Height = 260}
            Dim grid As New DataGridView() With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
            grid.DataSource = ItemTable(item)
            box.Controls.Add(grid)
            Return box
        End Function

        ''' <summary>The rows of an item: one per distinct dimension values, each measure aggregated.</summary>
        Friend Function ItemTable(item As DashboardDefinition.ItemInfo) As DataTable
            Dim table As New DataTable(item.Name)
            Dim source As Object = Nothing
            If item.DataSource IsNot Nothing Then _data.TryGetValue(item.DataSource, source)
            If source Is Nothing AndAlso _data.Count > 0 Then source = _data.Values.First()
            Dim rows = ReportDataHelper.GetRows(source, Nothing)
            If item.Dimensions.Count = 0 AndAlso item.Measures.Count = 0 Then
                Dim cols = ReportDataHelper.GetColumnNames(source, Nothing)
                For Each c In cols
                    table.Columns.Add(c)
                Next
                For Each r In rows
                    table.Rows.Add(cols.Select(Function(c) CObj(ReportDataHelper.FormatValue(ReportDataHelper.GetValue(r, c), Nothing))).ToArray())
                Next
                Return table
            End If
            For Each d In item.Dimensions
                table.Columns.Add(d)
            Next
            For Each m In item.Measures
                Dim colName = m.Key & If(m.Value = "Sum", "", " (" & m.Value & ")")
                While table.Columns.Contains(colName)
                    colName &= "'"
                End While
                table.Columns.Add(colName, GetType(Decimal))
            Next
            Dim groups = rows.GroupBy(Function(r) String.Join(ChrW(1), item.Dimensions.Select(Function(d) Convert.ToString(ReportDataHelper.GetValue(r, d)))))
            For Each g In groups
                Dim values As New List(Of Object)
                Dim first = g.First()
                For Each d In item.Dimensions
                    values.Add(ReportDataHelper.FormatValue(ReportDataHelper.GetValue(first, d), Nothing))
                Next
                For Each m In item.Measures
                    Dim member = m.Key
                    Dim present = g.Select(Function(r) ReportDataHelper.GetValue(r, member)).Where(Function(v) v IsNot Nothing).ToList()
                    Dim nums = present.Where(Function(v) ReportDataHelper.IsNumber(v) OrElse IsNumeric(v)).Select(Function(v) Convert.ToDecimal(v)).ToList()
                    Select Case m.Value.ToLowerInvariant()
                        Case "count" : values.Add(CDec(present.Count))
                        Case "countdistinct" : values.Add(CDec(present.Select(Function(v) Convert.ToString(v)).Distinct().Count()))
                        Case "average" : values.Add(If(nums.Count = 0, 0D, nums.Average()))
                        Case "min" : values.Add(If(nums.Count = 0, 0D, nums.Min()))
                        Case "max" : values.Add(If(nums.Count = 0, 0D, nums.Max()))
                        Case Else : values.Add(nums.Sum())
                    End Select
                Next
                table.Rows.Add(values.ToArray())
            Next
            Return table
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
