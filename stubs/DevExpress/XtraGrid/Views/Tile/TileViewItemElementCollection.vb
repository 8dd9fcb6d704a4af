' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Tile.TileViewItemElementCollection (plain stand-in written from the program's calls).
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraGrid.Views.Tile

    ''' <summary>The elements of a tile view's tile template; changes redraw the tiles.</summary>
    Public Class TileViewItemElementCollection
        Inherits Collection(Of TileViewItemElement)

        Private ReadOnly _view As TileView

        Public Sub New(view As TileView)
            _view = view
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TileViewItemElement)
            MyBase.InsertItem(index, item)
            _view.OnLayoutChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _view.OnLayoutChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _view.OnLayoutChanged()
        End Sub
    End Class

End Namespace
