' Stands in for the DevExpress type DevExpress.XtraScheduler.UI.SchedulerBarController (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Links the scheduler's bar items to the scheduler.</summary>
    Public Class SchedulerBarController
        Inherits DevExpress.XtraBars.Commands.ControlCommandBarControllerBase(Of SchedulerControl, Integer)

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class

End Namespace
