' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.GalleryItemGroupCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>Groups of a gallery.</summary>
    Public Class GalleryItemGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of GalleryItemGroup)

        Public Sub AddRange(groups As GalleryItemGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub
    End Class

End Namespace
