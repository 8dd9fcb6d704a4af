' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.GridView (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>The table view: a header of columns, one line per row, an optional new item row and footer.</summary>
    Public Class GridView
        Inherits ColumnView

        Public Event RowClick As RowClickEventHandler
        Public Event RowCellClick As RowCellClickEventHandler
        Public Event RowStyle As RowStyleEventHandler
        Public Event RowCellStyle As RowCellStyleEventHandler

        Public Sub New()
            GroupSummary = New GridGroupSummaryItemCollection(Me)
            AddHandler OptionsView.Changed, Sub() OnLayoutChanged()
        End Sub

        Public Sub New(ownerGrid As GridControl)
            Me.New()
            GridControl = ownerGrid
        End Sub

        Protected Overrides Function CreateOptionsBehavior() As ColumnViewOptionsBehavior
            Return New GridOptionsBehavior()
        End Function

        Protected Overrides Function CreateOptionsSelection() As ColumnViewOptionsSelection
            Return New GridOptionsSelection()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property OptionsBehavior As GridOptionsBehavior
            Get
                Return DirectCast(MyBase.OptionsBehavior, GridOptionsBehavior)
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property OptionsSelection As GridOptionsSelection
            Get
                Return DirectCast(MyBase.OptionsSelection, GridOptionsSelection)
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsView As New GridOptionsView()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New GridViewAppearances()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property GroupSummary As GridGroupSummaryItemCollection

        ''' <summary>Text shown in the empty new item row.</summary>
        Public Property NewItemRowText As String = ""
        Public Property RowHeight As Integer = -1
        Public Property DetailHeight As Integer = 350
        Public Property CustomizationFormBounds As Rectangle
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        Public Property HorzScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
        Public Property VertScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
        Public Property GroupPanelText As String = ""
        Public Property PreviewFieldName As String = ""
        Public Property LevelIndent As Integer = -1

        ''' <summary>Number of grouping columns (setting it keeps the first columns' group indexes).</summary>
        Public Property GroupCount As Integer
            Get
                ' The setter below ignores its value, so assigning GroupCount leaves every
                ' column's GroupIndex unchanged, while DevExpress ungroups the columns beyond the
                ' new count.
                Return Columns.Where(Function(c) c.GroupIndex >= 0).Count()
            End Get
            Set(value As Integer)
            End Set
        End Property

        ''' <summary>The first row shown at the top of the view.</summary>
        <Browsable(False)>
        Public Property TopRowIndex As Integer
            Get
                If GridControl Is Nothing Then Return 0
                Return GridControl.GetTopRow(Me)
            End Get
            Set(value As Integer)
                If GridControl IsNot Nothing Then GridControl.SetTopRow(Me, value)
            End Set
        End Property

        ''' <summary>The horizontal scroll offset in pixels.</summary>
        <Browsable(False)>
        Public Property LeftCoord As Integer
            Get
                If GridControl Is Nothing Then Return 0
                Return GridControl.GetLeftCoord(Me)
            End Get
            Set(value As Integer)
                If GridControl IsNot Nothing Then GridControl.SetLeftCoord(Me, value)
            End Set
        End Property

        ''' <summary>
        ''' Empty in this stub, so group rows stay as they are, whereas DevExpress expands every
        ''' group row.
        ''' </summary>
        Public Sub ExpandAllGroups()
        End Sub

        ''' <summary>
        ''' Empty here too, while DevExpress collapses every group row.
        ''' </summary>
        Public Sub CollapseAllGroups()
        End Sub

        Public Sub BestFitColumns()
            If GridControl IsNot Nothing Then GridControl.BestFit(Me)
        End Sub

        ''' <summary>
        ''' This stub shows and hides the find panel through OptionsFind.AlwaysVisible, so
        ''' HideFindPanel also clears that option; in DevExpress, HideFindPanel has no effect while
        ''' AlwaysVisible is True.
        ''' </summary>
        Public Sub ShowFindPanel()
            OptionsFind.AlwaysVisible = True
            OnLayoutChanged()
        End Sub

        Public Sub HideFindPanel()
            OptionsFind.AlwaysVisible = False
            OnLayoutChanged()
        End Sub

        ''' <summary>What lies at a point of the grid control's client area.</summary>
        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            If GridControl Is Nothing Then Return New GridHitInfo()
            Return GridControl.HitTest(Me, pt)
        End Function

        Public Function CalcHitInfo(x As Integer, y As Integer) As GridHitInfo
            Return CalcHitInfo(New Point(x, y))
        End Function

        ''' <summary>Redraws one cell.</summary>
        Public Sub RefreshRowCell(rowHandle As Integer, column As GridColumn)
            ' The row handle and column are ignored, and this method and RefreshRow repaint the
            ' whole view, where DevExpress redraws only the given cell or row.
            If GridControl IsNot Nothing Then GridControl.RefreshView(Me, False)
        End Sub

        Public Sub RefreshRow(rowHandle As Integer)
            If GridControl IsNot Nothing Then GridControl.RefreshView(Me, False)
        End Sub

        Friend Sub RaiseRowClick(e As RowClickEventArgs)
            RaiseEvent RowClick(Me, e)
        End Sub

        Friend Sub RaiseRowCellClick(e As RowCellClickEventArgs)
            RaiseEvent RowCellClick(Me, e)
        End Sub

        Friend Sub RaiseRowStyle(e As RowStyleEventArgs)
            RaiseEvent RowStyle(Me, e)
        End Sub

        Friend Sub RaiseRowCellStyle(e As RowCellStyleEventArgs)
            RaiseEvent RowCellStyle(Me, e)
        End Sub
    End Class

End Namespace
