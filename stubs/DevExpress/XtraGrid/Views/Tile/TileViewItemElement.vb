' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Tile.TileViewItemElement (plain stand-in written from the program's calls).
Imports System.Drawing
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraGrid.Views.Tile

    ''' <summary>A text or image part of a tile, bound to a column or with a fixed text.</summary>
    Public Class TileViewItemElement
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property Text As String = ""
        Public Property TextAlignment As TileItemContentAlignment = TileItemContentAlignment.Default
        Public Property Image As Image
        Public Property ImageAlignment As TileItemContentAlignment = TileItemContentAlignment.Default
        Public ReadOnly Property Appearance As New TileItemAppearances()
    End Class

End Namespace
