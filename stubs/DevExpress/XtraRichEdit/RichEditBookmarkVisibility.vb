' Stands in for the DevExpress type DevExpress.XtraRichEdit.RichEditBookmarkVisibility (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit

    Public Enum RichEditBookmarkVisibility
        [Auto] = 0
        [Visible] = 1
        [Hidden] = 2
    End Enum

End Namespace
