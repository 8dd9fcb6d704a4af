' Stands in for the DevExpress type DevExpress.Utils.ImageCollection (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>A list of bitmaps over a WinForms ImageList.</summary>
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _list As New ImageList() With {.ColorDepth = ColorDepth.Depth32Bit}

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' The stream is only stored and never read, so images the designer serialized into it are
        ''' not loaded. DevExpress fills the collection from ImageStream.
        ''' </summary>
        Public Property ImageStream As ImageCollectionStreamer

        Public Property ImageSize As Size
            Get
                Return _list.ImageSize
            End Get
            Set(value As Size)
                _list.ImageSize = value
            End Set
        End Property

        Public ReadOnly Property Images As New Images(_list)

        ''' <summary>The WinForms list holding the images.</summary>
        Public ReadOnly Property ImageList As ImageList
            Get
                Return _list
            End Get
        End Property

        Public Sub Add(image As Image)
            AddImage(image)
        End Sub

        Public Sub AddImage(image As Image)
            _list.Images.Add(If(image, New Bitmap(_list.ImageSize.Width, _list.ImageSize.Height)))
        End Sub

        Public Sub AddImage(image As Image, key As String)
            _list.Images.Add(key, If(image, New Bitmap(_list.ImageSize.Width, _list.ImageSize.Height)))
        End Sub

        Public Sub InsertGalleryImage(key As String, galleryPath As String, image As Image, index As Integer)
            Dim img = If(image, New Bitmap(_list.ImageSize.Width, _list.ImageSize.Height))
            If index >= 0 AndAlso index < _list.Images.Count Then
                Dim rest As New List(Of KeyValuePair(Of String, Image))()
                For i = index To _list.Images.Count - 1
                    rest.Add(New KeyValuePair(Of String, Image)(_list.Images.Keys(i), _list.Images(i)))
                Next
                For i = _list.Images.Count - 1 To index Step -1
                    _list.Images.RemoveAt(i)
                Next
                _list.Images.Add(key, img)
                For Each kv In rest
                    _list.Images.Add(kv.Key, kv.Value)
                Next
            Else
                _list.Images.Add(key, img)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
