' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    Public Enum RibbonPageGroupAlignment
        Near = 0
        Far = 1
    End Enum

End Namespace
