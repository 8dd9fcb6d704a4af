' Stands in for the DevExpress type DevExpress.XtraEditors.ButtonEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A text editor with buttons; a click raises ButtonClick with the button.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly _buttonControls As New List(Of EditorButtonControl)()
        Private _buttonsKey As String = Nothing

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Protected Overrides ReadOnly Property TextEditable As Boolean
            Get
                Return MyBase.TextEditable AndAlso Properties.TextEditStyle = TextEditStyles.Standard
            End Get
        End Property

        ''' <summary>The button shown when the collection is empty (none for a plain button editor).</summary>
        Protected Overridable Function DefaultButton() As EditorButton
            Return Nothing
        End Function

        Protected Overrides Sub UpdateDisplay()
            MyBase.UpdateDisplay()
            Dim list As New List(Of EditorButton)()
            For Each b In Properties.Buttons
                If b.Visible Then list.Add(b)
            Next
            If Properties.Buttons.Count = 0 Then
                Dim d = DefaultButton()
                If d IsNot Nothing Then list.Add(d)
            End If
            Dim key = String.Join("|", list.Select(Function(b) b.GetHashCode() & b.Enabled.ToString() & b.Caption))
            If key = _buttonsKey Then Return
            _buttonsKey = key
            SuspendLayout()
            For Each c In _buttonControls
                Controls.Remove(c)
                c.Dispose()
            Next
            _buttonControls.Clear()
            For Each b In list
                Dim c As New EditorButtonControl() With {.Glyph = b.DisplayText(), .Dock = If(b.IsLeft, DockStyle.Left, DockStyle.Right), .TabStop = False,
                                            .Width = If(b.Width > 0, b.Width, If(String.IsNullOrEmpty(b.Caption), 20, TextRenderer.MeasureText(b.Caption, Font).Width + 10)),
                                            .Enabled = b.Enabled, .FlatStyle = FlatStyle.Standard, .BackColor = System.Drawing.SystemColors.Control, .UseVisualStyleBackColor = True, .Padding = Padding.Empty, .Margin = Padding.Empty, .Tag = b}
                If b.ImageOptions.Image IsNot Nothing Then c.Image = b.ImageOptions.Image : c.Glyph = ""
                AddHandler c.Click, Sub(s, e) PerformClick(b)
                _buttonControls.Add(c)
                Controls.Add(c)
            Next
            MaskBox.SendToBack()
            MaskBox.BringToFront()
            ResumeLayout()
        End Sub

        ''' <summary>Acts as if the user clicked a button.</summary>
        Public Sub PerformClick(button As EditorButton)
            If Not Enabled Then Return
            OnClickButton(button)
        End Sub

        Protected Overridable Sub OnClickButton(button As EditorButton)
            Dim e As New ButtonPressedEventArgs(button)
            ' Both events fire together here, once, when the click completes. DevExpress raises
            ' ButtonPressed as soon as the button is pushed down, before release, and ButtonClick
            ' only on the click.
            RaiseEvent ButtonPressed(Me, e)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub

        ''' <summary>A button of the editor; draws its glyph itself so narrow buttons still show it.</summary>
        Private Class EditorButtonControl
            Inherits Button

            Public Property Glyph As String = ""

            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                MyBase.OnPaint(e)
                If String.IsNullOrEmpty(Glyph) Then Return
                Dim r = ClientRectangle
                If Glyph = "v" Then
                    Dim cx = r.Width \ 2, cy = r.Height \ 2
                    Dim pts = {New System.Drawing.Point(cx - 4, cy - 2), New System.Drawing.Point(cx + 4, cy - 2), New System.Drawing.Point(cx, cy + 3)}
                    e.Graphics.FillPolygon(If(Enabled, System.Drawing.SystemBrushes.ControlText, System.Drawing.SystemBrushes.GrayText), pts)
                Else
                    TextRenderer.DrawText(e.Graphics, Glyph, Font, r, If(Enabled, ForeColor, System.Drawing.SystemColors.GrayText),
                                          TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding)
                End If
            End Sub
        End Class
    End Class

End Namespace
