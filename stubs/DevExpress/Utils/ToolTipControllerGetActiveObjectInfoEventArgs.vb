' Stands in for the DevExpress type DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>Arguments of ToolTipController.GetActiveObjectInfo.</summary>
    Public Class ToolTipControllerGetActiveObjectInfoEventArgs
        Inherits EventArgs

        Public Sub New(control As Control, [object] As Object, info As ToolTipControlInfo, controlMousePosition As Point)
            SelectedControl = control : SelectedObject = [object] : Me.Info = info : Me.ControlMousePosition = controlMousePosition
        End Sub

        Public ReadOnly Property SelectedControl As Control
        Public ReadOnly Property SelectedObject As Object
        Public Property Info As ToolTipControlInfo
        Public ReadOnly Property ControlMousePosition As Point
    End Class

End Namespace
