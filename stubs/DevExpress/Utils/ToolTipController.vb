' Stands in for the DevExpress type DevExpress.Utils.ToolTipController (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>Shows tooltips over the controls attached to it; asks GetActiveObjectInfo for their text.</summary>
    Public Class ToolTipController
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _tip As New ToolTip()
        Private ReadOnly _controls As New List(Of Control)()
        Private _lastText As String

        Public Event GetActiveObjectInfo As ToolTipControllerGetActiveObjectInfoEventHandler

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' These settings, like AllowHtmlText, are only stored and change nothing on screen. In
        ''' DevExpress they choose the tooltip's kind, shape, beak, position and HTML formatting.
        ''' </summary>
        Public Property ToolTipType As Integer
        Public Property AllowHtmlText As Boolean
        Public Property ToolTipLocation As Integer
        Public Property Rounded As Boolean
        Public Property ShowBeak As Boolean
        ''' <summary>
        ''' InitialDelay is never passed to the WinForms ToolTip, so it has no effect here. In
        ''' DevExpress it sets the wait before a tooltip appears.
        ''' </summary>
        Public Property InitialDelay As Integer = 500
        Public Property AutoPopDelay As Integer = 5000

        ''' <summary>Attaches a control: the tooltip over it comes from GetActiveObjectInfo.</summary>
        Public Sub Attach(ctl As Control)
            If ctl Is Nothing OrElse _controls.Contains(ctl) Then Return
            _controls.Add(ctl)
            AddHandler ctl.MouseMove, AddressOf OnMouseMove
            AddHandler ctl.MouseLeave, Sub(s, e) _tip.Hide(ctl)
        End Sub

        Public Sub Detach(ctl As Control)
            If ctl Is Nothing Then Return
            _controls.Remove(ctl)
            RemoveHandler ctl.MouseMove, AddressOf OnMouseMove
        End Sub

        Private Sub OnMouseMove(sender As Object, e As MouseEventArgs)
            Dim inner = DirectCast(sender, Control)
            ' The event names the outermost attached control (the editor or grid, not its inner box).
            Dim ctl = inner
            Dim p = inner.Parent
            While p IsNot Nothing
                If _controls.Contains(p) Then ctl = p
                p = p.Parent
            End While
            Dim pos = If(ctl Is inner, e.Location, ctl.PointToClient(inner.PointToScreen(e.Location)))
            Dim args As New ToolTipControllerGetActiveObjectInfoEventArgs(ctl, Nothing, Nothing, pos)
            RaiseEvent GetActiveObjectInfo(Me, args)
            Dim text = If(args.Info Is Nothing, Nothing, args.Info.Text)
            If text <> _lastText Then
                _lastText = text
                If String.IsNullOrEmpty(text) Then _tip.Hide(ctl) Else _tip.Show(text, ctl, pos.X + 12, pos.Y + 16, AutoPopDelay)
            End If
        End Sub

        Public Sub ShowHint(text As String)
            _tip.Show(text, Form.ActiveForm)
        End Sub

        Public Sub HideHint()
            For Each c In _controls
                _tip.Hide(c)
            Next
        End Sub

        Public Sub SetToolTip(ctl As Control, text As String)
            _tip.SetToolTip(ctl, text)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
