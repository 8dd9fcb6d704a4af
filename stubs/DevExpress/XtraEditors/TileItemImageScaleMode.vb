' Stands in for the DevExpress type DevExpress.XtraEditors.TileItemImageScaleMode (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    Public Enum TileItemImageScaleMode
        [Default] = 0
        NoScale = 1
        Stretch = 2
        ZoomInside = 3
        ZoomOutside = 4
        Squeeze = 5
        ZoomWithinElement = 6
    End Enum

End Namespace
