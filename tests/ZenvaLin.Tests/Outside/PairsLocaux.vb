Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Un serveur de la machine (FTP pyftpdlib ou SMTP aiosmtpd) lancé sur 127.0.0.1 pour un test, arrêté à la fin.
''' </summary>
Public NotInheritable Class PairLocal
    Implements IDisposable

    Public ReadOnly Port As Integer
    Public ReadOnly Dossier As String = Path.Combine(Path.GetTempPath(), "zenvalin_pair_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _processus As Process

    Private Sub New(arguments As Func(Of Integer, String, String))
        Directory.CreateDirectory(Dossier)
        Dim ecoute As New TcpListener(IPAddress.Loopback, 0)
        ecoute.Start()
        Port = CType(ecoute.LocalEndpoint, IPEndPoint).Port
        ecoute.Stop()
        _processus = Process.Start(New ProcessStartInfo("/usr/bin/python3", arguments(Port, Dossier)) With {
            .UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        _processus.BeginErrorReadLine()
        _processus.BeginOutputReadLine()
        ' Attend que le serveur accepte les connexions.
        For essai As Integer = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", Port)
                    Exit Sub
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Throw New InvalidOperationException("Le serveur local ne répond pas sur le port " & Port)
    End Sub

    ''' <summary>Serveur FTP sur le dossier Dossier, compte utilisateur / motdepasse, en écriture.</summary>
    Public Shared Function Ftp(utilisateur As String, motDePasse As String) As PairLocal
        Return New PairLocal(Function(p, d) String.Format("-m pyftpdlib -i 127.0.0.1 -p {0} -w -d ""{1}"" -u {2} -P {3}", p, d, utilisateur, motDePasse))
    End Function

    ''' <summary>
    ''' Puits SMTP aiosmtpd qui accepte toute authentification sans TLS et range chaque message reçu dans Dossier/new
    ''' (STMailKit s'authentifie toujours, ce que « python3 -m aiosmtpd » ne propose pas).
    ''' </summary>
    Public Shared Function Smtp() As PairLocal
        Const script As String =
            "import sys,time;from aiosmtpd.controller import Controller;from aiosmtpd.handlers import Mailbox;" &
            "from aiosmtpd.smtp import AuthResult;" &
            "c=Controller(Mailbox(sys.argv[2]),hostname='127.0.0.1',port=int(sys.argv[1])," &
            "authenticator=lambda *a:AuthResult(success=True),auth_require_tls=False);c.start();time.sleep(3600)"
        Return New PairLocal(Function(p, d) String.Format("-c ""{0}"" {1} ""{2}""", script, p, Path.Combine(d, "boite")))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            _processus.Kill()
            _processus.WaitForExit(5000)
        Catch ex As InvalidOperationException
        End Try
        Try
            Directory.Delete(Dossier, True)
        Catch ex As IOException
        End Try
    End Sub
End Class

''' <summary>
''' Ferme les boîtes de message que le programme ouvre pendant un test (dans leur propre boucle de messages) et garde
''' leur texte. Elles sont fermées par OK, ou par la réponse donnée (Oui pour confirmer).
''' </summary>
Public NotInheritable Class BoitesDeMessage
    Implements IDisposable

    Public ReadOnly Textes As New List(Of String)
    Private ReadOnly _minuteur As New Timer With {.Interval = 100}

    Public Sub New(Optional reponse As DialogResult = DialogResult.OK)
        AddHandler _minuteur.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If f.Modal AndAlso f.GetType().Name.Contains("MessageBox") Then
                                               Textes.Add(f.Text & " : " & String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                                               f.DialogResult = reponse
                                           End If
                                       Next
                                   End Sub
        _minuteur.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _minuteur.Dispose()
    End Sub
End Class
