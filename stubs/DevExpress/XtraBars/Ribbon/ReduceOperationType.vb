' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.ReduceOperationType (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    Public Enum ReduceOperationType
        LargeButtons = 0
        SmallButtonsWithText = 1
        ButtonGroups = 2
        Gallery = 3
        CollapseGroup = 4
    End Enum

End Namespace
