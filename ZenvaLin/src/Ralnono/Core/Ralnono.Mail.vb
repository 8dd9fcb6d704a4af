' Builds and sends SMTP mail through System.Net.Mail, checking every recipient address against one
' regular expression before anything is sent. Each send routine follows the same path. It checks
' the addresses, then builds either the requested message or, if any address fails, a notice sent
' back to the sender that lists the bad addresses. It then configures an SmtpClient, sends, and
' disposes the message and its attachments. EnvoiEMail also loads an HTML signature into a
' RichEditControl and runs an exporter over it and the message before recipients are added, and
' CustomUriProvider answers the DevExpress IUriProvider callbacks for CSS and images.
Imports System.Net.Mail
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports NetMail
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Office.Services
Imports DevExpress.Office.Utils

Namespace Ralnono.Core
''' <summary>
''' Holds only Shared members and no fields, so calls share no state and need no particular order.
''' </summary>
Public Class Mail

#Region "Envoi d'un mail"

    ''' <summary>
    ''' Envoi un mail d'une source vers un destinataire
    ''' </summary>
    ''' <param name="Hostname">Source</param>
    ''' <param name="Port">25</param>
    ''' <param name="MailObjet">Object</param>
    ''' <param name="MailBody">texte du mail</param>
    ''' <param name="MailFrom">Source</param>
    ''' <param name="MailTo">exemple@exemple.fr</param>
    ''' <param name="MailAttache">chemin de l'attache</param>
    ''' <returns>Yes / No</returns>
    Public Shared Function SendMail(Hostname As String, Port As Integer, authentification As Boolean, EnableSSL As Boolean, smtpUsername As String, smtpPassword As String, MailObjet As String, MailBody As String,
                MailFrom As String, MailTo As ArrayList, mailToCopie As ArrayList, mailtoCopieCachee As ArrayList, MailAttache As ArrayList) As Boolean
        ' Any exception thrown before the send, such as an unparsable address, a missing
        ' attachment file or a null address in the lists, ends up in the outer Catch, which logs
        ' it and returns False.
        Try

            ' Vérifier les mails destinataires.
            Dim check = False
            ' listeErreur collects every invalid address, one per line, for the notice body; check
            ' turns True as soon as one address fails.
            Dim listeErreur = ""
            Dim listeDestinataires = ""
            ' A Nothing MailTo returns False at once, even if CC or BCC lists are given, because
            ' the CC and BCC checks sit inside this branch. An empty but non-null MailTo passes
            ' validation.
            If Not MailTo Is Nothing Then
                For Each mail As String In MailTo
                    If Not EmailValide(mail) Then
                        listeErreur += mail & vbNewLine
                        check = True
                    End If
                Next
                If Not mailToCopie Is Nothing Then
                    For Each mail As String In mailToCopie
                        If Not EmailValide(mail) Then
                            listeErreur += mail & vbNewLine
                            check = True
                        End If
                    Next
                End If
                If Not mailtoCopieCachee Is Nothing Then
                    For Each mail As String In mailtoCopieCachee
                        If Not EmailValide(mail) Then
                            listeErreur += mail & vbNewLine
                            check = True
                        End If
                    Next
                End If
            Else
                Return False
            End If

            Dim message As MailMessage
            ' When any address is invalid, the requested message is dropped entirely and a notice
            ' goes from MailFrom to MailFrom. A True result then means only that the notice was
            ' delivered.
            If check = True Then
                Dim sender = New MailAddress(MailFrom)
                Dim recipient = New MailAddress(MailFrom)
                message = New MailMessage(sender, recipient)
                message.IsBodyHtml = False

                'La Bodycase
                message.BodyEncoding = System.Text.Encoding.UTF8
                'Sujet
                message.Subject = "Erreur Automate :: Email destinataire non valide"
                'texte du mail
                message.Body = "Liste des adresses invalides:" & vbNewLine & listeErreur
                message.Body += vbNewLine & "Veuillez corriger cette adresse dans l'historique des envois et dans votre base client."
                Messaging.LogMsg("Email non valide [" & MailFrom & "] --> [" & listeErreur & "] via " & Hostname & "::" & Port, NivLog.traitement)
            Else
                ' Envoi du mail au destinataire valide.

                Dim sender = New MailAddress(MailFrom)
                ' The parameterless constructor is used because the list may hold several To
                ' addresses, which are added one by one below.
                message = New MailMessage
                message.From = sender

                message.IsBodyHtml = False
                'La Bodycase
                message.BodyEncoding = System.Text.Encoding.UTF8
                'Sujet
                message.Subject = MailObjet
                'texte du mail
                message.Body = MailBody


                If Not MailTo Is Nothing Then
                    For Each item As String In MailTo
                        message.[To].Add(New MailAddress(item))
                        listeDestinataires += item & ";"
                    Next
                End If

                If Not mailToCopie Is Nothing Then
                    For Each item As String In mailToCopie
                        message.CC.Add(New MailAddress(item))
                        listeDestinataires += item & ";"
                    Next
                End If

                If Not mailtoCopieCachee Is Nothing Then
                    For Each item As String In mailtoCopieCachee
                        message.Bcc.Add(New MailAddress(item))
                        listeDestinataires += item & ";"
                    Next
                End If

                'Attache
                If Not MailAttache Is Nothing Then
                    For Each Item As String In MailAttache
                        ' Null or empty paths are skipped. Each Attachment is built from a file
                        ' path, so a missing file throws here and the outer Catch returns False
                        ' before any connection is made.
                        If (Not String.IsNullOrEmpty(Item)) Then message.Attachments.Add(New Attachment(Item))
                    Next
                End If

                Messaging.LogMsg("Envoi du Mail [" & MailFrom & "] --> [" & listeDestinataires & "] via " & Hostname & "::" & Port, NivLog.traitement)

            End If

            Dim _Client As New SmtpClient(Hostname, Port)

            ' UseDefaultCredentials is set to False before Credentials is assigned because that
            ' setter resets Credentials, so the reverse order would lose the user name and
            ' password. EnableSsl is applied only on this branch; without authentication it stays
            ' at its default.
            If authentification Then
                _Client.UseDefaultCredentials = False
                Dim BasicAuth As New System.Net.NetworkCredential(smtpUsername, smtpPassword)
                _Client.Credentials = BasicAuth
                _Client.EnableSsl = EnableSSL
            Else
                _Client.UseDefaultCredentials = True
            End If

            ' Timeout is in milliseconds, so 600000 gives the send up to 10 minutes before it
            ' fails.
            _Client.Timeout = 600000
            Try
                _Client.Send(message)
                ' The attachments are disposed on both the success and failure branches so that
                ' the attached files are released whatever the outcome.
                message.Attachments.Dispose()
                message.Dispose()
                Return True
            Catch ex As Exception
                Call Messaging.LogMsg(ex)
                message.Attachments.Dispose()
                message.Dispose()
                Return False
            End Try
        Catch ex As Exception
            Call Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Envoi un mail d'une source vers un destinataire
    ''' </summary>
    ''' <param name="Hostname">Source</param>
    ''' <param name="Port">25</param>
    ''' <param name="MailObjet">Object</param>
    ''' <param name="MailBody">texte du mail</param>
    ''' <param name="MailFrom">Source</param>
    ''' <param name="MailTo">Destinataire</param>
    ''' <param name="MailAttache">chemin de l'attache</param>
    ''' <returns>Yes / No</returns>
    Public Shared Function SendMail(uow As UnitOfWork, Hostname As String, Port As Integer, MailObjet As String, MailBody As String,
               MailFrom As String, MailTo As String, MailAttache As String) As Boolean
        ' This single-recipient overload sets no credentials, SSL or timeout, so the SmtpClient
        ' runs with its defaults. The UnitOfWork is used only to log a failure.
        Try
            ' Vérifier le mail destinataire.
            Dim message As MailMessage
            ' A null MailTo makes the regex throw, which lands in the outer Catch and returns
            ' False. An invalid but non-null address switches to the notice sent back to MailFrom.
            If Not EmailValide(MailTo) Then
                Dim sender = New MailAddress(MailFrom)
                Dim recipient = New MailAddress(MailFrom)
                message = New MailMessage(sender, recipient)
                message.IsBodyHtml = False

                'La Bodycase
                message.BodyEncoding = System.Text.Encoding.UTF8
                'Sujet
                message.Subject = "Erreur Automate :: Email destinataire non valide"
                'texte du mail
                message.Body = "l'adresse [" & MailTo & "] est incorrecte."
                message.Body += vbNewLine & "Veuillez corriger cette adresse dans l'historique des envois et dans votre base client."
                Messaging.LogMsg("Email non valide [" & MailFrom & "] --> [" & MailTo & "] via " & Hostname & "::" & Port, NivLog.traitement)
            Else
                ' Envoi du mail au destinataire valide.

                Dim sender = New MailAddress(MailFrom)
                Dim recipient = New MailAddress(MailTo)
                message = New MailMessage(sender, recipient)
                message.IsBodyHtml = False

                'La Bodycase
                message.BodyEncoding = System.Text.Encoding.UTF8
                'Sujet
                message.Subject = MailObjet
                'texte du mail
                message.Body = MailBody
                'Attache
                If (Not String.IsNullOrEmpty(MailAttache)) Then message.Attachments.Add(New Attachment(MailAttache))
                Messaging.LogMsg("Envoi du Mail [" & MailFrom & "] --> [" & MailTo & "] via " & Hostname & "::" & Port, NivLog.traitement)
            End If

            Dim _Client As New SmtpClient(Hostname, Port)
            ' The Finally disposes the message whether or not Send throws; a send exception then
            ' goes on to the outer Catch, which logs it with uow and returns False. True is
            ' reached only after Send returns.
            Try
                _Client.Send(message)
            Finally
                message.Attachments.Dispose()
                message.Dispose()
            End Try
            Return True
        Catch ex As Exception
            Call Messaging.LogMsg(ex, uow)
            Return False
        End Try
    End Function

#End Region

#Region "Email"
    ''' <summary>
    ''' Valider une adresse E-Mail
    ''' </summary>
    Public Shared Function EmailValide(mail_address As String) As Boolean
        'VALIDATION D'UN Email
        Dim _rmail As New Text.RegularExpressions.Regex("^([a-zA-Z0-9_\-\.\+]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([a-zA-Z0-9\-]+\.)+))([a-zA-Z]{2,}|[0-9]{1,3})(\]?)$", Text.RegularExpressions.RegexOptions.IgnoreCase)
        Return _rmail.IsMatch(mail_address)
    End Function

    ''' <summary>
    ''' Ajouter un email
    ''' </summary>
    Public Shared Function ajouter(mail As String, tabDestinataire As ArrayList) As Boolean
        ' Returns only a verdict and never changes tabDestinataire. The result is True only for a
        ' valid address that no entry already holds, using case-sensitive string equality on mail.
        If EmailValide(mail) Then
            ' Each item in the list is cast to destinataire, so any other element type throws an
            ' InvalidCastException, and a Nothing list throws as well.
            For Each emailDestinataire As destinataire In tabDestinataire
                If emailDestinataire.mail = mail Then Return False
            Next
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Envoyer un mail
    ''' </summary>
    Public Shared Function EnvoiEMail(Hostname As String, Port As Integer, authentification As Boolean, EnableSSL As Boolean, smtpUsername As String, smtpPassword As String, MailObjet As String, MailBody As String,
               MailFrom As String, MailTo As ArrayList, mailToCopie As ArrayList, mailtoCopieCachee As ArrayList, MailAttache As ArrayList, signature As String, ByRef msgErreur As String) As Boolean
        ' s is declared outside the Try so that the Finally can dispose the RichEditControl on
        ' every exit, including the early Return False.
        Dim s As RichEditControl = Nothing
        Try

            ' Vérifier les mails destinataires.
            Dim check = False
            Dim listeErreur = ""
            Dim listeDestinataires = ""

            'gestion de la signature 
            s = New RichEditControl()


            ' Same validation as the list-based SendMail: Nothing for MailTo returns False, and CC
            ' and BCC are checked only when MailTo is present.
            If Not MailTo Is Nothing Then
                For Each mail As String In MailTo
                    If Not EmailValide(mail) Then
                        listeErreur += mail & vbNewLine
                        check = True
                    End If
                Next
                If Not mailToCopie Is Nothing Then
                    For Each mail As String In mailToCopie
                        If Not EmailValide(mail) Then
                            listeErreur += mail & vbNewLine
                            check = True
                        End If
                    Next
                End If
                If Not mailtoCopieCachee Is Nothing Then
                    For Each mail As String In mailtoCopieCachee
                        If Not EmailValide(mail) Then
                            listeErreur += mail & vbNewLine
                            check = True
                        End If
                    Next
                End If
            Else
                Return False
            End If

            Dim message As MailMessage
            If check = True Then
                Dim sender = New MailAddress(MailFrom)
                Dim recipient = New MailAddress(MailFrom)
                message = New MailMessage(sender, recipient)
                message.IsBodyHtml = False

                'La Bodycase
                message.BodyEncoding = System.Text.Encoding.UTF8
                'Sujet
                message.Subject = "Erreur Automate :: Email destinataire non valide"
                'texte du mail
                message.Body = "Liste des adresses invalides:" & vbNewLine & listeErreur
                message.Body += vbNewLine & "Veuillez corriger cette adresse dans l'historique des envois et dans votre base client."
                ' msgErreur is appended to rather than replaced, so a caller can pass in an
                ' existing text and collect several runs. Exceptions are only logged and never
                ' written to msgErreur.
                msgErreur += "Email non valide [" & MailFrom & "] --> [" & listeErreur & "] via " & Hostname & "::" & Port & vbNewLine

            Else
                ' The signature is loaded as HTML only on the valid-address path, so the error
                ' notice carries no signature.
                s.HtmlText = signature
                ' Envoi du mail au destinataire valide.


                Dim sender = New MailAddress(MailFrom)
                message = New MailMessage
                message.From = sender
                message.IsBodyHtml = False
                'La Bodycase
                message.BodyEncoding = System.Text.Encoding.UTF8
                'Sujet
                message.Subject = MailObjet
                'texte du mail
                message.Body = MailBody

                ' Création d'une instance de l'exportateur
                Dim exporter = New RichEditMailMessageExporter(s, message)
                ' Exporter les contenus RTF en code HTML
                exporter.Export()

                If Not MailTo Is Nothing Then
                    For Each item As String In MailTo
                        message.[To].Add(New MailAddress(item))
                        listeDestinataires += item & ";"

                    Next
                End If

                If Not mailToCopie Is Nothing Then
                    For Each item As String In mailToCopie
                        message.CC.Add(New MailAddress(item))
                        listeDestinataires += item & ";"

                    Next
                End If

                If Not mailtoCopieCachee Is Nothing Then
                    For Each item As String In mailtoCopieCachee
                        message.Bcc.Add(New MailAddress(item))
                        listeDestinataires += item & ";"

                    Next
                End If

                'Attache
                If Not MailAttache Is Nothing Then
                    For Each Item As String In MailAttache
                        If (Not String.IsNullOrEmpty(Item)) Then message.Attachments.Add(New Attachment(Item))

                    Next
                End If

            End If

            ' Client setup and the send follow the list-based SendMail: credentials before SSL, a
            ' 10-minute timeout, and disposal of the attachments and message on both branches.
            Dim _Client As New SmtpClient(Hostname, Port)

            If authentification Then
                _Client.UseDefaultCredentials = False
                Dim BasicAuth As New System.Net.NetworkCredential(smtpUsername, smtpPassword)
                _Client.Credentials = BasicAuth
                _Client.EnableSsl = EnableSSL
            Else
                _Client.UseDefaultCredentials = True
            End If



            _Client.Timeout = 600000
            Try
                _Client.Send(message)
                message.Attachments.Dispose()
                message.Dispose()
                Return True
            Catch ex As Exception
                Call Messaging.LogMsg(ex)
                message.Attachments.Dispose()
                message.Dispose()
                Return False
            End Try
        Catch ex As Exception
            Call Messaging.LogMsg(ex)
            Return False
        Finally
            If s IsNot Nothing Then s.Dispose()
        End Try
    End Function

#End Region

End Class

''' <summary>
''' Implements IUriProvider by returning fixed values without any lookup or file output.
''' </summary>
Public Class CustomUriProvider
    Implements IUriProvider

    ''' <summary>
    ''' Returns String.Empty whatever the root, style text or relative URI.
    ''' </summary>
    Public Function CreateCssUri(rootUri As String, styleText As String, relativeUri As String) As String Implements IUriProvider.CreateCssUri
        Return String.Empty
    End Function

    Public Function CreateImageUri(rootUri As String, image As OfficeImage, relativeUri As String) As String Implements IUriProvider.CreateImageUri
        ' Returns the image's own Uri and ignores rootUri and relativeUri, so the URI the image
        ' already carries is passed through unchanged.
        Return image.Uri
    End Function
End Class

End Namespace
