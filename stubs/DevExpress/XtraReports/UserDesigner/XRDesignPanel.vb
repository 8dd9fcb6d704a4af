' Stands in for the DevExpress type DevExpress.XtraReports.UserDesigner.XRDesignPanel (plain stand-in written from the program's calls).
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI

Namespace DevExpress.XtraReports.UserDesigner

    ''' <summary>
    ''' The designer surface: the report's bands and controls in a tree, the selected one's
    ''' properties in a property grid. Save commands go to the added command handlers first, then
    ''' save the layout to the file the report was opened from.
    ''' </summary>
    Public Class XRDesignPanel
        Inherits Panel

        Private ReadOnly _handlers As New List(Of ICommandHandler)
        Private ReadOnly _tree As New TreeView()
        Private ReadOnly _grid As New PropertyGrid()
        Private _report As XtraReport

        ''' <summary>
        ''' Unlike the DevExpress design panel, this stub offers no visual band surface where
        ''' controls can be dragged or resized; controls are only picked in the tree and edited in
        ''' the property grid.
        ''' </summary>
        Public Sub New()
            Dim split As New SplitContainer() With {.Dock = DockStyle.Fill}
            _tree.Dock = DockStyle.Fill
            _grid.Dock = DockStyle.Fill
            split.Panel1.Controls.Add(_tree)
            split.Panel2.Controls.Add(_grid)
            Controls.Add(split)
            AddHandler _tree.AfterSelect, Sub(s, e) _grid.SelectedObject = e.Node.Tag
            AddHandler _grid.PropertyValueChanged, Sub(s, e) ReportState = ReportState.Changed
        End Sub

        ''' <summary>The file the report was opened from; plain saves write there.</summary>
        Public Property FileName As String = ""
        Public Property ReportState As ReportState = ReportState.None

        Public ReadOnly Property Report As XtraReport
            Get
                Return _report
            End Get
        End Property

        Public Sub OpenReport(report As XtraReport)
            _report = report
            ReportState = ReportState.Opening
            RefreshTree()
            ReportState = ReportState.None
        End Sub

        Public Sub OpenReport(fileName As String)
            Me.FileName = fileName
            OpenReport(XtraReport.FromFile(fileName, True))
        End Sub

        Public Sub AddCommandHandler(handler As ICommandHandler)
            _handlers.Insert(0, handler)
        End Sub

        Public Sub RemoveCommandHandler(handler As ICommandHandler)
            _handlers.Remove(handler)
        End Sub

        ''' <summary>Runs a designer command: the handlers that claim it first, then the panel's own handling.</summary>
        Public Sub ExecCommand(command As ReportCommand)
            ExecCommand(command, New Object() {})
        End Sub

        Public Sub ExecCommand(command As ReportCommand, args() As Object)
            For Each h In _handlers.ToList()
                Dim useNext As Boolean = True
                If h.CanHandleCommand(command, useNext) Then h.HandleCommand(command, args)
                If Not useNext Then Return
            Next
            ' Only the three save commands get the panel's own handling here; ShowGrid, OpenFile,
            ' NewReport and the others do nothing once the handlers pass them on, unlike
            ' DevExpress, whose panel carries them out.
            Select Case command
                Case ReportCommand.Save, ReportCommand.SaveFile
                    If _report Is Nothing Then Return
                    If String.IsNullOrEmpty(FileName) Then
                        ExecCommand(ReportCommand.SaveFileAs, args)
                        Return
                    End If
                    _report.SaveLayout(FileName)
                    ReportState = ReportState.Saved
                Case ReportCommand.SaveFileAs
                    If _report Is Nothing Then Return
                    Using dlg As New SaveFileDialog() With {.Filter = "repx|*.repx|*.*|*.*", .FileName = FileName}
                        If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                        FileName = dlg.FileName
                    End Using
                    _report.SaveLayout(FileName)
                    ReportState = ReportState.Saved
            End Select
        End Sub

        Public Shadows Function GetService(serviceType As Type) As Object
            Return MyBase.GetService(serviceType)
        End Function

        Friend Sub RefreshTree()
            _tree.Nodes.Clear()
            If _report Is Nothing Then Return
            Dim root = _tree.Nodes.Add(If(String.IsNullOrEmpty(_report.Name), _report.GetType().Name, _report.Name))
            root.Tag = _report
            For Each b In _report.Bands
                AddNode(root.Nodes, b)
            Next
            root.ExpandAll()
        End Sub

        Private Shared Sub AddNode(nodes As TreeNodeCollection, c As XRControl)
            Dim n = nodes.Add(c.GetType().Name & " " & If(String.IsNullOrEmpty(c.Name), "'" & c.Text & "'", c.Name))
            n.Tag = c
            For Each child In c.Controls
                AddNode(n.Nodes, child)
            Next
            Dim table = TryCast(c, XRTable)
            If table IsNot Nothing Then
                For Each r In table.Rows
                    Dim rn = n.Nodes.Add("XRTableRow " & r.Name)
                    rn.Tag = r
                    For Each cell In r.Cells
                        AddNode(rn.Nodes, cell)
                    Next
                Next
            End If
            Dim band = TryCast(c, Band)
            If band IsNot Nothing Then
                For Each sb In band.SubBands
                    AddNode(n.Nodes, sb)
                Next
            End If
        End Sub
    End Class

End Namespace
