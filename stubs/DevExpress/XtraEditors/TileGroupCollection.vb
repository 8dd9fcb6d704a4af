' Stands in for the DevExpress type DevExpress.XtraEditors.TileGroupCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Groups of a tile control.</summary>
    Public Class TileGroupCollection
        Inherits DevExpress.Utils.StandInCollection(Of TileGroup)

        Private ReadOnly _owner As TileControl

        Public Sub New(owner As TileControl)
            _owner = owner
        End Sub

        Protected Overrides Sub OnItemAdded(item As TileGroup)
            item.Control = _owner
        End Sub

        Protected Overrides Sub OnItemsChanged()
            _owner.RefreshTiles()
        End Sub
    End Class

End Namespace
