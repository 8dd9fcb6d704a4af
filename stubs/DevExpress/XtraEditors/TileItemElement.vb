' Stands in for the DevExpress type DevExpress.XtraEditors.TileItemElement (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A text and image block of a tile.</summary>
    Public Class TileItemElement
        Public Property Text As String = ""
        Public Property TextAlignment As TileItemContentAlignment
        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ImageToTextAlignment As TileControlImageToTextAlignment
        Public Property ImageScaleMode As TileItemImageScaleMode
        Public Property Image As System.Drawing.Image
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageOptions As New TileItemElementImageOptions()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New TileItemAppearances()
    End Class

End Namespace
