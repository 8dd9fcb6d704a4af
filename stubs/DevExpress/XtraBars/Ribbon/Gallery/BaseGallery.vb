' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.Gallery.BaseGallery (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon.Gallery

    ''' <summary>Settings and groups of a gallery.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class BaseGallery
        Public Event ItemClick As EventHandler(Of GalleryItemClickEventArgs)

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Groups As New DevExpress.XtraBars.Ribbon.GalleryItemGroupCollection()
        ''' <summary>
        ''' These layout and image settings are only stored and nothing in this stub reads them,
        ''' whereas DevExpress galleries apply them when arranging and drawing items.
        ''' </summary>
        Public Property AllowHoverImages As Boolean
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property FixedHoverImageSize As Boolean
        Public Property ImageSize As Size
        Public Property ItemCheckMode As ItemCheckMode
        Public Property ItemImageLayout As DevExpress.Utils.Drawing.ImageLayoutMode
        Public Property ItemImageLocation As DevExpress.Utils.Locations
        Public Property ItemImagePadding As DevExpress.Skins.SkinPaddingEdges
        Public Property ScaleImages As DevExpress.Utils.DefaultBoolean
        Public Property ShowItemText As Boolean
        Public Property ShowGroupCaption As Boolean

        Friend Sub RaiseItemClick(item As DevExpress.XtraBars.Ribbon.GalleryItem)
            RaiseEvent ItemClick(Me, New GalleryItemClickEventArgs(item))
        End Sub
    End Class

End Namespace
