' Stands in for the DevExpress type DevExpress.XtraBars.BarButtonGroup (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>A row of buttons shown together.</summary>
    Public Class BarButtonGroup
        Inherits BarLinkContainerItem

        Public Property ButtonGroupsLayout As Integer
    End Class

End Namespace
