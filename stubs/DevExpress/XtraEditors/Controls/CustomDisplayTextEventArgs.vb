' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Arguments of CustomDisplayText.</summary>
    Public Class CustomDisplayTextEventArgs
        Inherits EventArgs

        Public Sub New(value As Object, displayText As String)
            Me.Value = value : Me.DisplayText = displayText
        End Sub

        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class

End Namespace
