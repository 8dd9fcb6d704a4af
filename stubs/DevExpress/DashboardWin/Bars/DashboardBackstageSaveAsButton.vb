' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.DashboardBackstageSaveAsButton (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardWin.Bars

    ''' <summary>Backstage button to save the dashboard under a new name in the designer given as ServiceProvider.</summary>
    Public Class DashboardBackstageSaveAsButton
        Inherits DevExpress.XtraBars.Ribbon.BackstageViewButtonItem

        Public Property ServiceProvider As Object

        Protected Overrides Sub OnItemClick()
            MyBase.OnItemClick()
            Dim designer = TryCast(ServiceProvider, DashboardDesigner)
            If designer IsNot Nothing Then designer.ShowSaveDialog(True)
        End Sub
    End Class

End Namespace
