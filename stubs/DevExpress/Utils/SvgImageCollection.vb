' Stands in for the DevExpress type DevExpress.Utils.SvgImageCollection (plain stand-in written from the program's calls).
Imports DevExpress.Utils.Svg
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>A list of named vector images, read by index or name.</summary>
    Public Class SvgImageCollection
        Inherits ImageCollection(Of SvgImage, SvgImageInfo)
        Implements ISupportInitialize

        Private ReadOnly _items As New List(Of SvgImageInfo)()

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>Adds an image given by its URI (the stand-in keeps the URI).</summary>
        Public Overrides Sub Add(name As String, uri As String)
            ' Only the URI is kept and no image is loaded. DevExpress resolves such a URI to an
            ' SVG from its own image library.
            _items.Add(New SvgImageInfo(name, New SvgImage() With {.Uri = uri}))
        End Sub

        ''' <summary>Adds the image held by a shared property of a resource class (SVG bytes or text).</summary>
        Public Overrides Sub Add(name As String, resourceName As String, resourceType As Type)
            Dim img As SvgImage = Nothing
            Dim pi = If(resourceType Is Nothing, Nothing, resourceType.GetProperty(resourceName, Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic))
            If pi IsNot Nothing Then
                Dim v = pi.GetValue(Nothing, Nothing)
                If TypeOf v Is SvgImage Then
                    img = DirectCast(v, SvgImage)
                ElseIf TypeOf v Is Byte() Then
                    img = DirectCast(v, Byte())
                ElseIf TypeOf v Is String Then
                    img = New SvgImage() With {.SvgText = CStr(v)}
                End If
            End If
            _items.Add(New SvgImageInfo(name, If(img, New SvgImage() With {.Uri = resourceName})))
        End Sub

        Public Overloads Sub Add(name As String, image As SvgImage)
            _items.Add(New SvgImageInfo(name, image))
        End Sub

        Public Overloads Sub Add(image As SvgImage)
            _items.Add(New SvgImageInfo("", image))
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As SvgImage
            Get
                If index < 0 OrElse index >= _items.Count Then Return Nothing
                Return _items(index).Image
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As SvgImage
            Get
                Dim i = _items.Find(Function(x) x.Name = name)
                Return If(i Is Nothing, Nothing, i.Image)
            End Get
        End Property

        Public Sub Clear()
            _items.Clear()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
