' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.RowObjectEventHandler (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Base

    Public Delegate Sub RowObjectEventHandler(sender As Object, e As RowObjectEventArgs)

End Namespace
