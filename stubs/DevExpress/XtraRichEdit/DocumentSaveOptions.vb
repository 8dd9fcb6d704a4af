' Stands in for the DevExpress type DevExpress.XtraRichEdit.DocumentSaveOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit

    ''' <summary>The format a document is saved in.</summary>
    Public Class DocumentSaveOptions
        Public Property CurrentFormat As DocumentFormat = DocumentFormat.Undefined
        Public Property DefaultFormat As DocumentFormat = DocumentFormat.Rtf
        Public Property CurrentFileName As String = ""
    End Class

End Namespace
