' Stands in for the DevExpress type DevExpress.DashboardWin.Bars.RecentDashboardsControl (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.DashboardWin.Bars

    ''' <summary>The dashboards opened recently in the designer; a double-click opens one.</summary>
    Public Class RecentDashboardsControl
        Inherits UserControl

        Private ReadOnly _list As New ListBox() With {.Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(_list)
            AddHandler _list.DoubleClick,
                Sub()
                    Dim designer = TryCast(ServiceProvider, DashboardDesigner)
                    If designer IsNot Nothing AndAlso _list.SelectedItem IsNot Nothing Then designer.LoadDashboard(CStr(_list.SelectedItem))
                End Sub
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public Property ServiceProvider As Object

        ''' <summary>Puts a file at the top of the list.</summary>
        Public Sub AddFile(path As String)
            If String.IsNullOrEmpty(path) Then Return
            _list.Items.Remove(path)
            _list.Items.Insert(0, path)
        End Sub
    End Class

End Namespace
