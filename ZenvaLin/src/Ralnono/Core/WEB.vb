' Offers two independent connectivity checks: an HTTP request to a public site, and a WMI query
' over the network adapters. Neither result is cached, so each call repeats the full check.
Imports System.Management
Imports System.Net

Namespace Ralnono.Core
Public Class Web

    Public Shared Function CheckForInternetConnection() As Boolean
        Try
            Using client = New WebClient()
                ' Any failure, such as DNS, timeout or an HTTP error, lands in the Catch and
                ' returns False. The opened stream is disposed without being read.
                Using stream = client.OpenRead("http://www.google.com")
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function

    Public Shared Function IsNetworkConnected() As Boolean
        Dim bConnecte As Boolean = False
        ' When Windows reports no network at all, the WMI query is skipped and False is returned.
        If System.Windows.Forms.SystemInformation.Network = True Then
            bConnecte = False
            Using searcher As New System.Management.ManagementObjectSearcher("SELECT NetConnectionStatus FROM Win32_NetworkAdapter")
                Using results As System.Management.ManagementObjectCollection = searcher.Get()
                    For Each manOb As System.Management.ManagementObject In results
                        If (Not (manOb.Item("NetConnectionStatus") Is Nothing)) Then
                            ' In Win32_NetworkAdapter, status 2 means Connected. Adapters with no
                            ' status are skipped, and the first connected adapter ends the search.
                            If (Convert.ToInt32(manOb.Item("NetConnectionStatus")) = 2) Then
                                bConnecte = True
                                Exit For
                            End If
                        End If
                    Next
                End Using
            End Using
        End If
        Return bConnecte
    End Function

End Class
End Namespace
