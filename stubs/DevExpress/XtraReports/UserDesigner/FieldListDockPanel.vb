' Stands in for the DevExpress type DevExpress.XtraReports.UserDesigner.FieldListDockPanel (plain stand-in written from the program's calls).
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI

Namespace DevExpress.XtraReports.UserDesigner

    ''' <summary>The designer's list of the fields the report's data source offers.</summary>
    Public Class FieldListDockPanel
        Inherits DevExpress.XtraBars.Docking.DockPanel

        Private ReadOnly _list As New ListBox() With {.Dock = DockStyle.Fill}
        Private ReadOnly _panel As XRDesignPanel

        Public Sub New(panel As XRDesignPanel)
            _panel = panel
            Text = "Champs"
            Width = 200
            Controls.Add(_list)
        End Sub

        ''' <summary>Lists the fields of the report's current data source, then its parameters and calculated fields.</summary>
        Public Sub UpdateDataSource(host As System.ComponentModel.Design.IDesignerHost)
            _list.Items.Clear()
            Dim report = _panel.Report
            If report Is Nothing Then Return
            For Each fieldName In ReportDataHelper.GetColumnNames(report.DataSource, report.DataMember)
                _list.Items.Add(fieldName)
            Next
            For Each cf In report.CalculatedFields
                _list.Items.Add(cf.Name)
            Next
            For Each p In report.Parameters
                _list.Items.Add("?" & p.Name)
            Next
        End Sub
    End Class

End Namespace
