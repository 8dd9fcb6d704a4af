' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.ItemCheckEventArgs (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Arguments of CheckedListBoxControl.ItemCheck.</summary>
    Public Class ItemCheckEventArgs
        Inherits EventArgs

        Public Sub New(index As Integer, state As CheckState)
            Me.Index = index : Me.State = state
        End Sub

        Public ReadOnly Property Index As Integer
        Public ReadOnly Property State As CheckState
    End Class

End Namespace
