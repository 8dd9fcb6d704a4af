' Stands in for the DevExpress type DevExpress.XtraEditors.NavigatorButtonClickEventArgs (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Arguments of a navigator's ButtonClick; Handled stops the navigator's own action.</summary>
    Public Class NavigatorButtonClickEventArgs
        Inherits EventArgs

        Public Sub New(button As NavigatorButtonBase)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As NavigatorButtonBase
        Public Property Handled As Boolean
    End Class

End Namespace
