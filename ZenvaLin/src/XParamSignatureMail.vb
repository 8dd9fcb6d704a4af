' Lets the user edit an HTML mail signature in a rich-text editor and hands the result back
' through m_signature. The caller fills m_signature before the form loads, and Load sets the
' editor up for HTML and shows that text. Each content change re-exports the document to HTML into
' sText. Validating copies sText into m_signature, while closing leaves m_signature as it was.
Imports ZenvaLin.Ralnono.cls_Utils
Imports DevExpress.XtraRichEdit.Export

Partial Public Class XParamSignatureMail
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents RichEditControl1 As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents FloatingObjectSendBehindTextItem1 As DevExpress.XtraRichEdit.UI.FloatingObjectSendBehindTextItem
    Friend WithEvents HomeRibbonPage1 As DevExpress.XtraRichEdit.UI.HomeRibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FontRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.FontRibbonPageGroup
    Friend WithEvents ParagraphRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.ParagraphRibbonPageGroup
    Friend WithEvents RichEditBarController1 As DevExpress.XtraRichEdit.UI.RichEditBarController
    Friend WithEvents ToggleFontBoldItem1 As DevExpress.XtraRichEdit.UI.ToggleFontBoldItem
    Friend WithEvents ClearFormattingItem1 As DevExpress.XtraRichEdit.UI.ClearFormattingItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork

    ''' <summary>
    ''' Serves as both input and output: it is read on Load and overwritten only by the validate
    ''' button.
    ''' </summary>
    Public m_signature As String
    Private sText As String

    Private Sub XParamSignatureMail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(Me.RibbonControl1, UnitOfWork1)

        ' The custom provider is registered only when the control offers the URI provider service;
        ' otherwise the step is skipped.
        Dim service As DevExpress.Office.Services.IUriProviderService = RichEditControl1.GetService(Of DevExpress.Office.Services.IUriProviderService)()
        If (service IsNot Nothing) Then
            service.RegisterProvider(New Ralnono.Core.CustomUriProvider())
        End If

        ' Both the current and the default save formats are HTML, so saving from the editor
        ' produces HTML.
        RichEditControl1.Options.DocumentSaveOptions.CurrentFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
        RichEditControl1.Options.DocumentSaveOptions.DefaultFormat = DevExpress.XtraRichEdit.DocumentFormat.Html

        RichEditControl1.HtmlText = m_signature

    End Sub

    Private Sub BarBtnValider_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        ' Empty plain text yields Nothing rather than leftover HTML markup.
        If String.IsNullOrEmpty(RichEditControl1.Text) Then
            m_signature = Nothing
        Else
            m_signature = sText
        End If
        Me.Close()
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    Private Sub RichEditControl1_ContentChanged(sender As Object, e As EventArgs) Handles RichEditControl1.ContentChanged
        ReloadHtml()
    End Sub

    Private Sub ReloadHtml()
        Dim options As HtmlDocumentExporterOptions = New HtmlDocumentExporterOptions()
        ' Images are not embedded as data in the exported HTML; CustomUriProvider supplies their
        ' references instead.
        options.EmbedImages = False
        sText = RichEditControl1.Document.GetHtmlText(RichEditControl1.Document.Range, New Ralnono.Core.CustomUriProvider(), options)
    End Sub

End Class
