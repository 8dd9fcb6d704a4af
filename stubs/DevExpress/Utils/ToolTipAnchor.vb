' Stands in for the DevExpress type DevExpress.Utils.ToolTipAnchor (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Enum ToolTipAnchor
        [Default] = 0
        Cursor = 1
        [Object] = 2
    End Enum

End Namespace
