' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventHandler (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Base

    Public Delegate Sub FocusedColumnChangedEventHandler(sender As Object, e As FocusedColumnChangedEventArgs)

End Namespace
