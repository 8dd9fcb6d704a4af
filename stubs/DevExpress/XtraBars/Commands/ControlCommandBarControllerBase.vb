' Stands in for the DevExpress type DevExpress.XtraBars.Commands.ControlCommandBarControllerBase (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Commands

    ''' <summary>A command bar controller bound to a control.</summary>
    Public Class ControlCommandBarControllerBase(Of TControl As Class, TCommandId As Structure)
        Inherits CommandBarController

        Public Property Control As TControl
    End Class

End Namespace
