' Stands in for the DevExpress type DevExpress.XtraLayout.TextAlignMode (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    Public Enum TextAlignMode
        AlignInLayoutControl = 0
        AlignInGroups = 1
        AlignInGroupsRecursive = 2
        AutoSize = 3
        CustomSize = 4
    End Enum

End Namespace
