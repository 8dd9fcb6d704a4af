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
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Hint As String
        Public Property ImageIndex As Integer = -1
        Public Property Tag As Object
    End Class

End Namespace
