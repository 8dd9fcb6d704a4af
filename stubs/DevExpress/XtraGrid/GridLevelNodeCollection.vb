' Stands in for the DevExpress type DevExpress.XtraGrid.GridLevelNodeCollection (plain stand-in written from the program's calls).
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraGrid

    Public Class GridLevelNodeCollection
        Inherits Collection(Of GridLevelNode)

        Public Sub AddRange(nodes As GridLevelNode())
            If nodes Is Nothing Then Return
            For Each n In nodes
                Add(n)
            Next
        End Sub
    End Class

End Namespace
