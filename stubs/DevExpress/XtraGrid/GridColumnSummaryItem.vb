' Stands in for the DevExpress type DevExpress.XtraGrid.GridColumnSummaryItem (plain stand-in written from the program's calls).
Imports DevExpress.Data

Namespace DevExpress.XtraGrid

    ''' <summary>A total summary shown in the view's footer under its column.</summary>
    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub

        Public Sub New(summaryType As SummaryItemType)
            MyBase.New(summaryType, "", "")
        End Sub
    End Class

End Namespace
