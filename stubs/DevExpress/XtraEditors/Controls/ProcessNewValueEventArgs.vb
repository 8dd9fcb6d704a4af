' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Arguments of ProcessNewValue (text typed that is in no row).</summary>
    Public Class ProcessNewValueEventArgs
        Inherits EventArgs

        Public Sub New(displayValue As Object)
            Me.DisplayValue = displayValue
        End Sub

        Public Property DisplayValue As Object
        Public Property Handled As Boolean
    End Class

End Namespace
