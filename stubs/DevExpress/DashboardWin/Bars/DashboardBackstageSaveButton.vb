' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.DashboardBackstageSaveButton (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Bars

    ''' <summary>Backstage button to save the dashboard in the designer given as ServiceProvider.</summary>
    Public Class DashboardBackstageSaveButton
        Inherits DevExpress.XtraBars.Ribbon.BackstageViewButtonItem

        Public Property ServiceProvider As Object

        Protected Overrides Sub OnItemClick()
            MyBase.OnItemClick()
            Dim designer = TryCast(ServiceProvider, DashboardDesigner)
            If designer IsNot Nothing Then designer.ShowSaveDialog(False)
        End Sub
    End Class

End Namespace
