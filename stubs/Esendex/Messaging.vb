' Stand-in for the esendex .NET SDK (SMS gateway client; the gateway can't be reached here).
' Only the members 001 calls. Each message sent is given a batch id and appended to a local
' outbox file, Outbox.Path, one tab-separated line per message:
' date, account reference, originator, number, text, batch id.
Imports System.IO

Namespace com.esendex.sdk.messaging

    ''' <summary>One SMS to send: recipient number, text and the account it is sent from.</summary>
    Public Class SmsMessage
        Public Property Recipients As String
        Public Property Body As String
        Public Property AccountReference As String
        Public Property Originator As String

        Public Sub New(recipients As String, body As String, accountReference As String)
            Me.Recipients = recipients
            Me.Body = body
            Me.AccountReference = accountReference
        End Sub
    End Class

    ''' <summary>What the gateway answers for a sent message.</summary>
    Public Class MessagingResult
        Public Property BatchId As Guid
    End Class

    ''' <summary>Sends messages for one account login.</summary>
    Public Class MessagingService
        Private ReadOnly m_user As String

        Public Sub New(user As String, password As String)
            m_user = user
        End Sub

        ''' <summary>
        ''' Records the message in the outbox and returns its batch id. A message without a number
        ''' or without text is refused, as the gateway does.
        ''' </summary>
        Public Function SendMessage(message As SmsMessage) As MessagingResult
            If message Is Nothing OrElse String.IsNullOrWhiteSpace(message.Recipients) Then
                Throw New ArgumentException("The message has no recipient.")
            End If
            If String.IsNullOrEmpty(message.Body) Then
                Throw New ArgumentException("The message has no text.")
            End If
            Dim result As New MessagingResult With {.BatchId = Guid.NewGuid()}
            Outbox.Append(message, result.BatchId)
            Return result
        End Function
    End Class

    ''' <summary>The local file where sent messages are kept.</summary>
    Public NotInheritable Class Outbox
        Private Shared ReadOnly s_lock As New Object

        ''' <summary>Under the user's local application data folder (temp folder when there is none).</summary>
        Public Shared ReadOnly Property Path As String
            Get
                Dim root As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
                If String.IsNullOrEmpty(root) Then root = IO.Path.GetTempPath()
                Return IO.Path.Combine(root, "esendex", "outbox.txt")
            End Get
        End Property

        Friend Shared Sub Append(message As SmsMessage, batchId As Guid)
            Dim fields As String() = {Date.Now.ToString("s"), message.AccountReference, message.Originator,
                                      message.Recipients, message.Body, batchId.ToString()}
            Dim line As String = String.Join(vbTab, fields.Select(Function(f) If(f, "").Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " ")))
            SyncLock s_lock
                Directory.CreateDirectory(IO.Path.GetDirectoryName(Path))
                File.AppendAllText(Path, line & vbLf)
            End SyncLock
        End Sub
    End Class

End Namespace
