' Stands in for the DevExpress type DevExpress.XtraEditors.XtraMessageShowingArgs (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Arguments of XtraMessageBox showing: the message form.</summary>
    Public Class XtraMessageShowingArgs
        Inherits EventArgs

        Public Sub New(form As Form)
            Me.Form = form
        End Sub

        Public ReadOnly Property Form As Form
    End Class

End Namespace
