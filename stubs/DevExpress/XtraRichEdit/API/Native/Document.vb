' Stands in for the DevExpress type DevExpress.XtraRichEdit.API.Native.Document (plain stand-in written from the program's calls).
Imports DevExpress.Office.Services
Imports DevExpress.XtraRichEdit.Export

Namespace DevExpress.XtraRichEdit.API.Native

    ''' <summary>The document of a rich text control or server: its text and its HTML.</summary>
    Public Class Document
        Private ReadOnly _getPlain As Func(Of String)
        Private ReadOnly _getHtml As Func(Of String)
        Private ReadOnly _providers As Func(Of IEnumerable(Of IUriProvider))

        Friend Sub New(getPlain As Func(Of String), getHtml As Func(Of String), providers As Func(Of IEnumerable(Of IUriProvider)))
            _getPlain = getPlain
            _getHtml = getHtml
            _providers = providers
        End Sub

        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(Me)
            End Get
        End Property

        Public ReadOnly Property Text As String
            Get
                Return _getPlain()
            End Get
        End Property

        Public Function GetText(range As DocumentRange) As String
            Return _getPlain()
        End Function

        Public Function GetText(range As DocumentRange, options As PlainTextDocumentExporterOptions) As String
            Return _getPlain()
        End Function

        Public Function GetHtmlText(range As DocumentRange, provider As IUriProvider) As String
            Return GetHtmlText(range, provider, New HtmlDocumentExporterOptions())
        End Function

        ''' <summary>The document as HTML, image addresses given by the provider (else by the registered ones).</summary>
        Public Function GetHtmlText(range As DocumentRange, provider As IUriProvider, options As HtmlDocumentExporterOptions) As String
            Dim html = _getHtml()
            If provider IsNot Nothing Then Return RichTextContent.ApplyUriProvider(html, provider)
            For Each p In _providers()
                html = RichTextContent.ApplyUriProvider(html, p)
            Next
            Return html
        End Function
    End Class

End Namespace
