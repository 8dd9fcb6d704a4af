' Stands in for the DevExpress type DevExpress.XtraBars.BarItemImageOptions (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>Images of a bar item.</summary>
    Public Class BarItemImageOptions
        Inherits DevExpress.Utils.ImageOptions

        Public Property LargeImage As Image
        Public Property LargeImageIndex As Integer = -1
        Public Property DisabledImage As Image
        Public Property DisabledSvgImage As DevExpress.Utils.Svg.SvgImage
    End Class

End Namespace
