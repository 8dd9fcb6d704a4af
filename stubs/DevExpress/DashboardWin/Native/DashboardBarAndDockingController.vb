' Stands in for the DevExpress type DevExpress.DashboardWin.Native.DashboardBarAndDockingController (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Native

    ''' <summary>Look settings of the dashboard designer's bars.</summary>
    Public Class DashboardBarAndDockingController
        Inherits DevExpress.XtraBars.BarAndDockingController

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace
