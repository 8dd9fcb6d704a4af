' Stands in for the DevExpress type DevExpress.XtraPrinting.PrintingSystemBase (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    ''' <summary>Holds a built document's text pages and prints, previews and exports them.</summary>
    Public Class PrintingSystemBase
        Inherits System.ComponentModel.Component

        Private _document As Document

        Public Sub New()
        End Sub

        Public ReadOnly Property Pages As New PageList()
        Public ReadOnly Property ExportOptions As New ExportOptions()

        Public ReadOnly Property Document As Document
            Get
                If _document Is Nothing Then _document = New Document(Me)
                Return _document
            End Get
        End Property

        ''' <summary>The printer used by Print and PrintDirect; empty for the default printer.</summary>
        Public Property PrinterName As String = ""
        Public Property Title As String = ""

        ''' <summary>Builds the pages when the owner has not built them yet.</summary>
        Friend Property EnsurePages As Action

        Private Sub Ensure()
            If Pages.Count = 0 AndAlso EnsurePages IsNot Nothing Then EnsurePages.Invoke()
        End Sub

        Public Sub ExecCommand(command As PrintingSystemCommand)
            Select Case command
                Case PrintingSystemCommand.Print
                    Ensure()
                    TextPrinter.Print(Pages, PrinterName, Title, True)
                Case PrintingSystemCommand.PrintDirect
                    Ensure()
                    TextPrinter.Print(Pages, PrinterName, Title, False)
                Case PrintingSystemCommand.ExportPdf
                    Ensure()
                    ExportToPdf(IO.Path.Combine(ExportOptions.PrintPreview.DefaultDirectory, ExportOptions.PrintPreview.DefaultFileName & ".pdf"))
            End Select
        End Sub

        Public Sub ExportToPdf(path As String)
            Ensure()
            TextPdfWriter.Write(Pages, path)
        End Sub

        Public Sub ExportToPdf(stream As IO.Stream)
            Ensure()
            TextPdfWriter.Write(Pages, stream)
        End Sub

        Public Sub ExportToText(path As String)
            Ensure()
            IO.File.WriteAllText(path, Pages.ToText())
        End Sub

        Public Sub ExportToXls(path As String)
            ExportToXls(path, New XlsExportOptions())
        End Sub

        Public Sub ExportToXls(path As String, options As XlsExportOptions)
            Ensure()
            SheetWriter.Write(Pages, path, False)
        End Sub

        Public Sub ExportToXlsx(path As String)
            ExportToXlsx(path, New XlsxExportOptions())
        End Sub

        Public Sub ExportToXlsx(path As String, options As XlsxExportOptions)
            Ensure()
            SheetWriter.Write(Pages, path, True)
        End Sub
    End Class

End Namespace
