' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonExpandCollapseItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>The expand/collapse button of a ribbon (not shown by the stand-in).</summary>
    Public Class RibbonExpandCollapseItem
        Inherits BarButtonItem
    End Class

End Namespace
