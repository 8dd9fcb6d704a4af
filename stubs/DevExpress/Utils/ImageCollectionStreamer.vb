' Stands in for the DevExpress type DevExpress.Utils.ImageCollectionStreamer (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>Serialized images of an ImageCollection (unused by the stand-in).</summary>
    <Serializable>
    Public Class ImageCollectionStreamer
    End Class

End Namespace
