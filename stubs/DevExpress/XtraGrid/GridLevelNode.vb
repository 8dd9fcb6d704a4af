' Stands in for the DevExpress type DevExpress.XtraGrid.GridLevelNode (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid

    ''' <summary>A detail level of a grid: the relation it follows and the view that shows it (master-detail is
    ''' not shown by the stand-in; the level is kept).</summary>
    Public Class GridLevelNode
        Public Property RelationName As String = ""
        Public Property LevelTemplate As DevExpress.XtraGrid.Views.Base.BaseView

        Public ReadOnly Property Nodes As New GridLevelNodeCollection()
    End Class

End Namespace
