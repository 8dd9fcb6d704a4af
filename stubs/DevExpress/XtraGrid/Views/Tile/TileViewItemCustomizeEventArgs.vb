' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Tile

    ''' <summary>A row's tile before it is shown; the handler may change its colours, picture and elements.</summary>
    Public Class TileViewItemCustomizeEventArgs
        Inherits EventArgs

        Public Sub New(item As TileViewItem, rowHandle As Integer)
            Me.Item = item
            Me.RowHandle = rowHandle
        End Sub

        Public ReadOnly Property Item As TileViewItem
        Public ReadOnly Property RowHandle As Integer
    End Class

End Namespace
