' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.DashboardBarController (plain stand-in written from the program's calls).
Imports DevExpress.DashboardWin.Commands

Namespace DevExpress.DashboardWin.Bars

    ''' <summary>Links the dashboard designer's bar items to the designer.</summary>
    Public Class DashboardBarController
        Inherits DevExpress.XtraBars.Commands.ControlCommandBarControllerBase(Of DashboardDesigner, DashboardCommandId)

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class

End Namespace
