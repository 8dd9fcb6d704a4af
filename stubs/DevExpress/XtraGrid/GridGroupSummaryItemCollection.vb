' Stands in for the DevExpress type DevExpress.XtraGrid.GridGroupSummaryItemCollection (plain stand-in written from the program's calls).
Imports System.Collections.ObjectModel
Imports DevExpress.Data

Namespace DevExpress.XtraGrid

    ''' <summary>The group summaries of a view.</summary>
    Public Class GridGroupSummaryItemCollection
        Inherits Collection(Of GridSummaryItem)

        Private ReadOnly _view As DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New(view As DevExpress.XtraGrid.Views.Base.ColumnView)
            _view = view
        End Sub

        Public Sub AddRange(items As GridSummaryItem())
            If items Is Nothing Then Return
            For Each it In items
                Add(it)
            Next
        End Sub

        Public Overloads Function Add(summaryType As SummaryItemType, fieldName As String, showInColumn As DevExpress.XtraGrid.Columns.GridColumn, displayFormat As String) As GridGroupSummaryItem
            Dim it As New GridGroupSummaryItem(summaryType, fieldName, showInColumn, displayFormat)
            Add(it)
            Return it
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridSummaryItem)
            If item Is Nothing Then Return
            MyBase.InsertItem(index, item)
            item.OwnerView = _view
        End Sub
    End Class

End Namespace
