' Stands in for the DevExpress type DevExpress.XtraEditors.PopupBaseEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>An editor with a drop-down window, opened by its combo button, F4 or Alt+Down.</summary>
    Public Class PopupBaseEdit
        Inherits ButtonEdit

        Private _popup As PopupBaseForm

        Public Event Popup As EventHandler
        Public Event QueryPopUp As CancelEventHandler
        Public Event CloseUp As EventHandler(Of CloseUpEventArgs)
        Public Event Closed As EventHandler

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPopupBase()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPopupBase)
            End Get
        End Property

        Protected Overrides Function DefaultButton() As EditorButton
            Return New EditorButton(ButtonPredefines.Combo)
        End Function

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return _popup IsNot Nothing
            End Get
        End Property

        ''' <summary>True when the open drop-down window holds the keyboard focus.</summary>
        Friend ReadOnly Property IsPopupFocused As Boolean
            Get
                Return _popup IsNot Nothing AndAlso _popup.ContainsFocus
            End Get
        End Property

        ''' <summary>The drop-down window; Nothing when this editor has none.</summary>
        Protected Overridable Function CreatePopupForm() As PopupBaseForm
            Return Nothing
        End Function

        Public Sub ShowPopup()
            If _popup IsNot Nothing OrElse Properties.ReadOnly OrElse Not Enabled Then Return
            Dim q As New CancelEventArgs()
            RaiseEvent QueryPopUp(Me, q)
            If q.Cancel OrElse Not Properties.RaiseQueryPopUp(Me) Then Return
            Dim f = CreatePopupForm()
            If f Is Nothing Then Return
            _popup = f
            ' Popup is raised before the window is shown in this stub, while DevExpress raises it
            ' once the drop-down has opened.
            RaiseEvent Popup(Me, EventArgs.Empty)
            Properties.RaisePopup(Me)
            f.ShowPopupForm()
        End Sub

        Public Sub ClosePopup()
            If _popup IsNot Nothing Then _popup.ClosePopup(True)
        End Sub

        Public Sub CancelPopup()
            If _popup IsNot Nothing Then _popup.ClosePopup(False)
        End Sub

        ''' <summary>The drop-down closed: the editor takes the value when accepted, and the keyboard focus when its
        ''' drop-down held it.</summary>
        Friend Sub OnPopupClosed(form As PopupBaseForm, accept As Boolean)
            If form IsNot _popup Then Return
            _popup = Nothing
            Dim focused = form.ContainsFocus
            ' No QueryCloseUp is raised here, so a handler cannot keep the drop-down open as it
            ' can in DevExpress.
            Dim e As New CloseUpEventArgs(form.ResultValue, accept)
            RaiseEvent CloseUp(Me, e)
            Properties.RaiseCloseUp(Me, e)
            If e.AcceptValue Then EditValue = e.Value
            RaiseEvent Closed(Me, EventArgs.Empty)
            If focused AndAlso MaskBox.CanFocus Then MaskBox.Focus()
        End Sub

        Protected Overrides Sub OnClickButton(button As EditorButton)
            MyBase.OnClickButton(button)
            If button.Kind = ButtonPredefines.Combo OrElse button.Kind = ButtonPredefines.DropDown OrElse button.Kind = ButtonPredefines.Down Then ShowPopup()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                ShowPopup() : e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If Properties.TextEditStyle <> TextEditStyles.Standard Then ShowPopup()
        End Sub
    End Class

End Namespace
