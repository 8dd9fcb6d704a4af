' Stands in for the DevExpress type DevExpress.XtraScheduler.TimeRulerCollection (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    ''' <summary>The time rulers of a day view.</summary>
    Public Class TimeRulerCollection
        Inherits System.Collections.ObjectModel.Collection(Of TimeRuler)
    End Class

End Namespace
