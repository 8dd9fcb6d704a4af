' Stands in for the DevExpress type DevExpress.XtraRichEdit.RichEditControl (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports DevExpress.Office.Services
Imports DevExpress.XtraRichEdit.API.Native

Namespace DevExpress.XtraRichEdit

    ''' <summary>
    ''' A rich text editor on a RichTextBox. Text is the plain text; HtmlText gives back the HTML
    ''' that was set while the text is unchanged, else HTML built from the edited text.
    ''' </summary>
    Public Class RichEditControl
        Inherits System.Windows.Forms.RichTextBox

        Private ReadOnly _content As New RichTextContent()
        Private ReadOnly _uriService As New UriProviderService()
        Private _document As Document

        Public Sub New()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Options As New RichEditControlOptions()
        Public Property ActiveViewType As RichEditViewType = RichEditViewType.PrintLayout
        Public Property LayoutUnit As DocumentLayoutUnit = DocumentLayoutUnit.Document
        Public Property Unit As DevExpress.Office.DocumentUnit = DevExpress.Office.DocumentUnit.Document
        Public Property MenuManager As Object

        Public Event ContentChanged As EventHandler

        Public ReadOnly Property Document As Document
            Get
                If _document Is Nothing Then _document = New Document(Function() MyBase.Text, Function() HtmlText, Function() _uriService.Providers)
                Return _document
            End Get
        End Property

        Public Property HtmlText As String
            Get
                Return _content.GetHtml(MyBase.Text)
            End Get
            Set(value As String)
                _content.SetHtml(value)
                MyBase.Text = _content.PlainOfHtml
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                _content.Clear()
                MyBase.Text = value
            End Set
        End Property

        Public Overloads Function GetService(Of T)() As T
            If GetType(T) Is GetType(IUriProviderService) Then Return CType(CObj(_uriService), T)
            Return CType(GetService(GetType(T)), T)
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ContentChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
