' Stands in for the DevExpress type DevExpress.XtraScheduler.UI.ResourcesTree (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler.UI

    ''' <summary>A tree of the scheduler's resources, over the storage's resource rows.</summary>
    Public Class ResourcesTree
        Inherits DevExpress.XtraTreeList.TreeList

        Private _scheduler As SchedulerControl

        Public Property SchedulerControl As SchedulerControl
            Get
                Return _scheduler
            End Get
            Set(value As SchedulerControl)
                _scheduler = value
                If value IsNot Nothing AndAlso value.Storage IsNot Nothing Then
                    KeyFieldName = value.Storage.Resources.Mappings.Id
                    ParentFieldName = value.Storage.Resources.Mappings.ParentId
                    DataSource = value.Storage.Resources.DataSource
                End If
            End Set
        End Property
    End Class

End Namespace
