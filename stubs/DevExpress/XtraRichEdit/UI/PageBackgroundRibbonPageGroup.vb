' Stands in for the DevExpress type DevExpress.XtraRichEdit.UI.PageBackgroundRibbonPageGroup (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.UI

    ''' <summary>Ribbon page group of the rich text editor.</summary>
    Public Class PageBackgroundRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class

End Namespace
