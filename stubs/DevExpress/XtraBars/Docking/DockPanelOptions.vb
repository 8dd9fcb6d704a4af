' Stands in for the DevExpress type DevExpress.XtraBars.Docking.DockPanelOptions (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Docking

    ''' <summary>Options of a dock panel.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class DockPanelOptions
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowAutoHideButton As Boolean = True
        Public Property ShowMaximizeButton As Boolean
        Public Property AllowFloating As Boolean = True
    End Class

End Namespace
