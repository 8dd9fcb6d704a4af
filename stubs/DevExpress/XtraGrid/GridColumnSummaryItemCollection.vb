' Stands in for the DevExpress type DevExpress.XtraGrid.GridColumnSummaryItemCollection (plain stand-in written from the program's calls).
Imports System.Collections.ObjectModel
Imports DevExpress.Data

Namespace DevExpress.XtraGrid

    ''' <summary>The total summaries of one column; an item without a FieldName sums its column's field.</summary>
    Public Class GridColumnSummaryItemCollection
        Inherits Collection(Of GridSummaryItem)

        Private ReadOnly _column As DevExpress.XtraGrid.Columns.GridColumn

        Public Sub New(column As DevExpress.XtraGrid.Columns.GridColumn)
            _column = column
        End Sub

        Public Sub AddRange(items As GridSummaryItem())
            If items Is Nothing Then Return
            For Each it In items
                Add(it)
            Next
        End Sub

        Public Overloads Function Add(summaryType As SummaryItemType, fieldName As String, displayFormat As String) As GridColumnSummaryItem
            Dim it As New GridColumnSummaryItem(summaryType, fieldName, displayFormat)
            Add(it)
            Return it
        End Function

        Public Overloads Function Add(summaryType As SummaryItemType) As GridColumnSummaryItem
            Return Add(summaryType, "", "")
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridSummaryItem)
            If item Is Nothing Then Return
            MyBase.InsertItem(index, item)
            Attach(item)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As GridSummaryItem)
            MyBase.SetItem(index, item)
            Attach(item)
        End Sub

        Private Sub Attach(item As GridSummaryItem)
            If String.IsNullOrEmpty(item.FieldName) Then item.FieldName = _column.FieldName
            item.OwnerView = _column.View
            If _column.View IsNot Nothing Then _column.View.OnLayoutChanged()
        End Sub

        ''' <summary>Points the items at the view the column joined.</summary>
        Friend Sub SetView(view As DevExpress.XtraGrid.Views.Base.ColumnView)
            For Each it In Me
                If String.IsNullOrEmpty(it.FieldName) Then it.FieldName = _column.FieldName
                it.OwnerView = view
            Next
        End Sub
    End Class

End Namespace
