' Stands in for the DevExpress type DevExpress.XtraEditors.NavigatorButtonBase (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A button of a data navigator.</summary>
    Public Class NavigatorButtonBase
        Public Sub New(buttonType As NavigatorButtonType)
            Me.ButtonType = buttonType
        End Sub

        Public ReadOnly Property ButtonType As NavigatorButtonType

        ''' <summary>Enabled or Visible changed: the navigator shows the button so at once.</summary>
        Friend Event Changed As EventHandler
        Private _enabled As Boolean = True
        Private _visible As Boolean = True

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Hint As String
        Public Property ImageIndex As Integer = -1
        Public Property Tag As Object
    End Class

End Namespace
