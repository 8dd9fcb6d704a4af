' Stands in for the DevExpress type DevExpress.XtraScheduler.SchedulerViewRepository (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraScheduler

    ''' <summary>The views of a scheduler.</summary>
    Public Class SchedulerViewRepository
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DayView As New DayView()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property WorkWeekView As New WorkWeekView()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property GanttView As New GanttView()
    End Class

End Namespace
