' Stands in for the DevExpress type DevExpress.XtraEditors.TileItemCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Tiles of a group.</summary>
    Public Class TileItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of TileItem)

        Private ReadOnly _owner As TileGroup

        Public Sub New(owner As TileGroup)
            _owner = owner
        End Sub

        Public Sub AddRange(items As TileItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TileItem)
            MyBase.InsertItem(index, item)
            item.Group = _owner
            _owner.NotifyChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _owner.NotifyChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.NotifyChanged()
        End Sub
    End Class

End Namespace
