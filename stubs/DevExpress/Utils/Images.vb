' Stands in for the DevExpress type DevExpress.Utils.Images (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>The images of an ImageCollection over its WinForms list. Naming an image the list doesn't hold (the
    ''' designer's .resx had none) puts blank images up to it: missing art stays blank.</summary>
    Public Class Images

        Private ReadOnly _list As ImageList

        Friend Sub New(list As ImageList)
            _list = list
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Images.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Image
            Get
                Return _list.Images(index)
            End Get
        End Property

        Public Sub SetKeyName(index As Integer, name As String)
            While _list.Images.Count <= index
                _list.Images.Add(New Bitmap(_list.ImageSize.Width, _list.ImageSize.Height))
            End While
            _list.Images.SetKeyName(index, name)
        End Sub
    End Class

End Namespace
