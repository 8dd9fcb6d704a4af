' Stands in for the DevExpress type DevExpress.XtraLayout.TextAlignModeItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    Public Enum TextAlignModeItem
        UseParentOptions = 0
        AlignLocal = 1
        AutoSize = 2
        CustomSize = 3
    End Enum

End Namespace
