' Stands in for the DevExpress type DevExpress.Utils.SvgImageInfo (plain stand-in written from the program's calls).
Imports DevExpress.Utils.Svg
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>A named image of a SvgImageCollection.</summary>
    Public Class SvgImageInfo
        Public Sub New(name As String, image As SvgImage)
            Me.Name = name : Me.Image = image
        End Sub

        Public Property Name As String
        Public Property Image As SvgImage
    End Class

End Namespace
