' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.ChangingEventArgs (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Arguments of EditValueChanging: the change is dropped when Cancel is set.</summary>
    Public Class ChangingEventArgs
        Inherits CancelEventArgs

        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue : Me.NewValue = newValue
        End Sub

        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class

End Namespace
