' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonSearchEditItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>The search box item of a ribbon (not shown by the stand-in).</summary>
    Public Class RibbonSearchEditItem
        Inherits BarEditItem
    End Class

End Namespace
