' Stands in for the DevExpress type DevExpress.XtraGrid.GridFormatRuleCollection (plain stand-in written from the program's calls).
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraGrid

    ''' <summary>A view's conditional-format rules.</summary>
    Public Class GridFormatRuleCollection
        Inherits Collection(Of GridFormatRule)

        Public Sub AddRange(rules As GridFormatRule())
            If rules Is Nothing Then Return
            For Each r In rules
                Add(r)
            Next
        End Sub
    End Class

End Namespace
