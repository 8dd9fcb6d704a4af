' Stands in for the DevExpress type DevExpress.XtraPivotGrid.PivotGroupInterval (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPivotGrid

    Public Enum PivotGroupInterval
        [Default] = 0
        [Date] = 1
        DateDay = 2
        DateDayOfWeek = 3
        DateDayOfYear = 4
        DateWeekOfMonth = 5
        DateWeekOfYear = 6
        DateMonth = 7
        DateQuarter = 8
        DateYear = 9
        YearAge = 10
        MonthAge = 11
        WeekAge = 12
        DayAge = 13
        Alphabetical = 14
        Numeric = 15
        Hour = 16
        Custom = 17
        Minute = 18
        Second = 19
        DateMonthYear = 20
        DateQuarterYear = 21
        DateHour = 22
        DateHourMinute = 23
        DateHourMinuteSecond = 24
    End Enum

End Namespace
