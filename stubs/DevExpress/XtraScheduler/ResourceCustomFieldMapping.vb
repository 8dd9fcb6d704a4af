' Stands in for the DevExpress type DevExpress.XtraScheduler.ResourceCustomFieldMapping (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    ''' <summary>An extra resource field read from a data member.</summary>
    Public Class ResourceCustomFieldMapping
        Public Sub New(name As String, member As String)
            Me.Name = name
            Me.Member = member
        End Sub

        Public Property Name As String
        Public Property Member As String
    End Class

End Namespace
