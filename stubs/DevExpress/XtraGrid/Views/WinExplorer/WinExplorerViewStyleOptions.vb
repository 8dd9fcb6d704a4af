' Stands in for the DevExpress type DevExpress.XtraGrid.Views.WinExplorer.WinExplorerViewStyleOptions (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.WinExplorer

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class WinExplorerViewStyleOptions
        Public Property ItemWidth As Integer
        Public Property ItemHeight As Integer
    End Class

End Namespace
