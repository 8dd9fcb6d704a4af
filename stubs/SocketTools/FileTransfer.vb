' Stand-in for the SocketTools FileTransfer component (commercial FTP client, not available here).
' Only the members MyFTP.vb calls. Each call hands on to the FluentFTP client (served, MIT), so the
' program talks to a real FTP server. The SSH option (SFTP) is not carried: Connect then fails
' with an explaining LastErrorString.
Imports FluentFTP

Namespace SocketTools

    ''' <summary>
    ''' FTP client session: connect, list a directory file by file, download, upload, rename, delete.
    ''' </summary>
    Public Class FileTransfer
        Implements IDisposable

        ''' <summary>Secure protocols that Connect may use (8 asks for TLS).</summary>
        Public Enum SecurityProtocols
            None = 0
            Tls = 8
        End Enum

        ''' <summary>Connection options (1 = explicit TLS after AUTH, 16384 = SSH/SFTP).</summary>
        <Flags>
        Public Enum FileTransferOptions
            None = 0
            ExplicitTls = 1
            SecureShell = 16384
        End Enum

        ''' <summary>One entry of a directory listing.</summary>
        Public Structure FileInformation
            Public FileName As String
            Public FileDate As Date
            Public IsDirectory As Boolean
        End Structure

        ''' <summary>Raised after each command with the server's reply.</summary>
        Public Class CommandEventArgs
            Inherits EventArgs
            Public Property ResultCode As Integer
            Public Property ResultString As String
        End Class

        ''' <summary>Raised while a file is transferred.</summary>
        Public Class ProgressEventArgs
            Inherits EventArgs
            Public Property Percent As Integer
        End Class

        Public Event OnCommand(sender As Object, e As CommandEventArgs)
        Public Event OnProgress(sender As Object, e As ProgressEventArgs)

        Private m_client As FtpClient
        Private m_listing As FtpListItem()
        Private m_listIndex As Integer

        Public Property Options As FileTransferOptions
        Public Property SecureProtocol As SecurityProtocols
        Public Property TraceFlags As Integer
        Public ReadOnly Property LastError As Integer
        Public ReadOnly Property LastErrorString As String = ""

        ''' <summary>
        ''' Keeps the runtime key the caller passes. The served client underneath needs no key.
        ''' </summary>
        Public Function Initialize(runtimeKey As String) As Boolean
            Return True
        End Function

        Public ReadOnly Property IsConnected As Boolean
            Get
                Return m_client IsNot Nothing AndAlso m_client.IsConnected
            End Get
        End Property

        Public Function Connect(hostName As String, remotePort As Integer, userName As String, password As String) As Boolean
            If (Options And FileTransferOptions.SecureShell) <> 0 Then
                Return Fail(-1, "SFTP (SSH) is not available in this FTP client.")
            End If
            Return Run(Function()
                           m_client = New FtpClient(hostName, userName, password, If(remotePort > 0, remotePort, 21))
                           If (Options And FileTransferOptions.ExplicitTls) <> 0 OrElse SecureProtocol <> SecurityProtocols.None Then
                               m_client.Config.EncryptionMode = FtpEncryptionMode.Explicit
                           End If
                           m_client.Connect()
                           Return m_client.IsConnected
                       End Function)
        End Function

        Public Function Disconnect() As Boolean
            If m_client Is Nothing Then Return False
            Return Run(Function()
                           If m_client.IsConnected Then m_client.Disconnect()
                           Return True
                       End Function)
        End Function

        Public Function ChangeDirectory(directory As String) As Boolean
            Return Run(Function()
                           m_client.SetWorkingDirectory(directory)
                           Return True
                       End Function)
        End Function

        Public Function MakeDirectory(directory As String) As Boolean
            Return Run(Function() m_client.CreateDirectory(directory))
        End Function

        ''' <summary>Reads the listing of the current directory; GetFirstFile/GetNextFile walk it.</summary>
        Public Function OpenDirectory() As Boolean
            m_listing = Nothing
            Return Run(Function()
                           m_listing = m_client.GetListing()
                           m_listIndex = 0
                           Return True
                       End Function)
        End Function

        Public Function GetFirstFile(ByRef fileInfo As FileInformation) As Boolean
            m_listIndex = 0
            Return GetNextFile(fileInfo)
        End Function

        Public Function GetNextFile(ByRef fileInfo As FileInformation) As Boolean
            If m_listing Is Nothing OrElse m_listIndex >= m_listing.Length Then Return False
            Dim item As FtpListItem = m_listing(m_listIndex)
            m_listIndex += 1
            fileInfo = New FileInformation With {
                .FileName = item.Name,
                .FileDate = item.Modified,
                .IsDirectory = (item.Type = FtpObjectType.Directory)}
            Return True
        End Function

        Public Function CloseDirectory() As Boolean
            m_listing = Nothing
            Return True
        End Function

        Public Function GetFile(localFile As String, remoteFile As String) As Boolean
            Return Run(Function() m_client.DownloadFile(localFile, remoteFile, FtpLocalExists.Overwrite, FtpVerify.None, AddressOf Progress) = FtpStatus.Success)
        End Function

        Public Function PutFile(localFile As String, remoteFile As String) As Boolean
            Return Run(Function() m_client.UploadFile(localFile, remoteFile, FtpRemoteExists.Overwrite, False, FtpVerify.None, AddressOf Progress) = FtpStatus.Success)
        End Function

        Public Function RenameFile(oldName As String, newName As String) As Boolean
            Return Run(Function()
                           m_client.Rename(oldName, newName)
                           Return True
                       End Function)
        End Function

        Public Function DeleteFile(remoteFile As String) As Boolean
            Return Run(Function()
                           m_client.DeleteFile(remoteFile)
                           Return True
                       End Function)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If m_client IsNot Nothing Then
                m_client.Dispose()
                m_client = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs one operation: on success clears the error and raises OnCommand with the last
        ''' reply; on failure keeps the reply or the exception text in LastError/LastErrorString.
        ''' </summary>
        Private Function Run(operation As Func(Of Boolean)) As Boolean
            Try
                Dim ok As Boolean = operation()
                Dim reply As FtpReply = m_client.LastReply
                Dim code As Integer = 0
                Integer.TryParse(reply.Code, code)
                RaiseEvent OnCommand(Me, New CommandEventArgs With {.ResultCode = code, .ResultString = reply.Message})
                If ok Then
                    _LastError = 0
                    _LastErrorString = ""
                Else
                    _LastError = code
                    _LastErrorString = reply.Message
                End If
                Return ok
            Catch ex As Exception
                Return Fail(-1, ex.Message)
            End Try
        End Function

        Private Function Fail(code As Integer, message As String) As Boolean
            _LastError = code
            _LastErrorString = message
            Return False
        End Function

        Private Sub Progress(p As FtpProgress)
            RaiseEvent OnProgress(Me, New ProgressEventArgs With {.Percent = CInt(Math.Max(0, Math.Min(100, p.Progress)))})
        End Sub

    End Class

End Namespace
