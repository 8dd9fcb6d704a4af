' Stands in for the DevExpress type DevExpress.XtraPivotGrid.PivotGridField (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils

Namespace DevExpress.XtraPivotGrid

    ''' <summary>A field of a pivot grid: the data-source field (or unbound expression) it reads, the area it sits in
    ''' (rows, columns, data, filter), its order there and its formats.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class PivotGridField
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(fieldName As String, area As PivotArea)
            Me.FieldName = fieldName
            Me.Area = area
        End Sub

        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        ''' <summary>
        ''' Setting Area, AreaIndex, Visible or any other property here does not redraw the grid by
        ''' itself; RefreshData, or BeginUpdate and EndUpdate, must follow. DevExpress updates the
        ''' layout at once.
        ''' </summary>
        Public Property Area As PivotArea = PivotArea.FilterArea
        Public Property AreaIndex As Integer = -1
        Public Property Visible As Boolean = True
        ''' <summary>
        ''' Width and MinWidth go only into the layout XML. The shown table sizes its columns to
        ''' their content.
        ''' </summary>
        Public Property Width As Integer = 100
        Public Property MinWidth As Integer = 20
        Public Property Tag As Object
        Public Property SummaryType As PivotSummaryType = PivotSummaryType.Sum
        Public Property GroupInterval As PivotGroupInterval = PivotGroupInterval.Default
        Public Property UnboundType As UnboundColumnType = UnboundColumnType.Bound
        Public Property UnboundExpression As String = ""
        Public Property UnboundExpressionMode As UnboundExpressionMode = UnboundExpressionMode.Default
        Public Property UnboundFieldName As String = ""

        ''' <summary>Values of the field kept by the filter (empty: all).</summary>
        Public ReadOnly Property FilterValues As New List(Of Object)()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property CellFormat As New FormatInfo()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property TotalCellFormat As New FormatInfo()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property GrandTotalCellFormat As New FormatInfo()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property TotalValueFormat As New FormatInfo()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ValueFormat As New FormatInfo()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ToolTips As New PivotGridFieldToolTips()

        ''' <summary>The header text: Caption, or the field name.</summary>
        Public Function GetCaption() As String
            If Not String.IsNullOrEmpty(Caption) Then Return Caption
            If Not String.IsNullOrEmpty(FieldName) Then Return FieldName
            Return Name
        End Function

        <Browsable(False)>
        Public ReadOnly Property IsUnbound As Boolean
            Get
                Return UnboundType <> UnboundColumnType.Bound AndAlso Not String.IsNullOrEmpty(UnboundExpression)
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return GetCaption()
        End Function
    End Class

End Namespace
