' Stands in for the DevExpress type DevExpress.XtraBars.Alerter.AlertForm (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Alerter

    ''' <summary>A small notice window shown at the bottom right of the screen.</summary>
    Public Class AlertForm
        Inherits Form

        Public Sub New(caption As String, text As String)
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            ShowInTaskbar = False
            TopMost = True
            StartPosition = FormStartPosition.Manual
            Me.Text = caption
            ClientSize = New System.Drawing.Size(300, 90)
            Controls.Add(New Label() With {.Text = text, .Dock = DockStyle.Fill, .Padding = New Padding(8)})
            Dim wa = Screen.PrimaryScreen.WorkingArea
            Location = New System.Drawing.Point(wa.Right - Width - 8, wa.Bottom - Height - 8)
        End Sub
    End Class

End Namespace
