' Stands in for the DevExpress type DevExpress.Images.ImageResourceCache (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Images

    ''' <summary>Gallery of built-in images; the stand-in has no art and answers blank bitmaps.</summary>
    Public Class ImageResourceCache
        Private Shared ReadOnly _default As New ImageResourceCache()
        Private ReadOnly _cache As New Dictionary(Of String, Image)(StringComparer.OrdinalIgnoreCase)

        Public Shared ReadOnly Property [Default] As ImageResourceCache
            Get
                Return _default
            End Get
        End Property

        Public Function GetImage(path As String) As Image
            Dim img As Image = Nothing
            If Not _cache.TryGetValue(path, img) Then
                Dim size = If(path IsNot Nothing AndAlso path.Contains("32x32"), 32, 16)
                img = New Bitmap(size, size)
                _cache(path) = img
            End If
            Return img
        End Function
    End Class

End Namespace
