' Stands in for the DevExpress type DevExpress.XtraEditors.TileItemElementImageOptions (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Image settings of a tile element.</summary>
    Public Class TileItemElementImageOptions
        Inherits DevExpress.Utils.ImageOptions

        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ImageScaleMode As TileItemImageScaleMode
        Public Property ImageToTextAlignment As TileControlImageToTextAlignment
    End Class

End Namespace
