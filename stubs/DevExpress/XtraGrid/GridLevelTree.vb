' Stands in for the DevExpress type DevExpress.XtraGrid.GridLevelTree (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid

    ''' <summary>The root of a grid's detail levels.</summary>
    Public Class GridLevelTree
        Inherits GridLevelNode
    End Class

End Namespace
