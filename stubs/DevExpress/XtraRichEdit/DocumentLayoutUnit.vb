' Stands in for the DevExpress type DevExpress.XtraRichEdit.DocumentLayoutUnit (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit

    Public Enum DocumentLayoutUnit
        [Document] = 0
        [Twip] = 1
        [Pixel] = 2
    End Enum

End Namespace
