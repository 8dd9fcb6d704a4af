' Stands in for the DevExpress type DevExpress.XtraEditors.XtraInputBox (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Asks the user for a text in a small dialog.</summary>
    Public NotInheritable Class XtraInputBox
        Private Sub New()
        End Sub

        ''' <summary>The text entered, or "" when cancelled.</summary>
        Public Shared Function Show(prompt As String, title As String, defaultResponse As String) As String
            Using f As New XtraForm()
                f.Text = title
                f.FormBorderStyle = FormBorderStyle.FixedDialog
                f.MinimizeBox = False : f.MaximizeBox = False
                f.StartPosition = FormStartPosition.CenterParent
                f.ClientSize = New Size(380, 120)
                Dim lbl As New Label() With {.Text = prompt, .Location = New Point(10, 10), .Size = New Size(360, 34)}
                Dim box As New TextBox() With {.Text = defaultResponse, .Location = New Point(10, 48), .Width = 360}
                Dim ok As New Button() With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(214, 84)}
                ' The Cancel caption is fixed in French in this stub, while DevExpress takes its
                ' dialog button texts from its localizer.
                Dim cancel As New Button() With {.Text = "Annuler", .DialogResult = DialogResult.Cancel, .Location = New Point(295, 84)}
                f.Controls.AddRange(New Control() {lbl, box, ok, cancel})
                f.AcceptButton = ok : f.CancelButton = cancel
                Return If(f.ShowDialog() = DialogResult.OK, box.Text, "")
            End Using
        End Function
    End Class

End Namespace
