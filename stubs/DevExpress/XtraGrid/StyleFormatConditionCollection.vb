' Stands in for the DevExpress type DevExpress.XtraGrid.StyleFormatConditionCollection (plain stand-in written from the program's calls).
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraGrid

    ''' <summary>A view's style conditions.</summary>
    Public Class StyleFormatConditionCollection
        Inherits Collection(Of StyleFormatCondition)

        Public Sub AddRange(conditions As StyleFormatCondition())
            If conditions Is Nothing Then Return
            For Each c In conditions
                Add(c)
            Next
        End Sub
    End Class

End Namespace
