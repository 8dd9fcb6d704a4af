' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonPageGroupItemLinkCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>Links of a ribbon group.</summary>
    Public Class RibbonPageGroupItemLinkCollection
        Inherits BarItemLinkCollection
    End Class

End Namespace
