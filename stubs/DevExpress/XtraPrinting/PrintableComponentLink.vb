' Stands in for the DevExpress type DevExpress.XtraPrinting.PrintableComponentLink (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraPrinting

    ''' <summary>
    ''' Prints a control: the lines it gives as an IPrintable, or else the rows of its DataSource,
    ''' one line per row with the columns separated.
    ''' </summary>
    Public Class PrintableComponentLink
        Inherits Component

        Private _ps As PrintingSystemBase

        Public Sub New()
        End Sub

        Public Sub New(ps As PrintingSystemBase)
            PrintingSystemBase = ps
        End Sub

        Public Property Component As Object
        Public Property Landscape As Boolean
        Public Property PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.A4
        Public Property Margins As New System.Drawing.Printing.Margins(100, 100, 100, 100)

        Public Property PrintingSystemBase As PrintingSystemBase
            Get
                If _ps Is Nothing Then _ps = New PrintingSystem()
                Return _ps
            End Get
            Set(value As PrintingSystemBase)
                _ps = value
            End Set
        End Property

        Public ReadOnly Property PrintingSystem As PrintingSystemBase
            Get
                Return PrintingSystemBase
            End Get
        End Property

        ''' <summary>Builds the text pages of the component into the printing system.</summary>
        Public Sub CreateDocument()
            Dim lines As IList(Of String)
            If TypeOf Component Is IPrintable Then
                lines = DirectCast(Component, IPrintable).GetPrintLines()
            Else
                lines = LinesOfDataSource(Component)
            End If
            Dim width = If(Landscape, 150, 100)
            Dim perPage = If(Landscape, 45, 68)
            Dim ps = PrintingSystemBase
            ps.Pages.Clear()
            Dim page As Page = Nothing
            For Each line In lines
                If page Is Nothing OrElse page.Lines.Count >= perPage Then
                    page = New Page() With {.Landscape = Landscape, .Width = width}
                    ps.Pages.Add(page)
                End If
                page.Lines.Add(line)
            Next
            If ps.Pages.Count = 0 Then ps.Pages.Add(New Page() With {.Landscape = Landscape, .Width = width})
        End Sub

        Private Shared Function LinesOfDataSource(component As Object) As IList(Of String)
            Dim lines As New List(Of String)
            If component Is Nothing Then Return lines
            Dim dsProp = TypeDescriptor.GetProperties(component).Find("DataSource", False)
            Dim ds As Object = If(dsProp IsNot Nothing, dsProp.GetValue(component), component)
            Dim dmProp = TypeDescriptor.GetProperties(component).Find("DataMember", False)
            Dim dm As String = If(dmProp IsNot Nothing, TryCast(dmProp.GetValue(component), String), Nothing)
            Dim columns = DevExpress.XtraReports.UI.ReportDataHelper.GetColumnNames(ds, dm)
            lines.Add(String.Join(SheetWriter.ColumnSeparator, columns))
            For Each row In DevExpress.XtraReports.UI.ReportDataHelper.GetRows(ds, dm)
                lines.Add(String.Join(SheetWriter.ColumnSeparator, columns.Select(Function(c) DevExpress.XtraReports.UI.ReportDataHelper.FormatValue(DevExpress.XtraReports.UI.ReportDataHelper.GetValue(row, c), Nothing))))
            Next
            Return lines
        End Function

        Private Sub Ensure()
            If PrintingSystemBase.Pages.Count = 0 Then CreateDocument()
        End Sub

        Public Sub ShowPreview()
            Ensure()
            TextPrinter.Preview(PrintingSystemBase.Pages, PrintingSystemBase.Title, False, AddressOf Print, AddressOf ExportToPdf, PrintingSystemBase.ExportOptions)
        End Sub

        Public Sub ShowRibbonPreview(lookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel)
            ShowPreview()
        End Sub

        Public Sub ShowPreviewDialog()
            Ensure()
            TextPrinter.Preview(PrintingSystemBase.Pages, PrintingSystemBase.Title, True, AddressOf Print, AddressOf ExportToPdf, PrintingSystemBase.ExportOptions)
        End Sub

        Public Sub Print()
            Ensure()
            TextPrinter.Print(PrintingSystemBase.Pages, PrintingSystemBase.PrinterName, PrintingSystemBase.Title, False)
        End Sub

        Public Sub ExportToPdf(path As String)
            Ensure()
            PrintingSystemBase.ExportToPdf(path)
        End Sub

        Public Sub ExportToXls(path As String)
            Ensure()
            PrintingSystemBase.ExportToXls(path)
        End Sub
    End Class

End Namespace
