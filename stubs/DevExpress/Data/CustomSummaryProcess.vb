' Stands in for the DevExpress type DevExpress.Data.CustomSummaryProcess (plain stand-in written from the program's calls).
Namespace DevExpress.Data

    Public Enum CustomSummaryProcess
        Start = 0
        Calculate = 1
        Finalize = 2
    End Enum

End Namespace
