' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.GalleryItemCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>Items of a gallery group.</summary>
    Public Class GalleryItemCollection
        Inherits DevExpress.Utils.StandInCollection(Of GalleryItem)
    End Class

End Namespace
