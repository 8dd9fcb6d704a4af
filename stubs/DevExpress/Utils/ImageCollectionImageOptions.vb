' Stands in for the DevExpress type DevExpress.Utils.ImageCollectionImageOptions (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>Image settings of an image collection item.</summary>
    Public Class ImageCollectionImageOptions
        Inherits ImageOptions
    End Class

End Namespace
