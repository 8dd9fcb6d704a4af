' Two click handlers each start a remote-support program. Each one looks for its executable in the
' application folder and starts it from there. If that file is missing, it hands a download web
' address to Ralnono.Core.Process.Start instead.
Imports DevExpress.XtraEditors

Public Class Xassistance

    Private Sub splTv_Click(sender As Object, e As EventArgs) Handles splTv.Click
        ' The path is taken from the application folder, whatever the working folder is.
        If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "tv.exe")) Then
            Ralnono.Core.Process.Start(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "tv.exe"), "")
        Else

            ' This branch runs only when the local tv.exe is absent.
            Ralnono.Core.Process.Start("http://www.remote-support.example/tv.exe", "")

        End If

    End Sub

    Private Sub SplAnyDesk_Click(sender As Object, e As EventArgs) Handles SplAnyDesk.Click


        ' This uses the same local-first check as splTv_Click, but with its own executable name
        ' and download address.
        If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AnyDeskRALNONO.exe")) Then
            Ralnono.Core.Process.Start(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AnyDeskRALNONO.exe"), "")
        Else

            Ralnono.Core.Process.Start("https://get.anydesk.com/YOUR_CLIENT_ID/AnyDeskRALNONO.exe", "")

        End If

    End Sub

End Class
