' Stands in for the DevExpress type DevExpress.XtraScheduler.PersistentObjectsEventHandler (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    Public Delegate Sub PersistentObjectsEventHandler(sender As Object, e As PersistentObjectsEventArgs)

End Namespace
