' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonControlStyle (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    Public Enum RibbonControlStyle
        [Default] = 0
        Office2007 = 1
        Office2010 = 2
        Office2013 = 3
        MacOffice = 4
        TabletOffice = 5
        OfficeUniversal = 6
        Office2019 = 7
    End Enum

End Namespace
