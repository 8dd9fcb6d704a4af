' Stands in for the DevExpress type DevExpress.XtraRichEdit.Export.HtmlDocumentExporterOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.Export

    ''' <summary>Options of an HTML export.</summary>
    Public Class HtmlDocumentExporterOptions
        Public Property EmbedImages As Boolean
        Public Property Encoding As Text.Encoding = Text.Encoding.UTF8
    End Class

End Namespace
