' Stands in for the DevExpress type DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.UI

    ''' <summary>Ribbon command item of the rich text editor (a plain bar button).</summary>
    Public Class SetParagraphHeadingLevelItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Public Property OutlineLevel As Integer
    End Class

End Namespace
