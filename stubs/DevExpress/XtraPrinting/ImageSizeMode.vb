' Stands in for the DevExpress type DevExpress.XtraPrinting.ImageSizeMode (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    Public Enum ImageSizeMode
        [Normal] = 0
        [StretchImage] = 1
        [AutoSize] = 2
        [CenterImage] = 3
        [ZoomImage] = 4
        [Squeeze] = 5
        [Cover] = 6
        [Tile] = 7
    End Enum

End Namespace
