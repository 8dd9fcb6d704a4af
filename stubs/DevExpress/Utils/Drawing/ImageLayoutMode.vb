' Stands in for the DevExpress type DevExpress.Utils.Drawing.ImageLayoutMode (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils.Drawing

    Public Enum ImageLayoutMode
        [Default] = 0
        MiddleCenter = 1
        TopLeft = 2
        Stretch = 3
        ZoomInside = 4
        ZoomOutside = 5
        Squeeze = 6
    End Enum

End Namespace
