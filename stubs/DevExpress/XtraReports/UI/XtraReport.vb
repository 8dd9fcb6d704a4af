' Stands in for the DevExpress type DevExpress.XtraReports.UI.XtraReport (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports DevExpress.Drawing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters

Namespace DevExpress.XtraReports.UI

    ''' <summary>
    ''' A report: bands of controls over the rows of its DataSource. CreateDocument evaluates the
    ''' bindings, calculated fields, parameters, groups and summaries into text lines per page;
    ''' the pages are previewed in a plain window, printed through a PrintDocument or written to a
    ''' PDF file. SaveLayout/LoadLayout keep the bands and controls as plain XML.
    ''' </summary>
    Public Class XtraReport
        Inherits Band
        Implements ISupportInitialize

        Private _ps As PrintingSystemBase
        Private _bands As BandCollection
        Private _renderer As ReportRenderer

        Public Sub New()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Bands As BandCollection
            Get
                If _bands Is Nothing Then _bands = New BandCollection(Me)
                Return _bands
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Parameters As New ParameterCollection()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property CalculatedFields As New CalculatedFieldCollection()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property CrossBandControls As New XRCrossBandControlCollection()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ComponentStorage As New List(Of IComponent)
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ReportPrintOptions As New ReportPrintOptions()

        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property DataAdapter As Object
        Public Property FilterString As String = ""
        Public Property DisplayName As String = ""
        Public Property Landscape As Boolean
        Public Property PaperKind As PaperKind = PaperKind.Letter
        Public Property PageWidth As Integer = 850
        Public Property PageHeight As Integer = 1100
        Public Property Margins As New DXMargins(100, 100, 100, 100)
        Public Property ReportUnit As ReportUnit = ReportUnit.HundredthsOfAnInch
        Public Property ScriptLanguage As DevExpress.XtraReports.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.CSharp
        Public Property ScriptsSource As String = ""
        Public Property ScriptReferencesString As String = ""
        Public Property SnapGridSize As Single
        Public Property Version As String = ""
        Public Property RequestParameters As Boolean = True
        Public Property ShowPrintMarginsWarning As Boolean = True
        Public Property ShowPrintStatusDialog As Boolean = True

        ''' <summary>The printer Print uses; empty for the default printer.</summary>
        Public Property PrinterName As String
            Get
                Return PrintingSystem.PrinterName
            End Get
            Set(value As String)
                PrintingSystem.PrinterName = value
            End Set
        End Property

        Public ReadOnly Property PrintingSystem As PrintingSystemBase
            Get
                If _ps Is Nothing Then
                    _ps = New PrintingSystem()
                    _ps.EnsurePages = Sub() CreateDocument()
                End If
                _ps.Title = Title
                Return _ps
            End Get
        End Property

        Public ReadOnly Property ExportOptions As ExportOptions
            Get
                Return PrintingSystem.ExportOptions
            End Get
        End Property

        ''' <summary>The built pages; pages of other reports can be added to print them as one document.</summary>
        Public ReadOnly Property Pages As PageList
            Get
                Return PrintingSystem.Pages
            End Get
        End Property

        Private ReadOnly Property Title As String
            Get
                If Not String.IsNullOrEmpty(DisplayName) Then Return DisplayName
                If Not String.IsNullOrEmpty(Name) Then Return Name
                Return [GetType]().Name
            End Get
        End Property

        Public Event ParametersRequestBeforeShow As EventHandler(Of ParametersRequestEventArgs)
        Public Event DataSourceDemanded As EventHandler

        ''' <summary>Evaluates the report over its rows into pages (replacing the pages built before).</summary>
        Public Sub CreateDocument()
            RaiseEvent DataSourceDemanded(Me, EventArgs.Empty)
            Dim built = New ReportRenderer(Me).BuildPages()
            Pages.Clear()
            Pages.AddRange(built)
        End Sub

        ''' <summary>
        ''' buildPagesInBackground is ignored, so pages are always built synchronously, unlike
        ''' DevExpress, where True builds them in the background.
        ''' </summary>
        Public Sub CreateDocument(buildPagesInBackground As Boolean)
            CreateDocument()
        End Sub

        ''' <summary>The value of a column (or calculated field) of the row being printed.</summary>
        Public Function GetCurrentColumnValue(columnName As String) As Object
            If _renderer Is Nothing Then Return Nothing
            Return _renderer.GetColumnValue(columnName)
        End Function

        Public Function GetCurrentColumnValue(Of T)(columnName As String) As T
            Dim v = GetCurrentColumnValue(columnName)
            If v Is Nothing Then Return Nothing
            Return CType(v, T)
        End Function

        ''' <summary>The data row being printed.</summary>
        Public Function GetCurrentRow() As Object
            If _renderer Is Nothing Then Return Nothing
            Return _renderer.CurrentRow
        End Function

        Friend Property ActiveRenderer As ReportRenderer
            Get
                Return _renderer
            End Get
            Set(value As ReportRenderer)
                _renderer = value
            End Set
        End Property

        Private Sub EnsureDocument()
            If Pages.Count = 0 Then CreateDocument()
        End Sub

        Public Sub ShowPreview()
            EnsureDocument()
            TextPrinter.Preview(Pages, Title, False, Sub() Print(), Sub(p) ExportToPdf(p), ExportOptions)
        End Sub

        ''' <summary>
        ''' lookAndFeel is ignored here, unlike DevExpress, which applies it to the preview form.
        ''' </summary>
        Public Sub ShowPreview(lookAndFeel As Object)
            ShowPreview()
        End Sub

        ''' <summary>
        ''' Shows the same plain window as ShowPreview, with no ribbon, unlike DevExpress, whose
        ''' ribbon variants open a ribbon preview form.
        ''' </summary>
        Public Sub ShowRibbonPreview()
            ShowPreview()
        End Sub

        Public Sub ShowRibbonPreview(lookAndFeel As Object)
            ShowPreview()
        End Sub

        Public Sub ShowPreviewDialog()
            EnsureDocument()
            TextPrinter.Preview(Pages, Title, True, Sub() Print(), Sub(p) ExportToPdf(p), ExportOptions)
        End Sub

        Public Sub ShowPreviewDialog(lookAndFeel As Object)
            ShowPreviewDialog()
        End Sub

        Public Sub ShowRibbonPreviewDialog()
            ShowPreviewDialog()
        End Sub

        ''' <summary>Prints the pages on the given printer, else on PrinterName, else on the default printer.</summary>
        Public Sub Print(Optional printerName As String = "")
            EnsureDocument()
            TextPrinter.Print(Pages, If(String.IsNullOrEmpty(printerName), Me.PrinterName, printerName), Title, False)
        End Sub

        ''' <summary>
        ''' Returns True whatever the user chooses in the printer dialog, unlike DevExpress, which
        ''' returns the dialog's result.
        ''' </summary>
        Public Function PrintDialog() As Boolean?
            EnsureDocument()
            TextPrinter.Print(Pages, PrinterName, Title, True)
            Return True
        End Function

        Public Sub ExportToPdf(path As String)
            EnsureDocument()
            TextPdfWriter.Write(Pages, path)
        End Sub

        Public Sub ExportToPdf(stream As IO.Stream)
            EnsureDocument()
            TextPdfWriter.Write(Pages, stream)
        End Sub

        Public Sub ExportToText(path As String)
            EnsureDocument()
            IO.File.WriteAllText(path, Pages.ToText())
        End Sub

        Public Sub ExportToXls(path As String)
            EnsureDocument()
            PrintingSystem.ExportToXls(path)
        End Sub

        Public Sub ExportToXlsx(path As String)
            EnsureDocument()
            PrintingSystem.ExportToXlsx(path)
        End Sub

        ''' <summary>Writes the report's bands, controls, bindings, parameters and fields as XML.</summary>
        Public Sub SaveLayout(path As String)
            Using fs As New IO.FileStream(path, IO.FileMode.Create, IO.FileAccess.Write)
                SaveLayout(fs)
            End Using
        End Sub

        Public Sub SaveLayout(stream As IO.Stream)
            ReportLayoutXml.Save(Me, stream)
        End Sub

        Public Sub SaveLayoutToXml(path As String)
            SaveLayout(path)
        End Sub

        ''' <summary>Replaces the report's bands, controls and settings by those of a saved layout.</summary>
        Public Sub LoadLayout(path As String)
            Using fs As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
                LoadLayout(fs)
            End Using
        End Sub

        Public Sub LoadLayout(stream As IO.Stream)
            ReportLayoutXml.Load(Me, stream)
        End Sub

        Public Shared Function FromFile(path As String, loadState As Boolean) As XtraReport
            Using fs As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
                Return FromStream(fs, loadState)
            End Using
        End Function

        ''' <summary>
        ''' loadState is ignored in this stub.
        ''' </summary>
        Public Shared Function FromStream(stream As IO.Stream, loadState As Boolean) As XtraReport
            Dim report As New XtraReport()
            If stream.CanSeek Then stream.Position = 0
            ReportLayoutXml.Load(report, stream)
            Return report
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
