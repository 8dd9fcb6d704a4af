' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventHandler (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Base

    Public Delegate Sub CustomColumnDisplayTextEventHandler(sender As Object, e As CustomColumnDisplayTextEventArgs)

End Namespace
