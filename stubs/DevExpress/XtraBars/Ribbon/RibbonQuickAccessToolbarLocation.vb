' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    Public Enum RibbonQuickAccessToolbarLocation
        [Default] = 0
        Above = 1
        Below = 2
        Hidden = 3
    End Enum

End Namespace
