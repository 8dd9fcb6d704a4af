' Stands in for the DevExpress type DevExpress.XtraRichEdit.DocumentFormat (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit

    Public Enum DocumentFormat
        [Undefined] = 0
        [PlainText] = 1
        [Rtf] = 2
        [Html] = 3
        [OpenXml] = 4
        [Doc] = 5
        [Mht] = 6
    End Enum

End Namespace
