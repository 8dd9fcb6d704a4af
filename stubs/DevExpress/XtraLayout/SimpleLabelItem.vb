' Stands in for the DevExpress type DevExpress.XtraLayout.SimpleLabelItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>A text line of a layout.</summary>
    Public Class SimpleLabelItem
        Inherits BaseLayoutItem
    End Class

End Namespace
