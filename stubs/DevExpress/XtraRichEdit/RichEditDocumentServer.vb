' Stands in for the DevExpress type DevExpress.XtraRichEdit.RichEditDocumentServer (plain stand-in written from the program's calls).
Imports DevExpress.XtraRichEdit.API.Native

Namespace DevExpress.XtraRichEdit

    ''' <summary>A rich text document without a window: HTML in, text and HTML out.</summary>
    Public Class RichEditDocumentServer
        Implements IDisposable

        Private ReadOnly _content As New RichTextContent()
        Private _text As String = ""
        Private _document As Document

        Public Sub New()
        End Sub

        Public ReadOnly Property Document As Document
            Get
                If _document Is Nothing Then _document = New Document(Function() _text, Function() HtmlText, Function() Enumerable.Empty(Of DevExpress.Office.Services.IUriProvider)())
                Return _document
            End Get
        End Property

        Public Property HtmlText As String
            Get
                ' While the text is unchanged this stub gives back the HTML last set, unlike
                ' DevExpress, which builds fresh HTML from its document model.
                Return _content.GetHtml(_text)
            End Get
            Set(value As String)
                _content.SetHtml(value)
                _text = _content.PlainOfHtml
            End Set
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _content.Clear()
                _text = If(value, "")
            End Set
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
