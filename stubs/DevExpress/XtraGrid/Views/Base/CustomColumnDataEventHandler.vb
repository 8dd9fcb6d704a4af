' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.CustomColumnDataEventHandler (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Base

    Public Delegate Sub CustomColumnDataEventHandler(sender As Object, e As CustomColumnDataEventArgs)

End Namespace
