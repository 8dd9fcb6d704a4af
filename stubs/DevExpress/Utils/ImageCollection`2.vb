' Stands in for the DevExpress type DevExpress.Utils.ImageCollection`2 (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.Utils

    ''' <summary>Base of image lists keeping named images given by URI or by a resource.</summary>
    Public MustInherit Class ImageCollection(Of TImage As Class, TInfo As Class)
        Inherits Component

        ''' <summary>Adds an image given by its URI.</summary>
        Public MustOverride Sub Add(name As String, uri As String)

        ''' <summary>Adds the image a resource class holds under a name (a shared property of that class).</summary>
        Public MustOverride Sub Add(name As String, resourceName As String, resourceType As Type)
    End Class

End Namespace
