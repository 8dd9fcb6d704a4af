' Stands in for the DevExpress type DevExpress.XtraRichEdit.UI.HomeRibbonPage (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.UI

    ''' <summary>Ribbon page of the rich text editor.</summary>
    Public Class HomeRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

End Namespace
