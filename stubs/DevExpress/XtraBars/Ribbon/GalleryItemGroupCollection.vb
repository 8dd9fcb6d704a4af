' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.GalleryItemGroupCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>Groups of a gallery.</summary>
    Public Class GalleryItemGroupCollection
        Inherits DevExpress.Utils.StandInCollection(Of GalleryItemGroup)
    End Class

End Namespace
