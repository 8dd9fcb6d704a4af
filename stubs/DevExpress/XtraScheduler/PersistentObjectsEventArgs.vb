' Stands in for the DevExpress type DevExpress.XtraScheduler.PersistentObjectsEventArgs (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    ''' <summary>The appointments or resources a storage change concerns (their source rows).</summary>
    Public Class PersistentObjectsEventArgs
        Inherits EventArgs

        Public Sub New(objects As IList)
            Me.Objects = objects
        End Sub

        Public ReadOnly Property Objects As IList
    End Class

End Namespace
