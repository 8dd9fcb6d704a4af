' Stands in for the DevExpress type DevExpress.XtraNavBar.NavPaneOptions (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraNavBar

    ''' <summary>Navigation pane options.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class NavPaneOptions
        Public Property ExpandedWidth As Integer = 200
        Public Property ShowOverflowPanel As Boolean = True
        Public Property ShowExpandButton As Boolean = True
        Public Property NavPaneState As Integer
    End Class

End Namespace
