' Stands in for the DevExpress type DevExpress.XtraGrid.Views.WinExplorer.WinExplorerViewOptionsView (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.WinExplorer

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class WinExplorerViewOptionsView
        Public Property Style As WinExplorerViewStyle = WinExplorerViewStyle.Default
        Public Property ShowCheckBoxes As Boolean
        Public Property ShowExpandCollapseButtons As Boolean
    End Class

End Namespace
