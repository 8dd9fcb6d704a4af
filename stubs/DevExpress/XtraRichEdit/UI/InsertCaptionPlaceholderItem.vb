' Stands in for the DevExpress type DevExpress.XtraRichEdit.UI.InsertCaptionPlaceholderItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.UI

    ''' <summary>Ribbon drop-down command item of the rich text editor (a plain sub-menu item).</summary>
    Public Class InsertCaptionPlaceholderItem
        Inherits DevExpress.XtraBars.BarSubItem
    End Class

End Namespace
