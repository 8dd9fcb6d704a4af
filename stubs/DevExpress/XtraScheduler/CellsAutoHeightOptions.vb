' Stands in for the DevExpress type DevExpress.XtraScheduler.CellsAutoHeightOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    ''' <summary>Whether view cells grow with their appointments.</summary>
    Public Class CellsAutoHeightOptions
        Public Property Enabled As Boolean
        Public Property MinHeight As Integer
    End Class

End Namespace
