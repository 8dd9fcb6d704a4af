' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemPopupBase (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of an editor with a drop-down.</summary>
    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit

        Public Event Popup As EventHandler
        Public Event QueryPopUp As CancelEventHandler
        Public Event CloseUp As EventHandler(Of DevExpress.XtraEditors.Controls.CloseUpEventArgs)

        Public Property PopupSizeable As Boolean = True
        Public Property ImmediatePopup As Boolean
        Public Property ShowPopupShadow As Boolean = True
        Public Property PopupFormSize As Size
        Public Property PopupFormMinSize As Size
        ''' <summary>
        ''' This stub types ShowDropDown as Integer and nothing reads it. In DevExpress it is the
        ''' ShowDropDown enum, which decides how the drop-down opens.
        ''' </summary>
        Public Property ShowDropDown As Integer
        Public Property CloseUpKey As DevExpress.Utils.KeyShortcut
        Public Property PopupResizeMode As Integer
        Public Property PopupBorderStyle As Integer
        Public Property ActionButtonIndex As Integer

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "PopupBaseEdit"
            End Get
        End Property

        Protected Friend Sub RaisePopup(sender As Object)
            RaiseEvent Popup(sender, EventArgs.Empty)
        End Sub

        Protected Friend Function RaiseQueryPopUp(sender As Object) As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent QueryPopUp(sender, e)
            Return Not e.Cancel
        End Function

        Protected Friend Sub RaiseCloseUp(sender As Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs)
            RaiseEvent CloseUp(sender, e)
        End Sub
    End Class

End Namespace
