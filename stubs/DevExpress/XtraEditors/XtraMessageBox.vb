' Stands in for the DevExpress type DevExpress.XtraEditors.XtraMessageBox (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Message boxes: shown as WinForms message boxes, answering the button the user pressed.</summary>
    Public NotInheritable Class XtraMessageBox
        Private Sub New()
        End Sub

        Public Shared Property AllowHtmlText As Boolean
        Public Shared Property SmartTextWrap As Boolean

        Public Shared Function Show(text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function

        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return MessageBox.Show(text, caption)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(text, caption, buttons)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function

        Public Shared Function Show(owner As IWin32Window, text As String) As DialogResult
            Return MessageBox.Show(owner, text)
        End Function

        Public Shared Function Show(owner As IWin32Window, text As String, caption As String) As DialogResult
            Return MessageBox.Show(owner, text, caption)
        End Function

        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons)
        End Function

        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, icon)
        End Function

        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, icon, defaultButton)
        End Function

        Public Shared Function Show(args As XtraMessageBoxArgs) As DialogResult
            If args.Showing IsNot Nothing Then
                ' Showing runs against a blank form that is disposed before the box appears, so
                ' its changes never reach the shown box; DevExpress passes the actual message
                ' form.
                Using f As New XtraForm()
                    args.Showing.Invoke(Nothing, New XtraMessageShowingArgs(f))
                End Using
            End If
            ' Only Yes/No, Yes/No/Cancel and OK/Cancel map to WinForms buttons, and any other set
            ' shows OK alone, whereas DevExpress shows the buttons requested.
            Dim buttons = MessageBoxButtons.OK
            If args.Buttons IsNot Nothing Then
                Dim b = args.Buttons
                If b.Contains(DialogResult.Yes) AndAlso b.Contains(DialogResult.No) Then
                    buttons = If(b.Contains(DialogResult.Cancel), MessageBoxButtons.YesNoCancel, MessageBoxButtons.YesNo)
                ElseIf b.Contains(DialogResult.OK) AndAlso b.Contains(DialogResult.Cancel) Then
                    buttons = MessageBoxButtons.OKCancel
                End If
            End If
            Return MessageBox.Show(args.Owner, args.Text, args.Caption, buttons, args.Icon)
        End Function
    End Class

End Namespace
