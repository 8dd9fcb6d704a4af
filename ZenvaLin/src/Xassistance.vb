Imports DevExpress.XtraEditors

Public Class Xassistance

    Private Sub splTv_Click(sender As Object, e As EventArgs) Handles splTv.Click
        ' The path is relative to the working folder, which can differ from the application
        ' folder, so the tool may be missed.
        If IO.File.Exists(Environment.CurrentDirectory & "/tv.exe") Then
            Ralnono.Core.Process.Start(Environment.CurrentDirectory & "/tv.exe", "")
        Else

            ' When the tool is missing, open its download address instead.
            Ralnono.Core.Process.Start("http://www.remote-support.example/tv.exe", "")

        End If

    End Sub

    Private Sub SplAnyDesk_Click(sender As Object, e As EventArgs) Handles SplAnyDesk.Click


        If IO.File.Exists(Environment.CurrentDirectory & "/AnyDeskRALNONO.exe") Then
            Ralnono.Core.Process.Start(Environment.CurrentDirectory & "/AnyDeskRALNONO.exe", "")
        Else

            Ralnono.Core.Process.Start("https://get.anydesk.com/YOUR_CLIENT_ID/AnyDeskRALNONO.exe", "")

        End If

    End Sub

End Class
