' Stands in for the DevExpress type DevExpress.XtraEditors.TileGroupCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Groups of a tile control.</summary>
    Public Class TileGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of TileGroup)

        Private ReadOnly _owner As TileControl

        Public Sub New(owner As TileControl)
            _owner = owner
        End Sub

        Public Sub AddRange(groups As TileGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TileGroup)
            MyBase.InsertItem(index, item)
            item.Control = _owner
            _owner.RefreshTiles()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _owner.RefreshTiles()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.RefreshTiles()
        End Sub
    End Class

End Namespace
