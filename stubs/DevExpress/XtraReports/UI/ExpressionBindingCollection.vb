' Stands in for the DevExpress type DevExpress.XtraReports.UI.ExpressionBindingCollection (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>The expression bindings of a control.</summary>
    Public Class ExpressionBindingCollection
        Inherits System.Collections.ObjectModel.Collection(Of ExpressionBinding)

        Public Sub AddRange(bindings As IEnumerable(Of ExpressionBinding))
            For Each b In bindings
                Add(b)
            Next
        End Sub
    End Class

End Namespace
