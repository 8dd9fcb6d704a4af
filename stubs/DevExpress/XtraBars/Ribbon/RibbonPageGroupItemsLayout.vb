' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonPageGroupItemsLayout (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    Public Enum RibbonPageGroupItemsLayout
        [Default] = 0
        OneRow = 1
        TwoRows = 2
        ThreeRows = 3
    End Enum

End Namespace
