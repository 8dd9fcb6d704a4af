' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.Gallery.GalleryItemClickEventArgs (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon.Gallery

    ''' <summary>Arguments of a gallery item click.</summary>
    Public Class GalleryItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As DevExpress.XtraBars.Ribbon.GalleryItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As DevExpress.XtraBars.Ribbon.GalleryItem
    End Class

End Namespace
