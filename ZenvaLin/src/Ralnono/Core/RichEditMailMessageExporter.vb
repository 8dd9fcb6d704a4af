Imports System.Net.Mail
Imports System.Net.Mime
Imports DevExpress.Office.Services
Imports DevExpress.Office.Utils
Imports DevExpress.XtraRichEdit

Namespace Ralnono.Core
    ''' <summary>
    ''' Met le contenu d'un RichEditControl (signature, corps du mail) dans un MailMessage, en corps HTML.
    ''' </summary>
    Public Class RichEditMailMessageExporter
        Implements IUriProvider

        Private ReadOnly m_control As RichEditControl
        Private ReadOnly m_message As MailMessage

        Public Sub New(control As RichEditControl, message As MailMessage)
            m_control = control
            m_message = message
        End Sub

        ''' <summary>
        ''' Ajoute au message une vue HTML du document et passe le message en HTML.
        ''' </summary>
        Public Sub Export()
            Dim html As String = m_control.Document.GetHtmlText(m_control.Document.Range, Me)
            Dim vue As AlternateView = AlternateView.CreateAlternateViewFromString(html, System.Text.Encoding.UTF8, MediaTypeNames.Text.Html)
            m_message.AlternateViews.Add(vue)
            m_message.IsBodyHtml = True
        End Sub

        Public Function CreateCssUri(rootUri As String, styleText As String, relativeUri As String) As String Implements IUriProvider.CreateCssUri
            Return String.Empty
        End Function

        Public Function CreateImageUri(rootUri As String, image As OfficeImage, relativeUri As String) As String Implements IUriProvider.CreateImageUri
            Return image.Uri
        End Function
    End Class
End Namespace
