' Stands in for the DevExpress type DevExpress.XtraRichEdit.API.Native.DocumentRange (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.API.Native

    ''' <summary>A range of a document; the stand-in's ranges are the whole document.</summary>
    Public Class DocumentRange
        Friend Sub New(document As Document)
            Me.Document = document
        End Sub

        Friend ReadOnly Property Document As Document
    End Class

End Namespace
