' Stands in for the DevExpress type DevExpress.XtraGrid.Views.WinExplorer.WinExplorerViewOptionsViewStyles (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.WinExplorer

    ''' <summary>Per-style settings of an explorer view (only the Content style's are kept).</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class WinExplorerViewOptionsViewStyles
        Public ReadOnly Property Content As New WinExplorerViewStyleOptions()
        Public ReadOnly Property Small As New WinExplorerViewStyleOptions()
        Public ReadOnly Property Medium As New WinExplorerViewStyleOptions()
        Public ReadOnly Property Large As New WinExplorerViewStyleOptions()
        Public ReadOnly Property List As New WinExplorerViewStyleOptions()
    End Class

End Namespace
