' Stands in for the DevExpress type DevExpress.XtraEditors.TileItemCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Tiles of a group.</summary>
    Public Class TileItemCollection
        Inherits DevExpress.Utils.StandInCollection(Of TileItem)

        Private ReadOnly _owner As TileGroup

        Public Sub New(owner As TileGroup)
            _owner = owner
        End Sub

        Protected Overrides Sub OnItemAdded(item As TileItem)
            item.Group = _owner
        End Sub

        Protected Overrides Sub OnItemsChanged()
            _owner.NotifyChanged()
        End Sub
    End Class

End Namespace
