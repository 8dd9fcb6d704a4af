' Stands in for the DevExpress type DevExpress.XtraReports.UI.ReportPrintTool (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>Prints or previews a report's pages.</summary>
    Public Class ReportPrintTool
        Implements IDisposable

        Private ReadOnly _report As XtraReport

        Public Sub New(report As XtraReport)
            Me.New(report, True)
        End Sub

        Public Sub New(report As XtraReport, createDocument As Boolean)
            _report = report
            If createDocument Then report.CreateDocument()
        End Sub

        Public ReadOnly Property Report As XtraReport
            Get
                Return _report
            End Get
        End Property

        ''' <summary>Asks for the printer in a print dialog, then prints.</summary>
        Public Function PrintDialog() As Boolean?
            Return _report.PrintDialog()
        End Function

        Public Sub Print()
            _report.Print()
        End Sub

        Public Sub Print(printerName As String)
            _report.Print(printerName)
        End Sub

        Public Sub ShowPreview()
            _report.ShowPreview()
        End Sub

        Public Sub ShowPreviewDialog()
            _report.ShowPreviewDialog()
        End Sub

        Public Sub ShowRibbonPreview()
            _report.ShowRibbonPreview()
        End Sub

        Public Sub ShowRibbonPreviewDialog()
            _report.ShowPreviewDialog()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
