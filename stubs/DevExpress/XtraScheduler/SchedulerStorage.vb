' Stands in for the DevExpress type DevExpress.XtraScheduler.SchedulerStorage (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraScheduler

    ''' <summary>Appointments, resources and dependencies of a scheduler, each over its data source.</summary>
    Public Class SchedulerStorage
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appointments As New AppointmentStorage()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Resources As New ResourceStorage()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppointmentDependencies As New AppointmentDependencyStorage()
        Public Property EnableReminders As Boolean = True

        Public Event AppointmentsChanged As PersistentObjectsEventHandler

        ''' <summary>Tells the storage that appointment rows were changed, so its listeners save them.</summary>
        Public Sub RaiseAppointmentsChanged(objects As IList)
            RaiseEvent AppointmentsChanged(Me, New PersistentObjectsEventArgs(objects))
        End Sub

        ''' <summary>A value of a row at a mapped member; "member!Key" gives the key of the referenced object.</summary>
        Friend Function MappedValue(row As Object, member As String) As Object
            If String.IsNullOrEmpty(member) Then Return Nothing
            Dim isKey = member.EndsWith("!Key", StringComparison.OrdinalIgnoreCase) OrElse member.EndsWith("!", StringComparison.Ordinal)
            Dim path = member.Split("!"c)(0)
            Dim v = DevExpress.XtraReports.UI.ReportDataHelper.GetValue(row, path)
            If isKey AndAlso v IsNot Nothing AndAlso Not v.GetType().IsPrimitive AndAlso Not TypeOf v Is String AndAlso Not TypeOf v Is Decimal Then
                Dim idMember = Resources.Mappings.Id
                If Not String.IsNullOrEmpty(idMember) Then v = DevExpress.XtraReports.UI.ReportDataHelper.GetValue(v, idMember)
            End If
            Return v
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
