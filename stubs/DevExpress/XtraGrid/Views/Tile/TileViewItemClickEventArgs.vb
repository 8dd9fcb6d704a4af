' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Tile

    Public Class TileViewItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As TileViewItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As TileViewItem
    End Class

End Namespace
