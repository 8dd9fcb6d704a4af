' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Tile.TileViewAppearances (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Tile

    ''' <summary>The appearances of a tile view's tiles.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class TileViewAppearances
        Public ReadOnly Property ItemNormal As New AppearanceObject()
        Public ReadOnly Property ItemFocused As New AppearanceObject()
        Public ReadOnly Property ItemHovered As New AppearanceObject()
        Public ReadOnly Property ItemPressed As New AppearanceObject()
        Public ReadOnly Property ItemSelected As New AppearanceObject()
        Public ReadOnly Property EmptySpace As New AppearanceObject()
    End Class

End Namespace
