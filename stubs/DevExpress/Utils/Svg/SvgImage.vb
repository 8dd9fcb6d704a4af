' Stands in for the DevExpress type DevExpress.Utils.Svg.SvgImage (plain stand-in written from the program's calls).
Imports System.IO
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils.Svg

    ''' <summary>A vector image; the stand-in keeps the SVG text and draws nothing.</summary>
    Public Class SvgImage
        Public Sub New()
        End Sub

        Public Sub New(stream As Stream)
            Using r As New StreamReader(stream)
                SvgText = r.ReadToEnd()
            End Using
        End Sub

        ''' <summary>The SVG source text, or the image URI the designer gave.</summary>
        Public Property SvgText As String
        Public Property Uri As String

        Public Shared Function FromFile(path As String) As SvgImage
            Using fs = File.OpenRead(path)
                Return New SvgImage(fs)
            End Using
        End Function

        ''' <summary>An image read from SVG bytes (as resources hold them); Nothing stays Nothing.</summary>
        Public Shared Widening Operator CType(data As Byte()) As SvgImage
            If data Is Nothing Then Return Nothing
            Using ms As New MemoryStream(data)
                Return New SvgImage(ms)
            End Using
        End Operator

        Public Shared Function FromStream(stream As Stream) As SvgImage
            Return New SvgImage(stream)
        End Function
    End Class

End Namespace
