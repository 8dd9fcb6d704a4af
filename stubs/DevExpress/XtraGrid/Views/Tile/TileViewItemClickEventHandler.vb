' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventHandler (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Tile

    Public Delegate Sub TileViewItemClickEventHandler(sender As Object, e As TileViewItemClickEventArgs)

End Namespace
