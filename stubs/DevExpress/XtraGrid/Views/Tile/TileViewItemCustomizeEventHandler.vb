' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventHandler (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Tile

    Public Delegate Sub TileViewItemCustomizeEventHandler(sender As Object, e As TileViewItemCustomizeEventArgs)

End Namespace
