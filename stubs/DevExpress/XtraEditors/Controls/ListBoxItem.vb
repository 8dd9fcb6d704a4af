' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.ListBoxItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>An item of a list box control.</summary>
    Public Class ListBoxItem
        Public Sub New()
        End Sub

        Public Sub New(value As Object)
            Me.Value = value
        End Sub

        Public Property Value As Object
        Public Property Tag As Object

        Public Overrides Function ToString() As String
            Return If(Value Is Nothing, "", Value.ToString())
        End Function
    End Class

End Namespace
