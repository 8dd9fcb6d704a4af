' Stands in for the DevExpress type DevExpress.XtraReports.UserDesigner.XRDesignFormEx (plain stand-in written from the program's calls).
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI

Namespace DevExpress.XtraReports.UserDesigner

    ''' <summary>
    ''' A plain report designer window: the report's bands and controls with their properties,
    ''' the data source's fields, and buttons to preview and save the layout.
    ''' </summary>
    Public Class XRDesignFormEx
        Inherits Form

        Private ReadOnly _dock As XRDesignDockManager

        ''' <summary>
        ''' Unlike the DevExpress designer form, this window offers only a tree of bands and
        ''' controls, a property grid, a field list and four buttons, with no toolbox or visual
        ''' surface for drawing controls.
        ''' </summary>
        Public Sub New()
            Text = "Concepteur d'état"
            Width = 1000
            Height = 700
            StartPosition = FormStartPosition.CenterScreen
            DesignPanel = New XRDesignPanel() With {.Dock = DockStyle.Fill}
            Dim fieldList As New FieldListDockPanel(DesignPanel) With {.Dock = DockStyle.Right}
            _dock = New XRDesignDockManager(fieldList)
            Dim bar As New FlowLayoutPanel() With {.Dock = DockStyle.Top, .Height = 34}
            Dim btnPreview As New Button() With {.Text = "Aperçu", .AutoSize = True}
            AddHandler btnPreview.Click,
                Sub()
                    If DesignPanel.Report Is Nothing Then Return
                    DesignPanel.Report.CreateDocument()
                    DesignPanel.Report.ShowPreviewDialog()
                End Sub
            Dim btnSave As New Button() With {.Text = "Enregistrer", .AutoSize = True}
            AddHandler btnSave.Click, Sub() DesignPanel.ExecCommand(ReportCommand.SaveFile)
            Dim btnSaveAs As New Button() With {.Text = "Enregistrer sous", .AutoSize = True}
            AddHandler btnSaveAs.Click, Sub() DesignPanel.ExecCommand(ReportCommand.SaveFileAs)
            Dim btnClose As New Button() With {.Text = "Fermer", .AutoSize = True}
            AddHandler btnClose.Click, Sub() Close()
            bar.Controls.AddRange(New Control() {btnPreview, btnSave, btnSaveAs, btnClose})
            Controls.Add(DesignPanel)
            Controls.Add(fieldList)
            Controls.Add(bar)
        End Sub

        Public ReadOnly Property DesignPanel As XRDesignPanel

        Public ReadOnly Property DesignDockManager As XRDesignDockManager
            Get
                Return _dock
            End Get
        End Property

        Public Sub OpenReport(fileName As String)
            DesignPanel.OpenReport(fileName)
        End Sub

        Public Sub OpenReport(report As XtraReport)
            DesignPanel.OpenReport(report)
        End Sub
    End Class

End Namespace
