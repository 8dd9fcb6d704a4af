' Sends e-mail for the application through two entry points. SendMail hands every argument, in the
' same order, to STMailKit.SendMail and returns its result. SendMailold works with SocketTools
' objects directly: it validates and joins all recipient addresses, composes one MIME message with
' its attachments, then opens a separate SMTP connection for each recipient of that message and
' sends the same message to each. Errors are appended to the caller's msgErreur, and the Boolean
' result says whether at least one send succeeded.
Imports SocketTools
Imports ZenvaLin.Ralnono.Core.MailKit
Namespace Ralnono.Core.SSckTools

    Public Class SMail

        ''' <summary>
        ''' Unlike SendMailold, this takes OAuth2 inputs (clientId, cleSecret, optOauth2) and a
        ''' signature split into text and an image file; all of the sending is done by
        ''' STMailKit.SendMail.
        ''' </summary>
        Public Shared Function SendMail(Hostname As String, Port As Integer, _
                   authentification As Boolean, EnableSSL As Boolean, _
                   smtpUsername As String, smtpPassword As String, _
                   clientId As String, cleSecret As String, optOauth2 As Boolean,
                   MailObjet As String, MailBody As String, _
                   MailFrom As String, MailTo As ArrayList, mailToCopie As ArrayList, _
                   mailtoCopieCachee As ArrayList, _
                   MailAttache As ArrayList,
                   TxtSignature As String, fileImgSignature As String,
                   sansOptSecure As Boolean,
                   ByRef msgErreur As String) As Boolean

            Return STMailKit.SendMail(Hostname, Port, authentification, EnableSSL, smtpUsername, smtpPassword,
                                      clientId, cleSecret, optOauth2, MailObjet, MailBody, MailFrom, MailTo, mailToCopie, mailtoCopieCachee, MailAttache,
                                      TxtSignature, fileImgSignature, sansOptSecure, msgErreur)

        End Function

        ''' <summary>
        ''' Returns False with no message when MailTo is Nothing, False with the bad addresses when
        ''' any address fails EmailValide, and False when an exception is logged or nothing was
        ''' sent; it returns True once one recipient was sent, even if a later one failed.
        ''' </summary>
        Public Shared Function SendMailold(Hostname As String, Port As Integer,
                                   authentification As Boolean, EnableSSL As Boolean,
                                   smtpUsername As String, smtpPassword As String,
                                   MailObjet As String, MailBody As String,
                                   MailFrom As String, MailTo As ArrayList, mailToCopie As ArrayList,
                                   mailtoCopieCachee As ArrayList,
                                   MailAttache As ArrayList, signature As String,
                                   ByRef msgErreur As String) As Boolean

            Dim mailMsg As New MailMessage
            Dim dnsClient As New DnsClient
            Dim smtpClient As New SmtpClient

            smtpClient.Initialize("YOUR_SOCKETTOOLS_RUNTIME_KEY")
            dnsClient.Initialize("YOUR_SOCKETTOOLS_RUNTIME_KEY")
            ' Each SocketTools object is initialized before any other member is used on it.
            mailMsg.Initialize("YOUR_SOCKETTOOLS_RUNTIME_KEY")

            ' Address lists are built as semicolon-terminated strings, so MailTo {"A", "B"} gives
            ' "A;B;".
            Dim Tmailto As String = ""
            Dim TmailCopie As String = ""
            Dim TmailCopieCache As String = ""
            Dim emailinvalide As Boolean = False
            ' Every invalid address is collected, one per line, so they are all reported together
            ' rather than stopping at the first one.
            Dim toerrvalidemail As String = ""
            Dim errorvalidemail As String = ""

            Try
                If MailTo IsNot Nothing Then
                    For Each detailTo As String In MailTo
                        Tmailto = Tmailto & detailTo & ";"
                        If Not EmailValide(detailTo) Then
                            toerrvalidemail = toerrvalidemail & detailTo & vbCrLf
                            emailinvalide = True
                        End If
                    Next
                    ' The copy and blind-copy lists are read only inside the MailTo branch, so
                    ' they are ignored when MailTo is Nothing.
                    If mailToCopie IsNot Nothing Then
                        For Each detailCopy As String In mailToCopie
                            TmailCopie = TmailCopie & detailCopy & ";"
                            If Not EmailValide(detailCopy) Then
                                toerrvalidemail = toerrvalidemail & detailCopy & vbCrLf
                                emailinvalide = True
                            End If
                        Next
                    End If

                    If mailtoCopieCachee IsNot Nothing Then
                        For Each detailCopyCache As String In mailtoCopieCachee
                            TmailCopieCache = TmailCopieCache & detailCopyCache & ";"
                            If Not EmailValide(detailCopyCache) Then
                                toerrvalidemail = toerrvalidemail & detailCopyCache & vbCrLf
                                emailinvalide = True
                            End If
                        Next

                    End If
                Else
                    Return False
                End If
                If emailinvalide = True Then
                    ' msgErreur is appended to, not replaced, so any text the caller already put
                    ' in it is kept.
                    msgErreur = msgErreur & "Erreurs email:" & vbCrLf & toerrvalidemail & vbCrLf
                    Return False
                End If

                ' The message text is composed once here and sent unchanged to every recipient
                ' below.
                mailMsg.ComposeMessage(MailFrom, Tmailto, TmailCopie, TmailCopieCache, MailObjet, MailBody, signature, CType(1, MailMessage.MimeCharacterSet), CType(1, MailMessage.MimeEncoding))

                ' Attachments are added after composing; each ArrayList entry is turned into a
                ' file path with ToString.
                If Not IsNothing(MailAttache) Then
                    If MailAttache.Count > 0 Then
                        For i = 0 To MailAttache.Count - 1
                            mailMsg.AttachFile(MailAttache(i).ToString())
                        Next
                    End If
                End If

                Dim cptmailEnvoye As Integer = 0

                ' The loop runs over the recipient list of the composed message, not over MailTo,
                ' and gives each recipient its own connect, send and disconnect cycle.
                For i = 0 To mailMsg.Recipients - 1
                    Dim emailTo As String = mailMsg.Recipient(i)
                    ' Reset comes before the properties are set again, so host, port and
                    ' credentials are reapplied on every pass.
                    smtpClient.Reset()

                    ' Set the server host name and port
                    smtpClient.HostName = Hostname
                    smtpClient.RemotePort = Port

                    ' If authentication is required, specify the username and password and configure the client accordingly
                    If authentification = True Then
                        smtpClient.UserName = smtpUsername
                        smtpClient.Password = smtpPassword

                        ' Secure and Extended are set only when authentification and EnableSSL are
                        ' both True; with authentification False, EnableSSL has no effect here.
                        If Not EnableSSL = False Then
                            smtpClient.Secure = EnableSSL
                            smtpClient.Extended = True
                        End If
                    End If

                    ' Connect to the server and authenticate if required, upgrading the connection to SSL/TLS
                    ' if that is how the client has been configured
                    If Not smtpClient.Connect() Then
                        msgErreur = msgErreur & "Erreur connexion :" & vbCrLf & smtpClient.LastErrorString & vbCrLf
                        ' A failed connection ends the loop and skips the remaining recipients;
                        ' with three recipients and the second connection failing, cptmailEnvoye
                        ' is 1 and the function still returns True.
                        Exit For
                    End If

                    If Not smtpClient.SendMessage(MailFrom, emailTo, mailMsg.Message) Then
                        msgErreur = msgErreur & "Erreur envoi mail:" & vbCrLf & smtpClient.LastErrorString
                        smtpClient.Disconnect()
                        Exit For
                    End If

                    ' Disconnect from the server
                    smtpClient.Disconnect()
                    cptmailEnvoye = cptmailEnvoye + 1

                Next
                If cptmailEnvoye > 0 Then
                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                LogMsg(ex)
                Return False
            Finally
                ' As for FileTransfer in MyFTP: Dispose releases each object and closes a
                ' connection left open by an exception.
                smtpClient.Dispose()
                dnsClient.Dispose()
                mailMsg.Dispose()
            End Try

        End Function

    End Class
End Namespace
