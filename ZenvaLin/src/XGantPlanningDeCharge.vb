' Persists scheduler edits right away by committing the unit of work whenever the scheduler
' storage reports changed appointments.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraScheduler
Public Class XGantPlanningDeCharge

    Private Sub CommitTask()
        Me.UnitOfWork1.CommitChanges()
    End Sub

    ''' <summary>
    ''' Each appointment change event triggers its own commit.
    ''' </summary>
    Private Sub SchedulerStorage1_AppointmentsChanged(sender As Object, e As PersistentObjectsEventArgs) Handles SchedulerStorage1.AppointmentsChanged
        Me.CommitTask()
    End Sub
End Class
