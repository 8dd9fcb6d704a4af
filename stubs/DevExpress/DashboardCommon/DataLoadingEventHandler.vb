' Stands in for the DevExpress type DevExpress.DashboardCommon.DataLoadingEventHandler (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardCommon

    Public Delegate Sub DataLoadingEventHandler(sender As Object, e As DataLoadingEventArgs)

End Namespace
