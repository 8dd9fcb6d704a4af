' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.GalleryItemGroup (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>A captioned group of gallery items.</summary>
    Public Class GalleryItemGroup
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Items As New GalleryItemCollection()
    End Class

End Namespace
