' Stands in for the DevExpress type DevExpress.Data.CustomSummaryEventHandler (plain stand-in written from the program's calls).
Namespace DevExpress.Data

    Public Delegate Sub CustomSummaryEventHandler(sender As Object, e As CustomSummaryEventArgs)

End Namespace
