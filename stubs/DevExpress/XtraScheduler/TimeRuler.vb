' Stands in for the DevExpress type DevExpress.XtraScheduler.TimeRuler (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    ''' <summary>A time scale shown beside a day view.</summary>
    Public Class TimeRuler
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public Property TimeZoneId As String = ""
    End Class

End Namespace
