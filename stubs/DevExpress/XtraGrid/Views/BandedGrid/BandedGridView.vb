' Stands in for the DevExpress type DevExpress.XtraGrid.Views.BandedGrid.BandedGridView (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.BandedGrid

    ''' <summary>A grid view whose column headers are grouped under bands (shown here as a plain grid view).</summary>
    Public Class BandedGridView
        Inherits DevExpress.XtraGrid.Views.Grid.GridView

        Public Sub New()
        End Sub

        Public Sub New(ownerGrid As GridControl)
            MyBase.New(ownerGrid)
        End Sub
    End Class

End Namespace
