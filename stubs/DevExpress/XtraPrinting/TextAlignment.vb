' Stands in for the DevExpress type DevExpress.XtraPrinting.TextAlignment (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    Public Enum TextAlignment
        [TopLeft] = 0
        [TopCenter] = 1
        [TopRight] = 2
        [MiddleLeft] = 3
        [MiddleCenter] = 4
        [MiddleRight] = 5
        [BottomLeft] = 6
        [BottomCenter] = 7
        [BottomRight] = 8
        [TopJustify] = 9
        [MiddleJustify] = 10
        [BottomJustify] = 11
    End Enum

End Namespace
