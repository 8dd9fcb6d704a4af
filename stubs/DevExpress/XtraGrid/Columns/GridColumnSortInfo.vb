' Stands in for the DevExpress type DevExpress.XtraGrid.Columns.GridColumnSortInfo (plain stand-in written from the program's calls).
Imports DevExpress.Data

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>One entry of a view's sort list: a column and its direction.</summary>
    Public Class GridColumnSortInfo

        Public Sub New()
        End Sub

        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub

        Public Property Column As GridColumn
        Public Property SortOrder As ColumnSortOrder = ColumnSortOrder.Ascending
    End Class

End Namespace
