' Stands in for the DevExpress type DevExpress.XtraBars.Docking.DockPanel (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Docking

    ''' <summary>A dockable panel (a plain panel in the stand-in).</summary>
    Public Class DockPanel
        Inherits Panel

        Public Property ID As Guid
        Public Property OriginalSize As System.Drawing.Size
        Public Property FloatSize As System.Drawing.Size
        Public Property SavedDock As Integer
        Public Property Text2 As String
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Options As New DockPanelOptions()

        Public Shadows Sub Show()
            Visible = True
            BringToFront()
        End Sub

        Public Shadows Sub Hide()
            Visible = False
        End Sub

        Public Sub Close()
            Visible = False
        End Sub
    End Class

End Namespace
