' Stands in for the DevExpress type DevExpress.XtraReports.UI.ReportPrintOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>Print options of a report: how many detail bands print when it has no data source.</summary>
    Public Class ReportPrintOptions
        Public Property DetailCountOnEmptyDataSource As Integer = 1
        Public Property DetailCount As Integer
        Public Property PrintOnEmptyDataSource As Boolean = True
    End Class

End Namespace
