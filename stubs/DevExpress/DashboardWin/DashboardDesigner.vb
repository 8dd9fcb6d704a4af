' Stands in for the DevExpress type DevExpress.DashboardWin.DashboardDesigner (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.DashboardCommon

Namespace DevExpress.DashboardWin

    ''' <summary>
    ''' A plain dashboard designer: opens a dashboard file, shows it as the viewer does, and saves
    ''' it (as loaded) under a chosen name.
    ''' </summary>
    Public Class DashboardDesigner
        Inherits UserControl
        Implements ISupportInitialize

        ''' <summary>
        ''' This stub only hosts a plain viewer and has no editing surface, unlike the DevExpress
        ''' designer, where the user adds, binds and edits dashboard items.
        ''' </summary>
        Private ReadOnly _viewer As New DashboardViewer() With {.Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(_viewer)
            AddHandler _viewer.DataLoading, Sub(s, e) RaiseEvent DataLoading(Me, e)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property PdfExportOptions As New DashboardPrintingOptions()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property PrintPreviewOptions As New DashboardPrintingOptions()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageExportOptions As New DashboardImageExportOptions()
        Public Property MenuManager As Object

        Public Event DataLoading As DataLoadingEventHandler

        ''' <summary>The file the dashboard was loaded from or saved to.</summary>
        Public ReadOnly Property DashboardFileName As String
            Get
                Return _viewer.DashboardSource
            End Get
        End Property

        Public Sub LoadDashboard(path As String)
            _viewer.LoadDashboard(path)
        End Sub

        Public Sub ReloadData()
            _viewer.ReloadData()
        End Sub

        Public Sub SaveDashboard(path As String)
            If _viewer.Definition Is Nothing Then Throw New InvalidOperationException("No dashboard is loaded.")
            _viewer.Definition.Xml.Save(path)
            _viewer.DashboardSource = path
        End Sub

        ''' <summary>Starts an empty dashboard.</summary>
        Public Sub CreateDashboard()
            Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "Dashboard_" & Guid.NewGuid().ToString("N") & ".xml")
            Dim doc As New XDocument(New XElement("Dashboard", New XElement("Title", New XAttribute("Text", "Dashboard")), New XElement("DataSources"), New XElement("Items")))
            doc.Save(path)
            _viewer.LoadDashboard(path)
            _viewer.DashboardSource = ""
        End Sub

        ''' <summary>Asks for a dashboard file and opens it.</summary>
        Public Sub ShowOpenDialog()
            Using dlg As New OpenFileDialog() With {.Filter = "Dashboard (*.xml)|*.xml|*.*|*.*"}
                If dlg.ShowDialog(Me) = DialogResult.OK Then LoadDashboard(dlg.FileName)
            End Using
        End Sub

        ''' <summary>Saves to the current file, or asks for one.</summary>
        Public Sub ShowSaveDialog(askName As Boolean)
            Dim path = DashboardFileName
            If askName OrElse String.IsNullOrEmpty(path) Then
                Using dlg As New SaveFileDialog() With {.Filter = "Dashboard (*.xml)|*.xml", .FileName = path}
                    If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                    path = dlg.FileName
                End Using
            End If
            SaveDashboard(path)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
