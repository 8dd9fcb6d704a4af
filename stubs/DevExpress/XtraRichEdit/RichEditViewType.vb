' Stands in for the DevExpress type DevExpress.XtraRichEdit.RichEditViewType (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit

    Public Enum RichEditViewType
        [Simple] = 0
        [Draft] = 1
        [PrintLayout] = 2
    End Enum

End Namespace
