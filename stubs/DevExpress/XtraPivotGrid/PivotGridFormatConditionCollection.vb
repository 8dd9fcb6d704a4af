' Stands in for the DevExpress type DevExpress.XtraPivotGrid.PivotGridFormatConditionCollection (plain stand-in written from the program's calls).
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraPivotGrid

    Public Class PivotGridFormatConditionCollection
        Inherits Collection(Of PivotGridStyleFormatCondition)

        Public Sub AddRange(conditions As PivotGridStyleFormatCondition())
            If conditions Is Nothing Then Return
            For Each c In conditions
                Add(c)
            Next
        End Sub
    End Class

End Namespace
