' Stands in for the DevExpress type DevExpress.XtraReports.UI.GroupField (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>A field that groups or sorts the rows, with its order.</summary>
    Public Class GroupField
        Public Sub New()
        End Sub

        Public Sub New(fieldName As String)
            Me.New(fieldName, XRColumnSortOrder.Ascending)
        End Sub

        Public Sub New(fieldName As String, sortOrder As XRColumnSortOrder)
            Me.FieldName = fieldName
            Me.SortOrder = sortOrder
        End Sub

        Public Property FieldName As String = ""
        Public Property SortOrder As XRColumnSortOrder = XRColumnSortOrder.Ascending
    End Class

End Namespace
