' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.OpenLinkEventArgs (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Arguments of OpenLink.</summary>
    Public Class OpenLinkEventArgs
        Inherits EventArgs

        Public Sub New(editValue As Object)
            Me.EditValue = editValue
        End Sub

        Public Property EditValue As Object
        Public Property Handled As Boolean
    End Class

End Namespace
