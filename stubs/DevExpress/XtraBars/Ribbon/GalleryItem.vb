' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.GalleryItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>An item of a gallery.</summary>
    Public Class GalleryItem
        Public Sub New()
        End Sub

        Public Sub New(image As System.Drawing.Image, caption As String, description As String)
            ImageOptions.Image = image : Me.Caption = caption : Me.Description = description
        End Sub

        Public Property Caption As String = ""
        Public Property Description As String
        Public Property Hint As String
        Public Property Checked As Boolean
        Public Property Tag As Object
        Public Property Value As Object
        Public Property Visible As Boolean = True
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageOptions As New DevExpress.Utils.ImageOptions()
    End Class

End Namespace
