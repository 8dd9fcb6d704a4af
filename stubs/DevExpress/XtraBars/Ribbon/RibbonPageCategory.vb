' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonPageCategory (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>A coloured set of contextual ribbon pages.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class RibbonPageCategory
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(text As String, color As Color)
            Me.Text = text : Me.Color = color
        End Sub

        Public Sub New(text As String, color As Color, visible As Boolean)
            Me.New(text, color)
            Me.Visible = visible
        End Sub

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Color As Color
        Public Property Visible As Boolean = True
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Pages As New RibbonPageCollection()
    End Class

End Namespace
