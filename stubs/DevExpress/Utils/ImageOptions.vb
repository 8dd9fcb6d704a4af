' Stands in for the DevExpress type DevExpress.Utils.ImageOptions (plain stand-in written from the program's calls).
Imports System.Drawing
Imports DevExpress.Utils.Svg
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>Image settings of an element: bitmap, vector image, list index.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ImageOptions
        Public Event Changed As EventHandler

        Private _image As Image
        Private _svg As SvgImage

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property SvgImage As SvgImage
            Get
                Return _svg
            End Get
            Set(value As SvgImage)
                _svg = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>
        ''' These properties raise no Changed when set, unlike DevExpress ImageOptions.
        ''' </summary>
        Public Property SvgImageSize As Size
        Public Property ImageIndex As Integer = -1
        Public Property Images As Object
        Public Property ImageUri As Object
        Public Property ImageToTextAlignment As Integer
        Public Property AllowGlyphSkinning As DefaultBoolean = DefaultBoolean.Default
        Public Property SvgImageColorizationMode As Integer
    End Class

End Namespace
