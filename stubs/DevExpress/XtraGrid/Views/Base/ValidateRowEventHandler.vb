' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.ValidateRowEventHandler (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Views.Base

    Public Delegate Sub ValidateRowEventHandler(sender As Object, e As ValidateRowEventArgs)

End Namespace
