' Stands in for the DevExpress type DevExpress.XtraPrinting.TextExportMode (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    Public Enum TextExportMode
        [Value] = 0
        [Text] = 1
    End Enum

End Namespace
