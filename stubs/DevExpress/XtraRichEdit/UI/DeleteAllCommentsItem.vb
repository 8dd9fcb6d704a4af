' Stands in for the DevExpress type DevExpress.XtraRichEdit.UI.DeleteAllCommentsItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.UI

    ''' <summary>Ribbon command item of the rich text editor (a plain bar button).</summary>
    Public Class DeleteAllCommentsItem
        Inherits DevExpress.XtraBars.BarButtonItem
    End Class

End Namespace
