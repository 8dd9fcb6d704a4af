' Stands in for the DevExpress type DevExpress.XtraLayout.BaseLayoutItemOptionsToolTip (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>Tooltip of a layout item's caption.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class BaseLayoutItemOptionsToolTip
        Public Property ToolTip As String
        Public Property ToolTipTitle As String
        Public Property ToolTipIconType As DevExpress.Utils.ToolTipIconType
    End Class

End Namespace
