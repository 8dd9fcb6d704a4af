' Stands in for the DevExpress type DevExpress.XtraScheduler.GanttView (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraScheduler

    ''' <summary>Settings of the Gantt view.</summary>
    Public Class GanttView
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property CellsAutoHeightOptions As New CellsAutoHeightOptions()
        Public Property Enabled As Boolean = True
    End Class

End Namespace
