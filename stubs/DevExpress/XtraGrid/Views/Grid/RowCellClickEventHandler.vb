' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.RowCellClickEventHandler (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Grid

    Public Delegate Sub RowCellClickEventHandler(sender As Object, e As RowCellClickEventArgs)

End Namespace
