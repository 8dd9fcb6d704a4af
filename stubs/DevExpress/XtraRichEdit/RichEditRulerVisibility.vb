' Stands in for the DevExpress type DevExpress.XtraRichEdit.RichEditRulerVisibility (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit

    Public Enum RichEditRulerVisibility
        [Auto] = 0
        [Visible] = 1
        [Hidden] = 2
    End Enum

End Namespace
