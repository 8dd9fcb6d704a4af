' Stands in for the DevExpress type DevExpress.Office.Utils.OfficeImage (plain stand-in written from the program's calls).
Namespace DevExpress.Office.Utils

    ''' <summary>An image of a document, known by the address it was loaded from.</summary>
    Public Class OfficeImage
        Public Sub New(uri As String)
            Me.Uri = uri
        End Sub

        Public ReadOnly Property Uri As String
    End Class

End Namespace
