' Stands in for the DevExpress type DevExpress.XtraGrid.Columns.GridColumn (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>A column of a view: the field it shows (dotted paths allowed), its caption, order, width, format,
    ''' editor, sort/group state and total summaries.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class GridColumn
        Inherits Component

        Private _fieldName As String = ""
        Private _caption As String = ""
        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Private _groupIndex As Integer = -1
        Private _sortOrder As ColumnSortOrder = ColumnSortOrder.None
        Private _sortIndex As Integer = -1
        Private _columnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Private _unboundType As UnboundColumnType = UnboundColumnType.Bound
        Private _filterInfo As ColumnFilterInfo = ColumnFilterInfo.Empty

        Public Sub New()
            Summary = New GridColumnSummaryItemCollection(Me)
        End Sub

        ''' <summary>The view that holds the column (Nothing until added to a view's Columns).</summary>
        <Browsable(False)>
        Public ReadOnly Property View As DevExpress.XtraGrid.Views.Base.ColumnView

        Friend Sub SetView(view As DevExpress.XtraGrid.Views.Base.ColumnView)
            _View = view
            Summary.SetView(view)
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ToolTip As String = ""
        Public Property MinWidth As Integer = 20
        Public Property MaxWidth As Integer
        Public Property UnboundExpression As String = ""
        Public Property ShowButtonMode As DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.Default
        Public Property SortMode As ColumnSortMode = ColumnSortMode.Default

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsColumn As New OptionsColumn()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceCell As New AppearanceObject()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceHeader As New AppearanceObject()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DisplayFormat As New FormatInfo()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Summary As GridColumnSummaryItemCollection

        ''' <summary>The column's first total summary (a new empty one when it has none).</summary>
        <Browsable(False)>
        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                For Each it In Summary
                    Dim c = TryCast(it, GridColumnSummaryItem)
                    If c IsNot Nothing Then Return c
                Next
                Dim n As New GridColumnSummaryItem(SummaryItemType.None, FieldName, "")
                Summary.Add(n)
                Return n
            End Get
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Changed(True)
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed(False)
            End Set
        End Property

        ''' <summary>The header text: Caption, or the field name when no caption is set.</summary>
        Public Function GetCaption() As String
            If Not String.IsNullOrEmpty(_caption) Then Return _caption
            Return _fieldName
        End Function

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value = _visible Then Return
                _visible = value
                If value Then
                    If _visibleIndex < 0 Then _visibleIndex = If(View Is Nothing, 0, View.NextVisibleIndex(Me))
                Else
                    _visibleIndex = -1
                End If
                Changed(False)
            End Set
        End Property

        ''' <summary>Position among the visible columns; a negative value hides the column.</summary>
        Public Property VisibleIndex As Integer
            Get
                If Not _visible Then Return -1
                If View Is Nothing Then Return _visibleIndex
                Return View.VisibleColumns.IndexOf(Me)
            End Get
            Set(value As Integer)
                If value < 0 Then
                    _visible = False
                    _visibleIndex = -1
                Else
                    _visible = True
                    _visibleIndex = value
                    If View IsNot Nothing Then View.MoveVisibleColumn(Me, value)
                End If
                Changed(False)
            End Set
        End Property

        ''' <summary>The raw order key of a visible column (VisibleIndex as last set).</summary>
        Friend Property VisibleOrder As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                ' In this stub only widths below 1 are raised, to 1, and MinWidth plays no part,
                ' while DevExpress does not let Width drop below MinWidth.
                _width = Math.Max(value, 1)
                Changed(False)
            End Set
        End Property

        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(value As Integer)
                _groupIndex = value
                If View IsNot Nothing Then View.OnDataShapeChanged()
            End Set
        End Property

        Public Property SortOrder As ColumnSortOrder
            Get
                Return _sortOrder
            End Get
            Set(value As ColumnSortOrder)
                If View IsNot Nothing Then
                    View.SortInfo.SetColumnOrder(Me, value)
                Else
                    _sortOrder = value
                End If
            End Set
        End Property

        <Browsable(False)>
        Public ReadOnly Property SortIndex As Integer
            Get
                Return _sortIndex
            End Get
        End Property

        Friend Sub SetSortCore(order As ColumnSortOrder, index As Integer)
            _sortOrder = order
            _sortIndex = index
        End Sub

        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(value As DevExpress.XtraEditors.Repository.RepositoryItem)
                _columnEdit = value
                Changed(False)
            End Set
        End Property

        Public Property UnboundType As UnboundColumnType
            Get
                Return _unboundType
            End Get
            Set(value As UnboundColumnType)
                _unboundType = value
                Changed(True)
            End Set
        End Property

        <Browsable(False)>
        Public ReadOnly Property IsUnbound As Boolean
            Get
                Return _unboundType <> UnboundColumnType.Bound
            End Get
        End Property

        ''' <summary>The column's filter (set through the view's ActiveFilter).</summary>
        Public Property FilterInfo As ColumnFilterInfo
            Get
                Return _filterInfo
            End Get
            Set(value As ColumnFilterInfo)
                _filterInfo = If(value, ColumnFilterInfo.Empty)
                If View IsNot Nothing Then View.OnFilterChanged()
            End Set
        End Property

        ''' <summary>Index of the column in its view's Columns.</summary>
        <Browsable(False)>
        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                If View Is Nothing Then Return -1
                Return View.Columns.IndexOf(Me)
            End Get
        End Property

        ''' <summary>The type of the column's values (from the data source's properties, or the unbound type).</summary>
        <Browsable(False)>
        Public ReadOnly Property ColumnType As Type
            Get
                Select Case _unboundType
                    Case UnboundColumnType.Integer : Return GetType(Integer)
                    Case UnboundColumnType.Decimal : Return GetType(Decimal)
                    Case UnboundColumnType.DateTime : Return GetType(DateTime)
                    Case UnboundColumnType.String : Return GetType(String)
                    Case UnboundColumnType.Boolean : Return GetType(Boolean)
                    Case UnboundColumnType.Object : Return GetType(Object)
                End Select
                If View Is Nothing Then Return GetType(Object)
                Return View.GetFieldType(_fieldName)
            End Get
        End Property

        Private Sub Changed(dataToo As Boolean)
            If View Is Nothing Then Return
            If dataToo Then View.OnDataShapeChanged() Else View.OnLayoutChanged()
        End Sub

        Public Overrides Function ToString() As String
            Return GetCaption()
        End Function
    End Class

End Namespace
