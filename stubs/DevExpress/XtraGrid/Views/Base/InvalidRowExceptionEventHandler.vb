' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventHandler (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Base

    Public Delegate Sub InvalidRowExceptionEventHandler(sender As Object, e As InvalidRowExceptionEventArgs)

End Namespace
