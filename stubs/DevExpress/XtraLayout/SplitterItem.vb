' Stands in for the DevExpress type DevExpress.XtraLayout.SplitterItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>A splitter of a layout (fixed in the stand-in).</summary>
    Public Class SplitterItem
        Inherits BaseLayoutItem
    End Class

End Namespace
