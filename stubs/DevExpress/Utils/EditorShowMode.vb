' Stands in for the DevExpress type DevExpress.Utils.EditorShowMode (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Enum EditorShowMode
        [Default] = 0
        MouseDown = 1
        MouseUp = 2
        Click = 3
        MouseDownFocused = 4
    End Enum

End Namespace
