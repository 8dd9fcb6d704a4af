' Stands in for the DevExpress type DevExpress.XtraEditors.Popup.PopupBaseForm (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Popup

    ''' <summary>The drop-down window of a popup editor (a borderless form under the editor).</summary>
    Public Class PopupBaseForm
        Inherits Form

        Private _closing As Boolean

        Public Sub New(ownerEdit As PopupBaseEdit)
            Me.OwnerEdit = ownerEdit
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            KeyPreview = True
            BackColor = SystemColors.Window
            Padding = New Padding(1)
        End Sub

        Public ReadOnly Property OwnerEdit As PopupBaseEdit

        ''' <summary>The value the user chose.</summary>
        Public Overridable ReadOnly Property ResultValue As Object
            Get
                Return OwnerEdit.EditValue
            End Get
        End Property

        Public Overridable Sub ShowPopupForm()
            Dim p = OwnerEdit.PointToScreen(New Point(0, OwnerEdit.Height))
            Dim wa = Screen.FromControl(OwnerEdit).WorkingArea
            Width = Math.Max(Width, OwnerEdit.Width)
            If p.Y + Height > wa.Bottom Then p.Y = Math.Max(wa.Top, OwnerEdit.PointToScreen(Point.Empty).Y - Height)
            If p.X + Width > wa.Right Then p.X = Math.Max(wa.Left, wa.Right - Width)
            Location = p
            Show(OwnerEdit.FindForm())
            ' The drop-down is activated here as an owned form and takes the focus from the
            ' editor, while a DevExpress popup leaves the focus in the editor.
            Activate()
        End Sub

        ''' <summary>Closes the drop-down, handing the chosen value to the editor when accepted.</summary>
        Public Sub ClosePopup(accept As Boolean)
            If _closing Then Return
            _closing = True
            OwnerEdit.OnPopupClosed(Me, accept)
            Close()
        End Sub

        Protected Overrides Sub OnDeactivate(e As EventArgs)
            MyBase.OnDeactivate(e)
            If Not _closing Then BeginInvoke(New Action(Sub() ClosePopup(False)))
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Escape Then
                ClosePopup(False) : e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                ClosePopup(True) : e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
        End Sub
    End Class

End Namespace
