' Stands in for the DevExpress type DevExpress.Office.Services.IUriProvider (plain stand-in written from the program's calls).
Imports DevExpress.Office.Utils

Namespace DevExpress.Office.Services

    ''' <summary>Gives the addresses written for images and style sheets when a document is exported to HTML.</summary>
    Public Interface IUriProvider
        Function CreateCssUri(rootUri As String, styleText As String, relativeUri As String) As String
        Function CreateImageUri(rootUri As String, image As OfficeImage, relativeUri As String) As String
    End Interface

End Namespace
