' Stands in for the DevExpress type DevExpress.XtraScheduler.FirstDayOfWeek (plain stand-in written from the program's calls).
Namespace DevExpress.XtraScheduler

    Public Enum FirstDayOfWeek
        [Sunday] = 0
        [Monday] = 1
        [Tuesday] = 2
        [Wednesday] = 3
        [Thursday] = 4
        [Friday] = 5
        [Saturday] = 6
        [SystemSettings] = 7
    End Enum

End Namespace
