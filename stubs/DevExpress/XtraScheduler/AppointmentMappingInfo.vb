' Stands in for the DevExpress type DevExpress.XtraScheduler.AppointmentMappingInfo (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    ''' <summary>Which data members hold an appointment's fields. "member!Key" reads the key of a referenced object.</summary>
    Public Class AppointmentMappingInfo
        Public Property AppointmentId As String = ""
        Public Property Subject As String = ""
        Public Property Description As String = ""
        Public Property Start As String = ""
        Public Property [End] As String = ""
        Public Property Label As String = ""
        Public Property Status As String = ""
        Public Property Location As String = ""
        Public Property AllDay As String = ""
        Public Property PercentComplete As String = ""
        Public Property ResourceId As String = ""
        Public Property Type As String = ""
    End Class

End Namespace
