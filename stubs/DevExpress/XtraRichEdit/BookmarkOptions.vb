' Stands in for the DevExpress type DevExpress.XtraRichEdit.BookmarkOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit

    ''' <summary>Whether the control shows this element.</summary>
    Public Class BookmarkOptions
        Public Property Visibility As RichEditBookmarkVisibility = RichEditBookmarkVisibility.Auto
    End Class

End Namespace
