' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRSummary (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>Makes a label print an aggregate of its bound field over the group, page or report.</summary>
    Public Class XRSummary
        Public Sub New()
        End Sub

        Public Sub New(running As SummaryRunning, func As SummaryFunc, formatString As String)
            Me.Running = running
            Me.Func = func
            Me.FormatString = formatString
        End Sub

        Public Property Running As SummaryRunning = SummaryRunning.None
        Public Property Func As SummaryFunc = SummaryFunc.Sum
        Public Property FormatString As String = ""
        Public Property IgnoreNullValues As Boolean
    End Class

End Namespace
