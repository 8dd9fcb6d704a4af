' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.CellValueChangedEventHandler (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Base

    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

End Namespace
