' Stands in for the DevExpress type DevExpress.XtraScheduler.DayView (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraScheduler

    ''' <summary>Settings of the day view.</summary>
    Public Class DayView
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property TimeRulers As New TimeRulerCollection()
        Public Property Enabled As Boolean = True
    End Class

End Namespace
