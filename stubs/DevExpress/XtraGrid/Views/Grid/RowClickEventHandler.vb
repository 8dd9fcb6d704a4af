' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.RowClickEventHandler (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Grid

    Public Delegate Sub RowClickEventHandler(sender As Object, e As RowClickEventArgs)

End Namespace
