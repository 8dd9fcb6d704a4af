' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Arguments of value conversion events.</summary>
    Public Class ConvertEditValueEventArgs
        Inherits EventArgs

        Public Sub New(value As Object)
            Me.Value = value
        End Sub

        Public Property Value As Object
        Public Property Handled As Boolean
    End Class

End Namespace
