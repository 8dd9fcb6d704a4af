' Stands in for the DevExpress type DevExpress.XtraDataLayout.DataLayoutControl (plain stand-in written from the program's calls).
Imports System.IO
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraDataLayout

    ''' <summary>A layout control bound to a data source (the designer binds each editor itself).</summary>
    Public Class DataLayoutControl
        Inherits DevExpress.XtraLayout.LayoutControl

        Public Property DataSource As Object
        Public Property DataMember As String
        Public Property AutoRetrieveFields As Boolean

        ''' <summary>Writes the captions and displayed values of the shown items to an Excel workbook (.xlsx when the
        ''' name says so, else .xls).</summary>
        Public Sub ExportToXls(path As String)
            Dim rows As New List(Of Object())()
            For Each ci In Items.OfType(Of DevExpress.XtraLayout.LayoutControlItem)()
                If ci.Control Is Nothing OrElse Not ci.IsShown Then Continue For
                rows.Add(New Object() {ci.Text, ci.Control.Text})
            Next
            Using fs As New FileStream(path, FileMode.Create, FileAccess.Write)
                DevExpress.XtraGrid.Export.GridExcelExporter.WriteTable(New String() {"", ""}, rows, fs, path.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase))
            End Using
        End Sub

        ''' <summary>Same as ExportToXls(path); the export options are not used by the stand-in.</summary>
        Public Sub ExportToXls(path As String, options As Object)
            ExportToXls(path)
        End Sub
    End Class

End Namespace
