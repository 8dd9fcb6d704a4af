' Stands in for the DevExpress type DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.BandedGrid

    ''' <summary>A banded grid view whose columns may take several lines (shown here as a plain grid view).</summary>
    Public Class AdvBandedGridView
        Inherits BandedGridView

        Public Sub New()
        End Sub

        Public Sub New(ownerGrid As GridControl)
            MyBase.New(ownerGrid)
        End Sub
    End Class

End Namespace
