' Stands in for the DevExpress type DevExpress.XtraBars.BarBaseButtonItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>Base of check-style buttons.</summary>
    Public Class BarBaseButtonItem
        Inherits BarButtonItem
    End Class

End Namespace
