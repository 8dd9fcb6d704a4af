' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Tile.TileViewOptionsTiles (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraGrid.Views.Tile

    ''' <summary>Size and arrangement of a tile view's tiles.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class TileViewOptionsTiles
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property ItemSize As Size = New Size(120, 80)
        Public Property Orientation As Orientation = Orientation.Horizontal
        Public Property IndentBetweenItems As Integer = 8
        Public Property ShowGroupText As Boolean = True
    End Class

End Namespace
