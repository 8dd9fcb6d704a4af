' Stands in for the DevExpress type DevExpress.XtraRichEdit.Export.PlainTextDocumentExporterOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.Export

    ''' <summary>Options of a plain text export.</summary>
    Public Class PlainTextDocumentExporterOptions
        Public Property ExportBulletsAndNumbering As Boolean = True
        Public Property Encoding As Text.Encoding = Text.Encoding.UTF8
    End Class

End Namespace
