' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.DashboardBackstageNewButton (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Bars

    ''' <summary>Backstage button to start a new dashboard in the designer given as ServiceProvider.</summary>
    Public Class DashboardBackstageNewButton
        Inherits DevExpress.XtraBars.Ribbon.BackstageViewButtonItem

        Public Property ServiceProvider As Object

        Protected Overrides Sub OnItemClick()
            MyBase.OnItemClick()
            Dim designer = TryCast(ServiceProvider, DashboardDesigner)
            If designer IsNot Nothing Then designer.CreateDashboard()
        End Sub
    End Class

End Namespace
