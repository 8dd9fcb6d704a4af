' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.InitNewRowEventHandler (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Grid

    Public Delegate Sub InitNewRowEventHandler(sender As Object, e As InitNewRowEventArgs)

End Namespace
