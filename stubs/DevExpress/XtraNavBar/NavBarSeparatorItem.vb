' Stands in for the DevExpress type DevExpress.XtraNavBar.NavBarSeparatorItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraNavBar

    ''' <summary>A separator line between navigation bar links.</summary>
    Public Class NavBarSeparatorItem
        Inherits NavBarItem
    End Class

End Namespace
