' Stand-in for the SocketTools MailMessage, SmtpClient and DnsClient components (commercial, not
' available here). Only the members Smail.SendMailold calls: the message is composed with MimeKit
' and sent with MailKit (both served, MIT).
Imports MimeKit

Namespace SocketTools

    ''' <summary>Composes one message and keeps its text and recipients.</summary>
    Public Class MailMessage
        Implements IDisposable

        Public Enum MimeCharacterSet
            [Default] = 0
            Utf8 = 1
        End Enum

        Public Enum MimeEncoding
            [Default] = 0
            QuotedPrintable = 1
            Base64 = 2
        End Enum

        Private m_message As MimeMessage
        Private m_builder As BodyBuilder
        Private ReadOnly m_recipients As New List(Of String)

        Public Function Initialize(runtimeKey As String) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Builds the message. Address lists are ";"-separated; the signature text follows the body.
        ''' </summary>
        Public Function ComposeMessage(mailFrom As String, mailTo As String, mailCc As String, mailBcc As String, subject As String, body As String, signature As String, charSet As MimeCharacterSet, encoding As MimeEncoding) As Boolean
            m_message = New MimeMessage()
            m_recipients.Clear()
            m_message.From.Add(MailboxAddress.Parse(mailFrom))
            AddAddresses(m_message.To, mailTo)
            AddAddresses(m_message.Cc, mailCc)
            AddAddresses(m_message.Bcc, mailBcc)
            m_message.Subject = subject
            ' The charSet and encoding arguments are ignored here, so MimeKit picks the text
            ' body's charset and transfer encoding itself, whereas the SocketTools method builds
            ' the message with the character set and encoding it is passed.
            m_builder = New BodyBuilder With {.TextBody = body & If(String.IsNullOrEmpty(signature), "", vbCrLf & signature)}
            Return True
        End Function

        Public Function AttachFile(fileName As String) As Boolean
            m_builder.Attachments.Add(fileName)
            Return True
        End Function

        Public ReadOnly Property Recipients As Integer
            Get
                Return m_recipients.Count
            End Get
        End Property

        Public ReadOnly Property Recipient(index As Integer) As String
            Get
                Return m_recipients(index)
            End Get
        End Property

        ''' <summary>The whole message text (headers and MIME body), Bcc left out.</summary>
        Public ReadOnly Property Message As String
            Get
                m_message.Body = m_builder.ToMessageBody()
                Dim bcc = m_message.Bcc.ToList()
                m_message.Bcc.Clear()
                Try
                    Return m_message.ToString()
                Finally
                    m_message.Bcc.AddRange(bcc)
                End Try
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            m_message = Nothing
            m_builder = Nothing
            m_recipients.Clear()
        End Sub

        Private Sub AddAddresses(list As InternetAddressList, addresses As String)
            If String.IsNullOrEmpty(addresses) Then Return
            For Each a As String In addresses.Split(";"c)
                If a.Trim() <> "" Then
                    list.Add(MailboxAddress.Parse(a.Trim()))
                    m_recipients.Add(a.Trim())
                End If
            Next
        End Sub
    End Class

    ''' <summary>SMTP session that sends a composed message text to one envelope recipient.</summary>
    Public Class SmtpClient
        Implements IDisposable

        Private m_client As MailKit.Net.Smtp.SmtpClient

        Public Property HostName As String
        Public Property RemotePort As Integer = 25
        Public Property UserName As String
        Public Property Password As String
        Public Property Secure As Boolean
        ''' <summary>
        ''' Extended is stored and reset but never read, so MailKit negotiates the session as it
        ''' always does, whereas in SocketTools this flag chooses whether extended SMTP commands are
        ''' used.
        ''' </summary>
        Public Property Extended As Boolean
        Public ReadOnly Property LastErrorString As String = ""

        Public Function Initialize(runtimeKey As String) As Boolean
            Return True
        End Function

        ''' <summary>Drops the session settings of the previous message.</summary>
        Public Sub Reset()
            Disconnect()
            HostName = Nothing
            RemotePort = 25
            UserName = Nothing
            Password = Nothing
            Secure = False
            Extended = False
            _LastErrorString = ""
        End Sub

        Public Function Connect() As Boolean
            Try
                m_client = New MailKit.Net.Smtp.SmtpClient()
                m_client.Connect(HostName, RemotePort, If(Secure, MailKit.Security.SecureSocketOptions.Auto, MailKit.Security.SecureSocketOptions.None))
                If Not String.IsNullOrEmpty(UserName) Then m_client.Authenticate(UserName, Password)
                Return True
            Catch ex As Exception
                _LastErrorString = ex.Message
                Return False
            End Try
        End Function

        Public Function SendMessage(mailFrom As String, mailTo As String, messageText As String) As Boolean
            Try
                Using stream As New System.IO.MemoryStream(System.Text.Encoding.UTF8.GetBytes(messageText))
                    Dim msg As MimeMessage = MimeMessage.Load(stream)
                    m_client.Send(msg, MailboxAddress.Parse(mailFrom), {MailboxAddress.Parse(mailTo)})
                End Using
                Return True
            Catch ex As Exception
                _LastErrorString = ex.Message
                Return False
            End Try
        End Function

        Public Sub Disconnect()
            If m_client IsNot Nothing Then
                If m_client.IsConnected Then m_client.Disconnect(True)
                m_client.Dispose()
                m_client = Nothing
            End If
        End Sub

        ''' <summary>Closes a connection still open.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Disconnect()
        End Sub
    End Class

    ''' <summary>Name resolver; SendMailold only initializes and disposes it.</summary>
    Public Class DnsClient
        Implements IDisposable

        Public Function Initialize(runtimeKey As String) As Boolean
            Return True
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
