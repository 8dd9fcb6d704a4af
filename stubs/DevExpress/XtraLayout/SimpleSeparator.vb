' Stands in for the DevExpress type DevExpress.XtraLayout.SimpleSeparator (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>A separator line of a layout.</summary>
    Public Class SimpleSeparator
        Inherits BaseLayoutItem
    End Class

End Namespace
