' Stands in for the DevExpress type DevExpress.XtraGrid.GridControl (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid

    ''' <summary>Shows the rows of its DataSource through its MainView: a table (GridView and its banded kinds,
    ''' WinExplorerView) or tiles (TileView); with a find panel, a footer of summaries and an embedded navigator.</summary>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        ''' <summary>Handle of no row.</summary>
        Public Const InvalidRowHandle As Integer = Integer.MinValue
        ''' <summary>Handle of the row being added.</summary>
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1
        ''' <summary>Handle of the auto filter row.</summary>
        Public Const AutoFilterRowHandle As Integer = Integer.MinValue + 2

        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _mainView As BaseView
        Private _initCount As Integer
        Private _updateCount As Integer
        Private _pendingRefresh As Boolean
        Private _useNavigator As Boolean
        Private ReadOnly _findBox As New TextBox()
        Private ReadOnly _findPanel As New Panel()
        Private ReadOnly _display As GridRowsDisplay
        Private ReadOnly _tiles As TileRowsDisplay
        Private ReadOnly _footer As New Panel()

        ''' <summary>A button of the embedded navigator was clicked (raised after EmbeddedNavigator.ButtonClick).</summary>
        Public Event ButtonClick As DevExpress.XtraEditors.NavigatorButtonClickEventHandler

        Public Sub New()
            ViewCollection = New ViewRepositoryCollection(Me)
            EmbeddedNavigator = New GridControlNavigator(Me)
            _display = New GridRowsDisplay(Me) With {.Dock = DockStyle.Fill}
            _tiles = New TileRowsDisplay(Me) With {.Dock = DockStyle.Fill, .Visible = False}
            _findPanel.Dock = DockStyle.Top
            _findPanel.Height = 26
            _findPanel.Visible = False
            _findBox.Dock = DockStyle.Fill
            _findPanel.Controls.Add(_findBox)
            AddHandler _findBox.TextChanged, AddressOf OnFindText
            _footer.Dock = DockStyle.Bottom
            _footer.Height = 22
            _footer.Visible = False
            AddHandler _footer.Paint, AddressOf OnFooterPaint
            EmbeddedNavigator.Visible = False
            Controls.Add(_display)
            Controls.Add(_tiles)
            Controls.Add(_footer)
            Controls.Add(EmbeddedNavigator)
            Controls.Add(_findPanel)
            Size = New Size(400, 200)
        End Sub

        ' ---------------------------------------------------------------- properties

        ''' <summary>The rows to show: a list, an IListSource (DataTable, DataSet with DataMember), an XPCollection...</summary>
        <AttributeProvider(GetType(IListSource)), DefaultValue(CStr(Nothing))>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If value Is _dataSource Then Return
                _dataSource = value
                OnDataSourceChanged()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                OnDataSourceChanged()
            End Set
        End Property

        ''' <summary>The view that shows the data (created as a GridView when first asked for and none was set).</summary>
        Public Property MainView As BaseView
            Get
                If _mainView Is Nothing AndAlso _initCount = 0 AndAlso Not IsDisposed Then
                    _mainView = New GridView()
                    _mainView.GridControl = Me
                End If
                Return _mainView
            End Get
            Set(value As BaseView)
                If value Is _mainView Then Return
                _mainView = value
                If value IsNot Nothing AndAlso value.GridControl IsNot Me Then value.GridControl = Me
                If value IsNot Nothing Then value.OnDataSourceChanged()
                RefreshLayout()
            End Set
        End Property

        <Browsable(False)>
        Public ReadOnly Property FocusedView As BaseView
            Get
                ' Always the main view here, whereas DevExpress returns the focused detail view
                ' when a master-detail grid has one.
                Return MainView
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property DefaultView As BaseView
            Get
                Return MainView
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ViewCollection As ViewRepositoryCollection

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property LevelTree As New GridLevelTree()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property RepositoryItems As New DevExpress.XtraEditors.Repository.RepositoryItemCollection()

        ''' <summary>The navigator bar (shown when UseEmbeddedNavigator is True).</summary>
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property EmbeddedNavigator As GridControlNavigator

        Public Property UseEmbeddedNavigator As Boolean
            Get
                Return _useNavigator
            End Get
            Set(value As Boolean)
                _useNavigator = value
                RefreshLayout()
            End Set
        End Property

        ''' <summary>The bar or ribbon manager whose menus the grid's editors use.</summary>
        Public Property MenuManager As Object
        Public Property ToolTipController As DevExpress.Utils.ToolTipController
        Public Property ShowOnlyPredefinedDetails As Boolean
        Public Property UseDisabledStatePainter As Boolean = True

        ' ---------------------------------------------------------------- init and update

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            If _initCount = 0 Then
                For Each v In ViewCollection.ToList()
                    If v Is _mainView Then v.OnDataSourceChanged()
                Next
                RefreshLayout()
            End If
        End Sub

        ''' <summary>True between BeginInit and EndInit.</summary>
        <Browsable(False)>
        Public ReadOnly Property IsInitializing As Boolean
            Get
                Return _initCount > 0
            End Get
        End Property

        Public Sub BeginUpdate()
            _updateCount += 1
        End Sub

        Public Sub EndUpdate()
            If _updateCount > 0 Then _updateCount -= 1
            If _updateCount = 0 Then RefreshLayout()
        End Sub

        ''' <summary>Reads the data source now instead of when first shown.</summary>
        Public Sub ForceInitialize()
            If _initCount > 0 Then Return
            Dim v = TryCast(MainView, ColumnView)
            If v IsNot Nothing Then
                Dim n = v.RowCount
            End If
            RefreshLayout()
        End Sub

        ''' <summary>Re-reads the rows of the data source.</summary>
        Public Sub RefreshDataSource()
            If _mainView IsNot Nothing Then _mainView.RefreshData()
        End Sub

        Private Sub OnDataSourceChanged()
            If _initCount > 0 Then Return
            If _mainView IsNot Nothing Then _mainView.OnDataSourceChanged()
            RefreshLayout()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            RefreshLayout()
        End Sub

        Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
            MyBase.OnBindingContextChanged(e)
            Dim v = TryCast(_mainView, ColumnView)
            If v IsNot Nothing AndAlso IsHandleCreated Then OnViewFocusChanged(v)
        End Sub

        ' ---------------------------------------------------------------- display

        ''' <summary>Rebuilds the display of the main view: columns, rows, find panel, footer and navigator.</summary>
        Private Sub RefreshLayout()
            If _initCount > 0 OrElse _updateCount > 0 OrElse IsDisposed OrElse Disposing Then
                _pendingRefresh = True
                Return
            End If
            _pendingRefresh = False
            Dim view = TryCast(_mainView, ColumnView)
            Dim isTiles = TypeOf view Is DevExpress.XtraGrid.Views.Tile.TileView
            _tiles.Visible = isTiles
            _display.Visible = Not isTiles
            ' The find panel is made visible only here, and only when both AlwaysVisible and
            ' AllowFindPanel are True; DevExpress also opens it on Ctrl+F when AllowFindPanel
            ' alone is set.
            _findPanel.Visible = view IsNot Nothing AndAlso view.OptionsFind.AlwaysVisible AndAlso view.OptionsFind.AllowFindPanel
            If _findPanel.Visible AndAlso _findBox.Text <> view.FindFilterText Then _findBox.Text = view.FindFilterText
            Dim gv = TryCast(view, GridView)
            _footer.Visible = gv IsNot Nothing AndAlso gv.OptionsView.ShowFooter
            EmbeddedNavigator.Visible = _useNavigator
            If _useNavigator Then EmbeddedNavigator.Rebuild()
            If Not IsHandleCreated Then Return
            If isTiles Then
                _tiles.Rebuild(DirectCast(view, DevExpress.XtraGrid.Views.Tile.TileView))
            Else
                _display.Rebuild(view)
            End If
            _footer.Invalidate()
        End Sub

        ''' <summary>Called by a view whose data or layout changed; rebuild = columns or rows changed.</summary>
        Friend Sub RefreshView(view As BaseView, rebuild As Boolean)
            If view IsNot _mainView Then Return
            If rebuild Then
                RefreshLayout()
                Return
            End If
            If _initCount > 0 OrElse _updateCount > 0 OrElse Not IsHandleCreated Then Return
            If TypeOf view Is DevExpress.XtraGrid.Views.Tile.TileView Then
                _tiles.Rebuild(DirectCast(view, DevExpress.XtraGrid.Views.Tile.TileView))
            Else
                _display.RefreshRows()
            End If
            _footer.Invalidate()
        End Sub

        ''' <summary>Called by a view whose focused row or column changed in code.</summary>
        Friend Sub OnViewFocusChanged(view As ColumnView)
            If view IsNot _mainView OrElse Not IsHandleCreated OrElse _pendingRefresh Then Return
            If TypeOf view Is DevExpress.XtraGrid.Views.Tile.TileView Then
                _tiles.SyncFocus()
            Else
                _display.SyncFocus()
            End If
        End Sub

        Friend Function IsDisplayEditing(view As ColumnView) As Boolean
            Return view Is _mainView AndAlso _display.IsCurrentCellInEditMode
        End Function

        Friend Sub ShowCellEditor(view As ColumnView)
            If view Is _mainView AndAlso IsHandleCreated Then _display.ShowEditor()
        End Sub

        Friend Sub CloseCellEditor(view As ColumnView, post As Boolean)
            If view Is _mainView AndAlso IsHandleCreated Then _display.CloseEditor(post)
        End Sub

        Friend Function GetTopRow(view As ColumnView) As Integer
            If view IsNot _mainView OrElse Not IsHandleCreated Then Return 0
            Return _display.TopRowHandle
        End Function

        Friend Sub SetTopRow(view As ColumnView, rowHandle As Integer)
            If view Is _mainView AndAlso IsHandleCreated Then _display.TopRowHandle = rowHandle
        End Sub

        Friend Function GetLeftCoord(view As ColumnView) As Integer
            If view IsNot _mainView OrElse Not IsHandleCreated Then Return 0
            Return _display.HorizontalScrollingOffset
        End Function

        Friend Sub SetLeftCoord(view As ColumnView, value As Integer)
            If view IsNot _mainView OrElse Not IsHandleCreated Then Return
            Try
                _display.HorizontalScrollingOffset = Math.Max(0, value)
            Catch ex As ArgumentOutOfRangeException
            End Try
        End Sub

        Friend Sub BestFit(view As ColumnView)
            If view Is _mainView AndAlso IsHandleCreated Then _display.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
        End Sub

        ''' <summary>What lies at a point of this control's client area.</summary>
        Friend Function HitTest(view As ColumnView, pt As Point) As GridHitInfo
            If view IsNot _mainView OrElse Not _display.Visible Then Return New GridHitInfo()
            Return _display.HitInfo(New Point(pt.X - _display.Left, pt.Y - _display.Top), pt)
        End Function

        ''' <summary>Maps a point of the display to this control's client area.</summary>
        Friend Function DisplayToClient(pt As Point, source As Control) As Point
            Return New Point(pt.X + source.Left, pt.Y + source.Top)
        End Function

        Friend Sub RaiseButtonClick(e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs)
            RaiseEvent ButtonClick(Me, e)
        End Sub

        Private Sub OnFindText(sender As Object, e As EventArgs)
            Dim view = TryCast(_mainView, ColumnView)
            If view IsNot Nothing Then view.FindFilterText = _findBox.Text
        End Sub

        ''' <summary>Draws each visible column's total summaries under the column.</summary>
        Private Sub OnFooterPaint(sender As Object, e As PaintEventArgs)
            Dim view = TryCast(_mainView, GridView)
            If view Is Nothing Then Return
            Dim g = e.Graphics
            Using pen As New Pen(SystemColors.ControlDark)
                g.DrawLine(pen, 0, 0, _footer.Width, 0)
            End Using
            For Each entry In _display.ColumnBounds()
                Dim col = entry.Key
                Dim texts = col.Summary.Where(Function(s) s.SummaryType <> DevExpress.Data.SummaryItemType.None) _
                    .Select(Function(s) s.GetDisplayText(s.SummaryValue)).ToList()
                If texts.Count = 0 Then Continue For
                Dim r = New Rectangle(entry.Value.X + 2, 3, entry.Value.Width - 4, _footer.Height - 4)
                ' All summaries of a column share one line of a fixed-height footer, right-aligned
                ' and cut with an ellipsis, whereas DevExpress stacks several total summaries of a
                ' column one under another.
                TextRenderer.DrawText(g, String.Join(" ", texts), Font, r, ForeColor, TextFormatFlags.Right Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        ' ---------------------------------------------------------------- export

        Public Sub ExportToXls(filePath As String, Optional options As Object = Nothing)
            ExportView().ExportToXls(filePath, options)
        End Sub

        Public Sub ExportToXlsx(filePath As String, Optional options As Object = Nothing)
            ExportView().ExportToXlsx(filePath, options)
        End Sub

        Public Sub ExportToXls(stream As Stream, Optional options As Object = Nothing)
            ExportView().ExportToXls(stream, options)
        End Sub

        Public Sub ExportToXlsx(stream As Stream, Optional options As Object = Nothing)
            ExportView().ExportToXlsx(stream, options)
        End Sub

        Private Function ExportView() As ColumnView
            Dim v = TryCast(MainView, ColumnView)
            If v Is Nothing Then Throw New InvalidOperationException("The grid has no view to export.")
            Return v
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each v In ViewCollection.ToList()
                    v.Dispose()
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
