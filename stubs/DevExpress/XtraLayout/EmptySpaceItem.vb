' Stands in for the DevExpress type DevExpress.XtraLayout.EmptySpaceItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>Empty space of a layout.</summary>
    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

End Namespace
