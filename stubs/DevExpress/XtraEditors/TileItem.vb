' Stands in for the DevExpress type DevExpress.XtraEditors.TileItem (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A tile: text, image and colours, clickable.</summary>
    Public Class TileItem
        Inherits Component

        Public Event ItemClick As TileItemClickEventHandler

        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        ''' <summary>
        ''' Checked is only stored, and the buttons TileControl builds show no check mark, unlike
        ''' DevExpress, which marks a checked tile.
        ''' </summary>
        Public Property Checked As Boolean
        Public Property ItemSize As TileItemSize = TileItemSize.Default
        Public Property Image As Image
        Public Property ImageScaleMode As TileItemImageScaleMode
        Public Property ImageAlignment As TileItemContentAlignment
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceItem As New TileItemAppearances()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageOptions As New TileItemElementImageOptions()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Elements As New TileItemElementCollection()

        ''' <summary>The group holding this tile.</summary>
        Public Property Group As TileGroup

        ''' <summary>The text shown: the tile's text, else its elements' texts.</summary>
        Public Function DisplayText() As String
            If Not String.IsNullOrEmpty(Text) Then Return Text
            Return String.Join(Environment.NewLine, Elements.Where(Function(e) Not String.IsNullOrEmpty(e.Text)).Select(Function(e) e.Text))
        End Function

        Friend Sub RaiseItemClick()
            RaiseEvent ItemClick(Me, New TileItemEventArgs(Me))
        End Sub
    End Class

End Namespace
