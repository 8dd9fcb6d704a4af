' Stands in for the DevExpress type DevExpress.DataAccess.DocumentLoadingBehavior (plain stand-in written from the program's calls).
Namespace DevExpress.DataAccess

    Public Enum DocumentLoadingBehavior
        [Default] = 0
        [LoadAsIs] = 1
        [LoadAsNewDashboard] = 2
    End Enum

End Namespace
