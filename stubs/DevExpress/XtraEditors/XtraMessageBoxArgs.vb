' Stands in for the DevExpress type DevExpress.XtraEditors.XtraMessageBoxArgs (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Settings of a message box shown with XtraMessageBox.Show(args).</summary>
    Public Class XtraMessageBoxArgs
        Public Sub New()
        End Sub

        Public Sub New(owner As IWin32Window, text As String, caption As String)
            Me.Owner = owner : Me.Text = text : Me.Caption = caption
        End Sub

        Public Property Owner As IWin32Window
        Public Property Text As String = ""
        Public Property Caption As String = ""
        Public Property Buttons As DialogResult()
        Public Property Icon As MessageBoxIcon = MessageBoxIcon.None
        Public Property AutoCloseOptions As Object
        ''' <summary>Called with the message form before it shows.</summary>
        Public Property Showing As Action(Of Object, XtraMessageShowingArgs)
    End Class

End Namespace
