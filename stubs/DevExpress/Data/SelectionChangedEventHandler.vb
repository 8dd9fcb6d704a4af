' Stands in for the DevExpress type DevExpress.Data.SelectionChangedEventHandler (plain stand-in written from the program's calls).
Namespace DevExpress.Data

    Public Delegate Sub SelectionChangedEventHandler(sender As Object, e As SelectionChangedEventArgs)

End Namespace
