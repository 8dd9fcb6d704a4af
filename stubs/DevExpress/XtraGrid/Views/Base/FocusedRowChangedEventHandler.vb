' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventHandler (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Base

    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

End Namespace
