' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.RowCellStyleEventHandler (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Grid

    Public Delegate Sub RowCellStyleEventHandler(sender As Object, e As RowCellStyleEventArgs)

End Namespace
