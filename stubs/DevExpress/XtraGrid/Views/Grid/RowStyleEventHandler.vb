' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.RowStyleEventHandler (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Grid

    Public Delegate Sub RowStyleEventHandler(sender As Object, e As RowStyleEventArgs)

End Namespace
