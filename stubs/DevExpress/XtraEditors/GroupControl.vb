' Stands in for the DevExpress type DevExpress.XtraEditors.GroupControl (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A panel with a caption bar.</summary>
    Public Class GroupControl
        Inherits PanelControl

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
            Padding = New Padding(2, 22, 2, 2)
        End Sub

        Public Property ShowCaption As Boolean = True
        Public Property CaptionLocation As DevExpress.Utils.Locations
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceCaption As New DevExpress.Utils.AppearanceObject()
        Public Property GroupStyle As DevExpress.Utils.GroupStyle

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not ShowCaption Then Return
            ' The caption bar is always drawn across the top, 20 pixels high, whatever
            ' CaptionLocation says, unlike DevExpress, which places the caption on the side
            ' CaptionLocation names.
            Dim r As New Rectangle(0, 0, Width, 20)
            e.Graphics.FillRectangle(SystemBrushes.ControlLight, r)
            TextRenderer.DrawText(e.Graphics, Text, If(AppearanceCaption.HasFont, AppearanceCaption.Font, Font), New Rectangle(4, 0, Width - 8, 20), SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub
    End Class

End Namespace
