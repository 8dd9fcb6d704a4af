' Stands in for the DevExpress type DevExpress.XtraGrid.GridGroupSummaryItem (plain stand-in written from the program's calls).
Imports DevExpress.Data

Namespace DevExpress.XtraGrid

    ''' <summary>A summary computed per group (kept with the view; its value runs over all rows here).</summary>
    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInColumn As DevExpress.XtraGrid.Columns.GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.ShowInGroupColumnFooter = showInColumn
        End Sub

        Public Property ShowInGroupColumnFooter As DevExpress.XtraGrid.Columns.GridColumn
    End Class

End Namespace
