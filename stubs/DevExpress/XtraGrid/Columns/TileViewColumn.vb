' Stands in for the DevExpress type DevExpress.XtraGrid.Columns.TileViewColumn (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Columns

    ''' <summary>A column of a TileView; its values appear in the tile template's elements.</summary>
    Public Class TileViewColumn
        Inherits GridColumn
    End Class

End Namespace
