' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Tile.TileView (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Tile

    ''' <summary>Shows each row as a tile whose elements show the template's columns; clicking a tile focuses its
    ''' row and raises ItemClick.</summary>
    Public Class TileView
        Inherits ColumnView

        Public Event ItemClick As TileViewItemClickEventHandler
        Public Event ItemCustomize As TileViewItemCustomizeEventHandler

        Public Sub New()
        End Sub

        Public Sub New(ownerGrid As GridControl)
            GridControl = ownerGrid
        End Sub

        Friend Overrides Function CreateColumn() As GridColumn
            Return New TileViewColumn()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property TileTemplate As New TileViewItemElementCollection(Me)

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsTiles As New TileViewOptionsTiles()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New TileViewAppearances()

        ''' <summary>Builds the tile of a row: the template's elements with the row's values, then ItemCustomize.</summary>
        Friend Function CreateItem(rowHandle As Integer) As TileViewItem
            Dim item As New TileViewItem(rowHandle)
            For Each el In TileTemplate
                Dim copy As New TileViewItemElement() With {.Column = el.Column, .TextAlignment = el.TextAlignment, .Image = el.Image, .ImageAlignment = el.ImageAlignment}
                copy.Text = If(el.Column Is Nothing, el.Text, GetRowCellDisplayText(rowHandle, el.Column))
                item.Elements.Add(copy)
            Next
            item.AppearanceItem.Normal.Assign(Appearance.ItemNormal)
            RaiseEvent ItemCustomize(Me, New TileViewItemCustomizeEventArgs(item, rowHandle))
            Return item
        End Function

        Friend Sub RaiseItemClick(item As TileViewItem)
            RaiseEvent ItemClick(Me, New TileViewItemClickEventArgs(item))
        End Sub
    End Class

End Namespace
