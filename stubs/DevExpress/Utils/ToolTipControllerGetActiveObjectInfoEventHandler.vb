' Stands in for the DevExpress type DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventHandler (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Delegate Sub ToolTipControllerGetActiveObjectInfoEventHandler(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs)

End Namespace
