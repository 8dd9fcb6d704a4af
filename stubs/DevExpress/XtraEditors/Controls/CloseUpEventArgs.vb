' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.CloseUpEventArgs (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Arguments of CloseUp: the value chosen in the drop-down and whether it is taken.</summary>
    Public Class CloseUpEventArgs
        Inherits EventArgs

        Public Sub New(value As Object, acceptValue As Boolean)
            Me.Value = value : Me.AcceptValue = acceptValue
        End Sub

        Public Property Value As Object
        Public Property AcceptValue As Boolean
    End Class

End Namespace
