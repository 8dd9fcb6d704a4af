' Stands in for the DevExpress type DevExpress.XtraGrid.Columns.GridColumnSortInfoCollection (plain stand-in written from the program's calls).
Imports System.Collections.ObjectModel
Imports DevExpress.Data

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>The view's sort list; adding an entry sets the column's SortOrder and SortIndex.</summary>
    Public Class GridColumnSortInfoCollection
        Inherits Collection(Of GridColumnSortInfo)

        Private ReadOnly _view As DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New(view As DevExpress.XtraGrid.Views.Base.ColumnView)
            _view = view
        End Sub

        Public Sub AddRange(infos As GridColumnSortInfo())
            If infos Is Nothing Then Return
            For Each info In infos
                Add(info)
            Next
        End Sub

        Public Overloads Sub Add(column As GridColumn, order As ColumnSortOrder)
            Add(New GridColumnSortInfo(column, order))
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSortInfo)
            If item Is Nothing OrElse item.Column Is Nothing Then Return
            For i = Count - 1 To 0 Step -1
                If Me(i).Column Is item.Column Then MyBase.RemoveItem(i)
            Next
            MyBase.InsertItem(Math.Min(index, Count), item)
            Sync()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim col = Me(index).Column
            MyBase.RemoveItem(index)
            If col IsNot Nothing Then col.SetSortCore(ColumnSortOrder.None, -1)
            Sync()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each info In Me
                If info.Column IsNot Nothing Then info.Column.SetSortCore(ColumnSortOrder.None, -1)
            Next
            MyBase.ClearItems()
            Sync()
        End Sub

        Friend Sub Sync()
            For i = 0 To Count - 1
                Me(i).Column.SetSortCore(Me(i).SortOrder, i)
            Next
            If _view IsNot Nothing Then _view.OnDataShapeChanged()
        End Sub

        ''' <summary>Puts a column's new sort order into the list (called by GridColumn.SortOrder).</summary>
        Friend Sub SetColumnOrder(column As GridColumn, order As ColumnSortOrder)
            For i = Count - 1 To 0 Step -1
                If Me(i).Column Is column Then MyBase.RemoveItem(i)
            Next
            If order <> ColumnSortOrder.None Then MyBase.InsertItem(Count, New GridColumnSortInfo(column, order))
            column.SetSortCore(ColumnSortOrder.None, -1)
            Sync()
        End Sub
    End Class

End Namespace
