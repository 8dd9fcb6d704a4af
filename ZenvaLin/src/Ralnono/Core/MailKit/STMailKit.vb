Imports MailKit
Imports MailKit.Net.Smtp
Imports MailKit.Security
Imports MailKit.Search
Imports MimeKit

Imports System.Threading


Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Util.Store

Namespace Ralnono.Core.MailKit
    ''' <summary>
    ''' Classe utilitaire pour la manipulation des mails via MailKit
    ''' </summary>
    Public Class STMailKit

        ''' <summary>
        ''' Cette fonction envoie des mails via MailKit
        ''' </summary>
        ''' <param name="Hostname">Nom du Serveur Smtp</param>
        ''' <param name="Port">Port du serveur smtp</param>
        ''' <param name="authentification">true si user et mot de passe obligatoire</param>
        ''' <param name="EnableSSL">True si SSL/TLS   True Service auth pour Outlook365 / OVH</param>
        ''' <param name="smtpUsername">user</param>
        ''' <param name="smtpPassword">MDP</param>
        ''' <param name="clientId">ncoming Server Clés</param>
        ''' <param name="cleSecret">Valeur cle</param>
        ''' <param name="OptOauth2">si true option Oauth2 d"authentification</param>
        ''' <param name="MailObjet">Objet du mail</param>
        ''' <param name="MailBody">Corps de message</param>
        ''' <param name="MailFrom">Expéditeur</param>
        ''' <param name="MailTo">Destinataire</param>
        ''' <param name="mailToCopie">Carbon CC</param>
        ''' <param name="mailtoCopieCachee">Carbon CCI</param>
        ''' <param name="MailAttache">Pièces jointes</param>
        ''' <param name="TxtSignature">Tetxte Signature HTML de MAil gere ici les images</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function SendMail(ByVal Hostname As String, Port As Integer,
                             ByVal authentification As Boolean, EnableSSL As Boolean, ByVal smtpUsername As String,
                             ByVal smtpPassword As String,
                             ByVal clientId As String, ByVal cleSecret As String, ByVal OptOauth2 As Boolean,
                             ByVal MailObjet As String, ByVal MailBody As String, ByVal MailFrom As String,
                             ByVal MailTo As ArrayList, ByVal mailToCopie As ArrayList,
                             ByVal mailtoCopieCachee As ArrayList, ByVal MailAttache As ArrayList, TxtSignature As String, fileImgSignature As String, sansOptSecure As Boolean, ByRef msgErreur As String) As Boolean

            ' Returns True once the message is sent. Return Nothing in this Boolean function
            ' yields False: this happens when MailTo is Nothing, or when an address is invalid,
            ' whose reasons are appended to msgErreur. Any exception puts its full text in
            ' msgErreur.
            Dim Mails As String = ""
            Dim MailsCC As String = ""
            Dim MailsCCI As String = ""
            Dim Erreur As Boolean = False
            Dim Erreur_Destinataire As String = ""
            Dim SMTPSERVER As String = ""

            Try

                '# Verification des adreses mails
                '# Destinataire
                If MailTo IsNot Nothing Then
                    ' All addresses are checked before the message is built. One invalid address
                    ' blocks the whole send, and every invalid one is listed.
                    For Each a As String In MailTo
                        Mails += a + ";"
                        If Global.ZenvaLin.Ralnono.Core.Mail.EmailValide(a) = False Then
                            Erreur_Destinataire = Erreur_Destinataire + a + vbCrLf
                            Erreur = True
                        End If
                    Next

                    '# Carbon Copy
                    If mailToCopie IsNot Nothing Then
                        For Each a As String In mailToCopie
                            MailsCC += a + ";"

                            If Global.ZenvaLin.Ralnono.Core.Mail.EmailValide(a) = False Then
                                Erreur_Destinataire = Erreur_Destinataire + a + vbCrLf
                                Erreur = True
                            End If
                        Next
                    End If

                    '# Carbon Copy Eache
                    If mailtoCopieCachee IsNot Nothing Then
                        For Each a As String In mailtoCopieCachee
                            MailsCCI += a + ";"
                            If Global.ZenvaLin.Ralnono.Core.Mail.EmailValide(a) = False Then
                                Erreur_Destinataire = Erreur_Destinataire + a + vbCrLf
                                Erreur = True
                            End If
                        Next
                    End If

                Else
                    Return Nothing
                End If

                '# Erreur Destination
                If Erreur Then
                    msgErreur = msgErreur + "Erreurs email:" + vbCrLf + Erreur_Destinataire + vbCrLf
                    Return Nothing
                End If

                Dim _myMail As New MimeMessage
                '#Expediteur
                _myMail.From.Add(New MimeKit.MailboxAddress(MailFrom, MailFrom))

                '#Destinatairesm dans une collection MIME

                For Each a As String In MailTo
                    _myMail.To.Add(New MimeKit.MailboxAddress(a, a))
                Next


                If Not IsNothing(mailToCopie) Then
                    '#Destinataires en Copie 
                    For Each a As String In mailToCopie
                        _myMail.Cc.Add(New MimeKit.MailboxAddress(a, a))
                    Next
                End If

                If Not IsNothing(mailtoCopieCachee) Then
                    '#Destinataires en Copie CCI
                    For Each a As String In mailtoCopieCachee
                        _myMail.Bcc.Add(New MimeKit.MailboxAddress(a, a))
                    Next
                End If

                '#Sujet du Mail
                _myMail.Subject = MailObjet

                Dim bodybuilder1 = New BodyBuilder
                Dim TextPart As TextPart

                TextPart = New TextPart(MimeKit.Text.TextFormat.Html)
                TextPart.Text = MailBody


                'Dans le corps du message 
                bodybuilder1.TextBody = MailBody

                '#Piece jointe
                '#Format de fichier Attache fichier 
                If Not IsNothing(MailAttache) Then

                    If MailAttache.Count > 0 Then
                        For i As Integer = 0 To MailAttache.Count - 1
                            bodybuilder1.Attachments.Add(MailAttache(i))
                        Next
                    End If

                End If

                If Not String.IsNullOrEmpty(fileImgSignature) Then
                    If System.IO.File.Exists(fileImgSignature) Then
                        bodybuilder1.LinkedResources.Add(fileImgSignature)
                        Dim TextPartSignature As MimeEntity = bodybuilder1.LinkedResources.Add(fileImgSignature)
                        ' A new Content-Id per message lets the HTML refer to the image as cid:.
                        TextPartSignature.ContentId = MimeKit.Utils.MimeUtils.GenerateMessageId()

                        If Not String.IsNullOrEmpty(TxtSignature) Then
                            'Mise en place de la signature formant du nom ,tel , mail ...
                            bodybuilder1.HtmlBody = MailBody + TxtSignature + String.Format("<img src=""cid:{0}"">", TextPartSignature.ContentId)
                        Else
                            'Sans signature
                            bodybuilder1.HtmlBody = MailBody + String.Format("<p></p><img src=""cid:{0}"">", TextPartSignature.ContentId)
                        End If

                    Else
                        bodybuilder1.HtmlBody = MailBody + "<br>" + TxtSignature
                    End If
                Else
                    bodybuilder1.HtmlBody = MailBody + "<br>" + TxtSignature
                End If


                _myMail.Body = bodybuilder1.ToMessageBody

                If OptOauth2 Then
                    '#Authentification Oauth2

                    Dim strUserID As String = ""
                    Dim strAccessToken As String = ""
                    Using _mySmtp As New SmtpClient()
                        _mySmtp.CheckCertificateRevocation = False

                        ' 60000 ms, which is 60 seconds per operation.
                        _mySmtp.Timeout = 60000


                        ' The token is fetched before connecting. The SASL OAuth2 mechanism gets it
                        ' with the mailbox address smtpUsername as user name.
                        If GetAccessTokenFail(clientId, cleSecret, strUserID, strAccessToken, msgErreur) = True Then
                            If ENABLESSL Then
                                _mySmtp.Connect(Hostname, Port, SecureSocketOptions.StartTls)
                            Else
                                ' In MailKit, useSsl False does not mean plain text only: STARTTLS
                                ' is still used when the server offers it.
                                _mySmtp.Connect(Hostname, Port, False)
                            End If

                            Dim ouath2 As SaslMechanismOAuth2 = New SaslMechanismOAuth2(smtpUsername, strAccessToken)

                            _mySmtp.Authenticate(ouath2)
                        End If
                        _mySmtp.Send(MimeKit.FormatOptions.Default, _myMail)
                        _mySmtp.Disconnect(True)
                    End Using
                Else
                    Using _mySmtp As New SmtpClient()
                        _mySmtp.CheckCertificateRevocation = False

                        _mySmtp.Timeout = 60000
                        '#Enlever l'authentification XOAUTH2
                        _mySmtp.AuthenticationMechanisms.Remove("XOAUTH2")


                        If ENABLESSL Then
                            _mySmtp.Connect(Hostname, Port, SecureSocketOptions.StartTls)
                        Else
                            If sansOptSecure Then
                                ' SecureSocketOptions.None never starts TLS, even when the server
                                ' offers STARTTLS.
                                _mySmtp.Connect(HOSTNAME, PORT, SecureSocketOptions.None)
                            Else
                                _mySmtp.Connect(Hostname, Port, False)
                            End If
                        End If

                        If authentification Then _mySmtp.Authenticate(smtpUsername, smtpPassword)
                        _mySmtp.Send(MimeKit.FormatOptions.Default, _myMail)
                        _mySmtp.Disconnect(True)
                    End Using
                End If
                Return True

            Catch ex As Exception
                Messaging.LogMsg(ex)
                msgErreur = ex.ToString()
                Return False
            End Try


        End Function


        ''' <summary>
        ''' Cette fonction récupère le token d'accès OAuth2
        ''' </summary>
        ''' <param name="strGmailClientId">Client Id Google API</param>
        ''' <param name="strGmailClientSecret">Client Secret Google API</param>
        ''' <param name="strUserId">ID compte à recuperer</param>
        ''' <param name="strAccessToken">Token de connexion à récuperer</param>
        ''' <param name="ErrorMsg">Message d erreur</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function GetAccessTokenFail(ByVal strGmailClientId As String,
                                              ByVal strGmailClientSecret As String,
                                              ByRef strUserId As String,
                                              ByRef strAccessToken As String,
                                              ByRef ErrorMsg As String) As Boolean
            Try
                Dim clientSecrets As New ClientSecrets() With {
                   .ClientId = strGmailClientId,
                   .ClientSecret = strGmailClientSecret
               }

                ' Note that "profile" is a default scope and doesn't need to be specified in
                ' the scope or additionalScopes parameters of AuthorizeAsync (as opposed to
                ' "email", "https://mail.google.com/", etc.).
                Dim scopes As String() = New String() {"https://mail.google.com/", "email"}

                ' AuthorizeAsync returns a UserCredential object which contains the Token
                Dim credential As UserCredential = GoogleWebAuthorizationBroker.AuthorizeAsync(clientSecrets, scopes, "utilisateur@mail.example", CancellationToken.None, Nothing).Result

                ' The token is refreshed only when it is expired according to the flow's own
                ' clock.
                If credential.Token.IsExpired(credential.Flow.Clock) Then
                    Dim result = credential.RefreshTokenAsync(CancellationToken.None).Result
                    If result Then
                    Else
                        ErrorMsg = "L'accès au token a expiré, mais nous pouvons pas l'actualiser."
                        Return True
                    End If
                End If

                ' Once we have a UserCredential object we can extract the Access Token which we 
                ' can use to seed the OAuth2 string
                strAccessToken = credential.Token.AccessToken
                ' UserId is the user key passed to AuthorizeAsync above. It names the stored token,
                ' not the mailbox, so it is not the SASL user name.
                strUserId = credential.UserId

                Return True
            Catch ex As Exception
                ErrorMsg = ex.Message
                ' Failures surfacing through .Result arrive wrapped, so the inner message is added
                ' for the real cause.
                If ex.InnerException IsNot Nothing Then
                    ErrorMsg += " / " + ex.InnerException.Message
                End If
                Return False
            End Try
        End Function

    End Class
End Namespace
