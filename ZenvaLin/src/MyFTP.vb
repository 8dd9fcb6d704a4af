' Wraps a SocketTools FileTransfer client for one FTP server whose host, port, credentials and
' security mode are fixed when the object is built. Each public transfer method opens its own
' session through Connexion, works in one remote directory, and on its normal path disconnects and
' disposes the client, so ftpClient is only meaningful inside a single call. The download and
' archive methods follow the same pattern: list the remote directory into ftpFileList while
' filtering names, collect the chosen names, then act on each one. Results come back as a return
' value and, for the import methods, as error lines appended to a caller-supplied string. Client
' events write a command log and can drive a progress bar.
Imports System.IO
Imports System.IO.Path
Imports SocketTools
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports System.Configuration

''' <summary>
''' classe utilitaire pour les transferts FTP
''' </summary>
Public Class MyFTP

    ''' <summary>
    ''' Adresse IP du serveur FTP distant
    ''' </summary>
    Private sHote As String

    ''' <summary>
    ''' Numéro de Port du serveur FTP distant
    ''' </summary>
    Private sPort As Integer
    ''' <summary>
    ''' Nom d'utilisateur de connexion au serveur FTP distant
    ''' </summary>
    Private sUser As String

    ''' <summary>
    ''' Mot de passe de connexion au serveur FTP distant
    ''' </summary>
    Private sPassword As String

    ''' <summary>
    ''' Option cyptage par TLS/SSL
    ''' </summary>
    Private isExplicitTLS As Boolean = False

    ''' <summary>
    ''' Read only by Connexion, and only when isExplicitTLS is False, so explicit TLS takes
    ''' precedence when both flags are set.
    ''' </summary>
    Private isOptionSSH As Boolean = False

    ''' <summary>
    ''' Connexion replaces this instance on every call, and each operation disposes it at the end;
    ''' WithEvents re-attaches the OnCommand and OnProgress handlers below to whichever instance is
    ''' assigned.
    ''' </summary>
    Private WithEvents ftpClient As FileTransfer
    ''' <summary>
    ''' Each accepted entry is stored at index nFileCount, then the array is grown by ReDim
    ''' Preserve, so its length stays one more than the count and the last slot is an empty
    ''' placeholder.
    ''' </summary>
    Private ftpFileList() As FileTransfer.FileInformation
    ''' <summary>
    ''' Number of entries accepted into ftpFileList in the current listing; every listing method
    ''' resets it to 0 before reading the directory.
    ''' </summary>
    Private nFileCount As Integer

    ''' <summary>
    ''' OnProgress writes to this bar only when it is not Nothing.
    ''' </summary>
    Private oProgressBar As ProgressBarControl

    ''' <summary>
    ''' constructeur de la classe FTP
    ''' </summary>
    ''' <param name="hote">Adresse IP du serveur FTP distant</param>
    ''' <param name="port">Numéro de port du serveur FTP distant</param>
    ''' <param name="user">Nom d'utilisateur de connexion au serveur FTP distant</param>
    ''' <param name="pwd">Mot de passe de connexion au serveur FTP distant</param>
    Public Sub New(hote As String, port As Integer, user As String, pwd As String, explicitTLS As Boolean, optionSSH As Boolean)
        ' Only stores the settings; no network activity happens until Connexion is called.
        sHote = hote
        sPort = port
        sUser = user
        sPassword = pwd
        isExplicitTLS = explicitTLS
        isOptionSSH = optionSSH
    End Sub

    ''' <summary>
    ''' connexion au serveur FTP
    ''' </summary>
    Public Function Connexion() As Boolean
        ' Returns True only when a network is available and Connect succeeds. On a failed Connect
        ' the new client is disposed here; on success the caller owns the open session and must
        ' end it with Deconnexion or Disconnect and Dispose.
        Try
            ' When no network is available, no new client is created and ftpClient keeps whatever
            ' instance the previous call left behind.
            If My.Computer.Network.IsAvailable Then
                ftpClient = New FileTransfer
                ' Initialize has to run before any property is set or Connect is called; any
                ' exception in this block is shown in a message box titled for a licence check,
                ' and the method returns False.
                ftpClient.Initialize("YOUR_SOCKETTOOLS_LICENSE_KEY")
                If isExplicitTLS Then
                    ' Explicit TLS sets both SecureProtocol and Options from fixed numeric enum
                    ' values; the SSH flag is consulted only in the Else branch.
                    ftpClient.SecureProtocol = CType(8, FileTransfer.SecurityProtocols)
                    ftpClient.Options = CType(1, FileTransfer.FileTransferOptions)
                Else
                    If isOptionSSH Then
                        ftpClient.Options = CType(16384, FileTransfer.FileTransferOptions)
                    Else
                        ' Zero clears every option flag for a plain connection.
                        ftpClient.Options = 0
                    End If
                End If
                ' Uses the host, port and credentials stored by the constructor.
                If (ftpClient.Connect(sHote, sPort, sUser, sPassword)) Then
                    Return True
                Else
                    ftpClient.Dispose()
                    Return False
                End If
            Else
                'nous n'avons pas acces au resau inetrnet
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Vérification licence")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Déconnexion
    ''' </summary>
    Private Sub Deconnexion()
        ' Expects the open client left by a successful Connexion. It ends the session and then
        ' releases the client, so ftpClient must not be used again until the next Connexion.
        ftpClient.Disconnect()
        ftpClient.Dispose()
    End Sub

    ''' <summary>
    ''' permet de copier un fichier arpès connexion au serveur distant
    ''' </summary>
    ''' <param name="nomLocal">nom complet du fichier source</param>
    ''' <param name="nomDistant">nom complet que l'on veut donner au nouveau fichier</param>
    Public Function putFile(nomLocal As String, nomDistant As String, repertoire1 As String, repertoire2 As String) As Boolean

        ' Both directories are handled in order on the same session. When the change into
        ' repertoire1 succeeds, a relative repertoire2 is resolved inside it. The method returns
        ' True once these steps complete, whatever PutFile reports.
        Try
            If (Me.Connexion()) Then
                If (Not ftpClient.ChangeDirectory(repertoire1)) Then
                    ftpClient.MakeDirectory(repertoire1)
                End If

                ' Both branches upload with the same names; only the branch for a missing
                ' directory creates repertoire2 first.
                If (Not ftpClient.ChangeDirectory(repertoire2)) Then
                    ftpClient.MakeDirectory(repertoire2)
                    ftpClient.PutFile(nomLocal, nomDistant)
                Else
                    ftpClient.PutFile(nomLocal, nomDistant)
                End If

                Me.Deconnexion()
                Return True
            Else
                ' A failed connection is shown to the user and returns False, while an exception
                ' returns False without any message.
                XtraMessageBox.Show("La connexion au serveur n'a pu aboutir.", "Pas de connection", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' récupération du dernier fichier déposé sur le serveur via synchro
    ''' </summary>
    ''' <param name="repertoireLocal">le répertoire local</param>
    ''' <param name="repertoireDistant">le répertoire distant du FTP</param>
    ''' <param name="SrcType">librairie</param>
    ''' <param name="SrcFormat">table</param>
    ''' <param name="SrcUser">user</param>
    ''' <param name="SrcHote">FTP</param>
    Function getRecentFile(repertoireLocal As String, repertoireDistant As String, SrcType As String, SrcFormat As String, SrcUser As String, SrcHote As String) As String


        ' Lists repertoireDistant, keeps the simple file names modified in the last 24 hours, and
        ' downloads into repertoireLocal the one that sorts last by name. Every failure is
        ' returned as text prefixed with SrcType, SrcFormat and SrcUser.
        Dim oFileinfo As New FileTransfer.FileInformation()
        Dim nomRecentDistant As String
        Dim nomRecentLocal As String
        Dim diff As Long

        ' Holds names, not dates. The Sort below orders them with the default string comparison,
        ' so the last one is the newest only when names sort in time order, as names with a
        ' fixed-width yyyyMMdd_HHmmss stamp such as those from CreerFichierHorodater do.
        Dim colDateFile As New ArrayList

        Try
            If (Me.Connexion()) Then
                If (ftpClient.IsConnected) Then
                    nFileCount = 0
                    ' ReDim to upper bound 0 gives a one-slot array ready for the first accepted
                    ' entry.
                    ReDim ftpFileList(nFileCount)
                    ftpClient.ChangeDirectory(repertoireDistant)
                    ftpClient.OpenDirectory()
                    Dim fExist As Boolean = ftpClient.GetFirstFile(oFileinfo)
                    While fExist
                        ' Dot entries and any name that is not a bare file name are skipped, so
                        ' names holding path separators never reach the local path built below.
                        If oFileinfo.FileName <> "." And oFileinfo.FileName <> ".." And EstNomFichierSimple(oFileinfo.FileName) Then
                            ftpFileList(nFileCount) = oFileinfo
                            ' DateDiff by hour truncates. A file 24 h 50 min old gives 24 and is
                            ' kept, one 25 h old gives 25 and is dropped, and a server date in the
                            ' future gives a negative value that also passes.
                            diff = DateDiff(DateInterval.Hour, oFileinfo.FileDate, Date.Now)
                            If diff <= 24 Then
                                colDateFile.Add(oFileinfo.FileName)
                            End If

                            nFileCount = nFileCount + 1
                            ' Keeps the stored entries and adds one empty slot for the next one.
                            ReDim Preserve ftpFileList(nFileCount)
                        End If
                        fExist = ftpClient.GetNextFile(oFileinfo)
                    End While
                    ftpClient.CloseDirectory()
                    ' Re-enters the same directory after the listing is closed, so GetFile below
                    ' resolves the bare name there.
                    ftpClient.ChangeDirectory(repertoireDistant)

                    'récuperer le fichier le plus récent
                    If colDateFile.Count > 0 Then
                        colDateFile.Sort()
                        nomRecentDistant = (colDateFile.Item(colDateFile.Count - 1)).ToString


                        ' Plain concatenation, so repertoireLocal must end with a separator:
                        ' C:\in\ plus a.txt gives C:\in\a.txt.
                        nomRecentLocal = repertoireLocal & nomRecentDistant
                        Dim retour As String
                        If Not ftpClient.GetFile(nomRecentLocal, nomRecentDistant) Then
                            retour = SrcType & " " & SrcFormat & " - " & SrcUser & " : Problème lors de la copie du fichier"
                        Else
                            ' Nothing means success. The Catch returns an error text after its
                            ' message box.
                            retour = Nothing
                        End If

                        ' Both branches close and release the client before returning, so no
                        ' session outlives the call on these paths.
                        ftpClient.Disconnect()
                        ftpClient.Dispose()
                        Return retour
                    Else
                        ftpClient.Disconnect()
                        ftpClient.Dispose()
                        Return SrcType & " " & SrcFormat & " - " & SrcUser & " : Il n'y pas de fichier datant de moins de 24h."
                    End If
                Else

                    'Connexion impossible ou étrange (pb d'autorisation ?!)
                    Return SrcType & " " & SrcFormat & " - " & SrcUser & " : La connexion au serveur n'a pu aboutir."
                End If
            Else
                ' Reached when Connexion returns False, which includes the case of no available
                ' network.
                Return SrcType & " " & SrcFormat & " - " & SrcUser & " : La connexion au serveur n'a pu aboutir."
            End If
        Catch ex As Exception
            ' Shows the exception to the user and also returns it inside the prefixed message.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Return SrcType & " " & SrcFormat & " - " & SrcUser & " : " & ex.Message
        End Try


    End Function


    ''' <summary>
    ''' Writes the current time and the message to the label, then DoEvents lets the form repaint
    ''' during a long run on the UI thread. DoEvents also processes other queued input, so UI events
    ''' can run before this returns.
    ''' </summary>
    Public Shared Sub LogMsgImport(ByVal msg As String, Lblctr As LabelControl)
        Lblctr.Text = Now & " : " & msg
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' transfere tous les fichiers extension EXT contenu dans le FTP sur le disque
    ''' </summary>
    ''' <param name="oFtp">rep FTP, rep local, extension du fichier</param>
    Public Function transfertFtpVersLocal(oFtp As ORDER.FTP, ByRef TxtErreur As String, ByRef labelMsg As LabelControl, ByRef oDicoFile As Dictionary(Of String, DateTime)) As Boolean
        ' Downloads from ftp_repertoireFtp to ftp_repertoireLocal every simple file name ending
        ' with one of the ';'-separated extensions. The file named in ftp_dernNomFileImport is
        ' downloaded again only when its server date is later than ftp_dernDateImport. Each
        ' selected name and its date are added to oDicoFile.
        Dim oFileinfo As New FileTransfer.FileInformation()
        Dim colFileFtp As New ArrayList
        Dim colFileToCopy As New ArrayList

        Dim nomFichierFtp As String
        Dim nomLocal As String
        Dim nomSimpleFichier As String
        Dim extensionFichier As String
        Dim nomBakup As String = ""
        Dim nomDistant As String = ""
        Dim nomRepBakup As String = ""
        Dim BakcupFlag As Boolean = False
        Dim repBackupDistant As String = ""
        Dim extension As String = ""
        Dim tempLocalDir As ArrayList = Nothing
        Dim oUow As New UnitOfWork
        Dim infoFromProject As String = ""
        Dim cpt As Integer = 0

        Dim oExtension As String() = Nothing


        Dim isExistingFile As Boolean = False

        Try
            If (Me.Connexion()) Then
                If (ftpClient.IsConnected) Then
                    nFileCount = 0
                    ReDim ftpFileList(nFileCount)
                    ftpClient.ChangeDirectory(oFtp.ftp_repertoireFtp)
                    ftpClient.OpenDirectory()
                    Dim fExist As Boolean = ftpClient.GetFirstFile(oFileinfo)


                    If Not String.IsNullOrEmpty(oFtp.ftp_extension) Then
                        ' Split keeps empty parts: '.csv;.txt' gives two extensions, but '.csv;'
                        ' gives '.csv' and an empty string, and EndsWith of an empty string is
                        ' True for any name, so a trailing ';' accepts every simple file name.
                        oExtension = oFtp.ftp_extension.Split(";"c)
                    Else
                        oExtension = Nothing
                    End If

                    ' When no extension is configured, the listing is opened but never read, so
                    ' nothing is selected or copied.
                    If oExtension IsNot Nothing AndAlso oExtension.Length > 0 Then
                        While fExist

                            If oFileinfo.IsDirectory And oFileinfo.FileName = oFtp.ftp_nomRepertoireBackup Then
                                BakcupFlag = True
                            End If

                            ' Each extension is tested on its own. A name matching two of them,
                            ' such as a.txt with '.txt' and 'txt', is handled twice and reaches
                            ' oDicoFile.Add twice; Add throws on the repeated key and the Catch
                            ' returns False. The same happens when the caller's dictionary already
                            ' holds the name.
                            For i As Integer = 0 To oExtension.Count - 1
                                Debug.Print("extension : " & oExtension(i).ToString)
                                Debug.Print(oFileinfo.FileName)
                                ' EndsWith with a string argument is case-sensitive and
                                ' culture-sensitive, so '.CSV' does not match '.csv'.
                                If oFileinfo.FileName <> "." And oFileinfo.FileName <> ".." And oFileinfo.FileName.EndsWith(oExtension(i).ToString) And EstNomFichierSimple(oFileinfo.FileName) Then
                                    ftpFileList(nFileCount) = oFileinfo
                                    colFileFtp.Add(oFileinfo.FileName)
                                    ' Any name other than the one last imported is always taken.
                                    If oFtp.ftp_dernNomFileImport <> oFileinfo.FileName Then
                                        colFileToCopy.Add(oFileinfo.FileName)
                                        oDicoFile.Add(oFileinfo.FileName, oFileinfo.FileDate)

                                        isExistingFile = True
                                    Else
                                        If oFileinfo.FileDate > oFtp.ftp_dernDateImport Then
                                            colFileToCopy.Add(oFileinfo.FileName)
                                            oDicoFile.Add(oFileinfo.FileName, oFileinfo.FileDate)
                                            isExistingFile = True
                                        End If

                                    End If

                                    nFileCount = nFileCount + 1
                                    ReDim Preserve ftpFileList(nFileCount)

                                End If
                            Next
                            fExist = ftpClient.GetNextFile(oFileinfo)
                        End While
                    End If

                    ftpClient.CloseDirectory()
                    ftpClient.ChangeDirectory(oFtp.ftp_repertoireFtp)

                    If colFileToCopy.Count > 0 Then
                        For i As Integer = 0 To colFileToCopy.Count - 1
                            nomFichierFtp = (colFileToCopy.Item(i)).ToString
                            nomSimpleFichier = System.IO.Path.GetFileNameWithoutExtension(nomFichierFtp)
                            extensionFichier = System.IO.Path.GetExtension(nomFichierFtp)
                            ' Plain concatenation, so ftp_repertoireFtp must end with '/': '/in/'
                            ' and 'a.csv' give '/in/a.csv'.
                            nomDistant = oFtp.ftp_repertoireFtp & nomFichierFtp

                            'test si rep Backup existe
                            repBackupDistant = oFtp.ftp_repertoireLocal & oFtp.ftp_nomRepertoireBackup & "\"
                            ' Only makes sure the local backup folder exists; this method writes
                            ' nothing into it.
                            If (Not Directory.Exists(repBackupDistant)) Then
                                Directory.CreateDirectory(repBackupDistant)
                            End If

                            nomLocal = oFtp.ftp_repertoireLocal & nomFichierFtp

                            '1. copier vers le répertoire local
                            If (Not ftpClient.GetFile(nomLocal, nomDistant)) Then
                                ' A failed download adds a line to TxtErreur and the loop
                                ' continues with the next file; cpt counts the successful
                                ' downloads.
                                TxtErreur &= " Problème lors de la copie du fichier : '" & nomFichierFtp & "' vers le répertoire Local" & vbCrLf
                            Else
                                cpt += 1
                            End If
                        Next
                    Else
                        If isExistingFile Then
                            TxtErreur &= " Il n'y pas de fichier sur le FTP." & vbCrLf
                        Else
                            'Pas d'erreur, c'est normal
                        End If


                    End If
                    ' The session is closed whether or not some downloads failed.
                    ftpClient.Disconnect()
                    ftpClient.Dispose()
                Else
                    TxtErreur &= " La connexion au serveur n'a pu aboutir." & vbCrLf
                End If
            Else
                TxtErreur &= " La connexion au serveur n'a pu aboutir." & vbCrLf
            End If


            ' Success is judged only by TxtErreur, which this method only appends to, so the
            ' caller must pass in an empty string to be able to get True.
            If Not String.IsNullOrEmpty(TxtErreur) Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            ' An exception is logged and returns False; on this path the client is not
            ' disconnected or disposed here.
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' transfere tous les fichiers extension EXT contenu dans le FTP sur le disque
    ''' en fonction fichier == Date attendu
    ''' </summary>
    ''' <param name="oFtp">rep FTP, rep local, extension du fichier</param>
    Public Function transfertFtpVersLocalByDate(oFtp As ORDER.FTP, myDate As Date, ByRef TxtErreur As String, ByRef labelMsg As LabelControl, ByRef oDicoFile As Dictionary(Of String, DateTime)) As Boolean
        ' Same flow as transfertFtpVersLocal, but selection depends only on the date: every
        ' matching simple file dated strictly after myDate is downloaded, whatever
        ' ftp_dernNomFileImport holds.
        Dim oFileinfo As New FileTransfer.FileInformation()
        Dim colFileFtp As New ArrayList
        Dim colFileToCopy As New ArrayList

        Dim nomFichierFtp As String
        Dim nomLocal As String
        Dim nomSimpleFichier As String
        Dim extensionFichier As String
        Dim nomBakup As String = ""
        Dim nomDistant As String = ""
        Dim nomRepBakup As String = ""
        Dim BakcupFlag As Boolean = False
        Dim repBackupDistant As String = ""
        Dim extension As String = ""
        Dim tempLocalDir As ArrayList = Nothing
        Dim oUow As New UnitOfWork
        Dim infoFromProject As String = ""
        Dim cpt As Integer = 0

        Dim oExtension As String() = Nothing


        Dim isExistingFile As Boolean = False

        Try
            If (Me.Connexion()) Then
                If (ftpClient.IsConnected) Then
                    nFileCount = 0
                    ReDim ftpFileList(nFileCount)
                    ftpClient.ChangeDirectory(oFtp.ftp_repertoireFtp)
                    ftpClient.OpenDirectory()
                    Dim fExist As Boolean = ftpClient.GetFirstFile(oFileinfo)


                    If Not String.IsNullOrEmpty(oFtp.ftp_extension) Then
                        oExtension = oFtp.ftp_extension.Split(";"c)
                    Else
                        oExtension = Nothing
                    End If

                    If oExtension IsNot Nothing AndAlso oExtension.Length > 0 Then
                        While fExist

                            If oFileinfo.IsDirectory And oFileinfo.FileName = oFtp.ftp_nomRepertoireBackup Then
                                BakcupFlag = True
                            End If

                            For i As Integer = 0 To oExtension.Count - 1
                                Debug.Print("extension : " & oExtension(i).ToString)
                                Debug.Print(oFileinfo.FileName)
                                If oFileinfo.FileName <> "." And oFileinfo.FileName <> ".." And oFileinfo.FileName.EndsWith(oExtension(i).ToString) And EstNomFichierSimple(oFileinfo.FileName) Then
                                    ftpFileList(nFileCount) = oFileinfo
                                    colFileFtp.Add(oFileinfo.FileName)
                                    ' Strictly later, so a file dated exactly myDate is not
                                    ' downloaded; MiseEnArchiveSurFTP, given the same myDate,
                                    ' selects exactly the files dated on or before it.
                                    If oFileinfo.FileDate > myDate Then
                                        colFileToCopy.Add(oFileinfo.FileName)
                                        oDicoFile.Add(oFileinfo.FileName, oFileinfo.FileDate)
                                        isExistingFile = True
                                    End If

                                    nFileCount = nFileCount + 1
                                    ReDim Preserve ftpFileList(nFileCount)

                                End If
                            Next
                            fExist = ftpClient.GetNextFile(oFileinfo)
                        End While
                    End If

                    ftpClient.CloseDirectory()
                    ftpClient.ChangeDirectory(oFtp.ftp_repertoireFtp)

                    If colFileToCopy.Count > 0 Then
                        For i As Integer = 0 To colFileToCopy.Count - 1
                            nomFichierFtp = (colFileToCopy.Item(i)).ToString
                            nomSimpleFichier = System.IO.Path.GetFileNameWithoutExtension(nomFichierFtp)
                            extensionFichier = System.IO.Path.GetExtension(nomFichierFtp)
                            ' ftp_repertoireFtp must end with '/', as in the undated version.
                            nomDistant = oFtp.ftp_repertoireFtp & nomFichierFtp

                            'test si rep Backup existe
                            repBackupDistant = oFtp.ftp_repertoireLocal & oFtp.ftp_nomRepertoireBackup & "\"
                            If (Not Directory.Exists(repBackupDistant)) Then
                                Directory.CreateDirectory(repBackupDistant)
                            End If

                            ' ftp_repertoireLocal must end with a separator for this
                            ' concatenation.
                            nomLocal = oFtp.ftp_repertoireLocal & nomFichierFtp

                            '1. copier vers le répertoire local
                            If (Not ftpClient.GetFile(nomLocal, nomDistant)) Then
                                TxtErreur &= " Problème lors de la copie du fichier : '" & nomFichierFtp & "' vers le répertoire Local" & vbCrLf
                            Else
                                cpt += 1
                            End If
                        Next
                    Else
                        If isExistingFile Then
                            TxtErreur &= " Il n'y pas de fichier sur le FTP." & vbCrLf
                        Else
                            'Pas d'erreur, c'est normal
                        End If


                    End If
                    ftpClient.Disconnect()
                    ftpClient.Dispose()
                Else
                    TxtErreur &= " La connexion au serveur n'a pu aboutir." & vbCrLf
                End If
            Else
                TxtErreur &= " La connexion au serveur n'a pu aboutir." & vbCrLf
            End If


            ' As in transfertFtpVersLocal, a non-empty TxtErreur on entry forces False.
            If Not String.IsNullOrEmpty(TxtErreur) Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' transfère les fichiers du local vers le FTP
    ''' </summary>
    ''' <returns>si ok = true</returns>
    Public Function transfertLocalVersFtp(oFtp As ORDER.FTP, repertoireLocal As String, ByRef TxtErreur As String, ByRef LabelMsg As LabelControl) As Boolean

        ' Uploads every file in repertoireLocal to ftp_repertoireFtpExport. After each successful
        ' upload the local file is copied into the backup subfolder, overwriting any copy already
        ' there, and then deleted, so a file leaves repertoireLocal only after PutFile reports
        ' success.
        Dim tabLocalFile As String()
        Dim extension As String = ""
        Dim nomsimple As String = ""
        Dim nomCompletSimple As String = ""
        Dim nomlocal As String = ""
        Dim nomDistant As String = ""
        Dim nomBackup As String = ""
        Dim nomDistantBackup As String = ""
        Dim colFiles As New ArrayList
        Dim nomComplet As String = ""
        Dim oUow As New UnitOfWork
        Dim cpt As Integer = 0

        Dim oDossier As ORDER.DOSSIER

        Dim tempLocalDir As ArrayList = Nothing
        Dim infoFromProject As String = ""

        Try
            If (Me.Connexion()) Then
                If (ftpClient.IsConnected) Then

                    ' A missing local directory is not reported; the session is simply closed.
                    If IO.Directory.Exists(repertoireLocal) Then
                        ' GetFiles returns only the files directly in repertoireLocal, not those
                        ' in subfolders such as the backup folder.
                        tabLocalFile = IO.Directory.GetFiles(repertoireLocal)

                        'alim arrayList
                        If tabLocalFile.Count > 0 Then
                            ' Only the full path is kept from this loop; the other name variables
                            ' are recomputed in the copy loop.
                            For Each p As String In tabLocalFile
                                Debug.Print(p)
                                extension = System.IO.Path.GetExtension(p)
                                nomsimple = System.IO.Path.GetFileNameWithoutExtension(p)
                                nomCompletSimple = System.IO.Path.GetFileName(p)
                                nomComplet = p
                                colFiles.Add(nomComplet)
                            Next
                        End If
                        'copie des fichiers
                        If colFiles.Count > 0 Then
                            For i As Integer = 0 To colFiles.Count - 1
                                nomComplet = (colFiles.Item(i)).ToString
                                nomCompletSimple = System.IO.Path.GetFileName(nomComplet)
                                ' ftp_repertoireFtpExport must end with '/' for this
                                ' concatenation.
                                nomDistant = oFtp.ftp_repertoireFtpExport & nomCompletSimple
                                nomDistantBackup = CreerFichierHorodater(nomCompletSimple)
                                ' repertoireLocal must end with a separator: 'C:\out\' with backup
                                ' folder 'Bak' and file 'a.csv' gives 'C:\out\Bak\a.csv'.
                                nomBackup = repertoireLocal & oFtp.ftp_nomRepertoireBackup & "\" & nomCompletSimple

                                Dim nomDileBackup As String = repertoireLocal & oFtp.ftp_nomRepertoireBackup & "\"


                                '1. copier vers le réper distant
                                If (Not ftpClient.PutFile(nomComplet, nomDistant)) Then

                                    ' On a failed upload the local file stays in place and the
                                    ' loop moves to the next file.
                                    TxtErreur &= " Problème de copie du fichier : " & nomCompletSimple & " vers le FTP." & vbCrLf
                                Else
                                    'test si rep Backup existe
                                    If (Not Directory.Exists(nomDileBackup)) Then
                                        ' Created only once an upload has succeeded.
                                        Directory.CreateDirectory(nomDileBackup)
                                    End If

                                    '2. On copie le fic vers rep Backup
                                    IO.File.Copy(nomComplet, nomBackup, True)

                                    'On supprime le fichier du repertoire local
                                    IO.File.Delete(nomComplet)
                                    cpt += 1
                                End If
                            Next
                        End If
                    End If

                    'disconnect
                    ftpClient.Disconnect()
                    ' Reached even when the local directory does not exist.
                    ftpClient.Dispose()
                Else
                    'Connexion impossible ou étrange (pb d'autorisation ?!)
                    TxtErreur &= "La connexion au serveur n'a pu aboutir." & vbCrLf
                End If
            Else
                TxtErreur &= "La connexion au serveur n'a pu aboutir." & vbCrLf
            End If

            ' Returns True whenever no exception occurs; upload and connection failures show up
            ' only in TxtErreur, so callers must check it as well.
            Return True
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Moves on the server, through RenameFile, each listed file with a matching extension and a
    ''' date on or before myDate into the 'archives/' subfolder of ftp_repertoireFtp. Names already
    ''' in oDicoFile are left where they are and new ones are added, so the same name is never added
    ''' twice.
    ''' </summary>
    Public Function MiseEnArchiveSurFTP(oFtp As ORDER.FTP, myDate As Date, ByRef TxtErreur As String, ByRef labelMsg As LabelControl, ByRef oDicoFile As Dictionary(Of String, DateTime)) As Boolean
        Dim oFileinfo As New FileTransfer.FileInformation()
        Dim colFileFtp As New ArrayList
        Dim colFileToCopy As New ArrayList

        Dim nomFichierFtp As String
        Dim nomLocal As String
        Dim nomSimpleFichier As String
        Dim extensionFichier As String
        Dim nomBakup As String = ""
        Dim nomDistant As String = ""
        Dim nomRepBakup As String = ""
        Dim BakcupFlag As Boolean = False
        Dim repBackupDistant As String = ""
        Dim extension As String = ""
        Dim tempLocalDir As ArrayList = Nothing
        Dim oUow As New UnitOfWork
        Dim infoFromProject As String = ""
        Dim cpt As Integer = 0

        Dim oExtension As String() = Nothing
        Dim isExistingFile As Boolean = False

        Dim RepArchives As String = ""

        Try
            If (Me.Connexion()) Then
                If (ftpClient.IsConnected) Then
                    nFileCount = 0
                    ReDim ftpFileList(nFileCount)
                    ftpClient.ChangeDirectory(oFtp.ftp_repertoireFtp)
                    ftpClient.OpenDirectory()
                    Dim fExist As Boolean = ftpClient.GetFirstFile(oFileinfo)


                    If Not String.IsNullOrEmpty(oFtp.ftp_extension) Then
                        oExtension = oFtp.ftp_extension.Split(";"c)
                    Else
                        oExtension = Nothing
                    End If

                    ' The archive path is fixed under ftp_repertoireFtp, and this method does not
                    ' create the folder.
                    RepArchives = oFtp.ftp_repertoireFtp & "archives/"

                    If oExtension IsNot Nothing AndAlso oExtension.Length > 0 Then
                        While fExist

                            If oFileinfo.IsDirectory And oFileinfo.FileName = oFtp.ftp_nomRepertoireBackup Then
                                BakcupFlag = True
                            End If

                            For i As Integer = 0 To oExtension.Count - 1
                                Debug.Print("extension : " & oExtension(i).ToString)
                                Debug.Print(oFileinfo.FileName)
                                ' Unlike the download methods, this filter does not call
                                ' EstNomFichierSimple, because the names are used only in
                                ' server-side rename paths.
                                If oFileinfo.FileName <> "." And oFileinfo.FileName <> ".." And oFileinfo.FileName.EndsWith(oExtension(i).ToString) Then
                                    ftpFileList(nFileCount) = oFileinfo
                                    colFileFtp.Add(oFileinfo.FileName)
                                    If oFileinfo.FileDate <= myDate Then
                                        If Not oDicoFile.ContainsKey(oFileinfo.FileName) Then
                                            colFileToCopy.Add(oFileinfo.FileName)
                                            oDicoFile.Add(oFileinfo.FileName, oFileinfo.FileDate)
                                            isExistingFile = True
                                        End If
                                    End If

                                    nFileCount = nFileCount + 1
                                    ReDim Preserve ftpFileList(nFileCount)

                                End If
                            Next
                            fExist = ftpClient.GetNextFile(oFileinfo)
                        End While
                    End If

                    ftpClient.CloseDirectory()
                    ftpClient.ChangeDirectory(oFtp.ftp_repertoireFtp)

                    If colFileToCopy.Count > 0 Then
                        For i As Integer = 0 To colFileToCopy.Count - 1
                            ' Both paths are built from ftp_repertoireFtp: '/in/' and 'a.csv'
                            ' become '/in/a.csv' moved to '/in/archives/a.csv'.
                            If ftpClient.RenameFile(oFtp.ftp_repertoireFtp & colFileToCopy(i).ToString, RepArchives & colFileToCopy(i).ToString) Then
                                Debug.Print("ok")
                            Else
                                ' A failed rename leaves the file in place and adds a line naming
                                ' it to TxtErreur.
                                Debug.Print(ftpClient.LastErrorString)
                                TxtErreur &= " Fichier : " & colFileToCopy(i).ToString & " - Pb d'archivage." & vbCrLf
                            End If

                        Next
                    End If
                    ftpClient.Disconnect()
                    ftpClient.Dispose()
                Else
                    TxtErreur &= " La connexion au serveur n'a pu aboutir." & vbCrLf
                End If
            Else
                TxtErreur &= " La connexion au serveur n'a pu aboutir." & vbCrLf
            End If


            ' As in the download methods, the result depends only on whether TxtErreur is empty.
            If Not String.IsNullOrEmpty(TxtErreur) Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' récupération de tous les fichiers contenu dans le FTP ayant une extension EXT sur le disque
    ''' </summary>
    ''' <param name="repertoireLocal">le répertoire local</param>
    ''' <param name="repertoireDistant">le répertoire distant du FTP</param>
    ''' <param name="extention">le nom de lextension avec le ".", ex ".txt"</param>
    ''' <param name="avecSuppression">si true, apres le transfert, supprimons le fichier source</param>
    Public Function getMultipleFiles(repertoireLocal As String, repertoireDistant As String, extention As String, avecSuppression As Boolean) As Boolean

        ' Downloads every simple file name ending with extention from repertoireDistant into
        ' repertoireLocal, and can delete each remote copy after it is downloaded. Returns True
        ' once the loop finishes even when some files failed, since those failures only go to the
        ' error log; False means no connection, an unreadable directory or an exception.
        Dim retour As Boolean = False

        Try
            If (Me.Connexion()) Then
                Dim colFichierSource As New ArrayList
                Dim colItem As String
                Dim oFileinfo As New FileTransfer.FileInformation()
                nFileCount = 0
                ReDim ftpFileList(nFileCount)

                ftpClient.ChangeDirectory(repertoireDistant)

                ' When the listing cannot be opened, the error is logged and the session closed
                ' before returning False.
                If Not ftpClient.OpenDirectory() Then
                    ecritureErreur(ftpClient.LastErrorString())
                    Deconnexion()
                    Return False
                End If

                Dim fExist As Boolean = ftpClient.GetFirstFile(oFileinfo)

                While fExist
                    If oFileinfo.FileName <> "." And oFileinfo.FileName <> ".." And oFileinfo.FileName.EndsWith(extention) And EstNomFichierSimple(oFileinfo.FileName) Then
                        ftpFileList(nFileCount) = oFileinfo
                        ' A directory entry that passes the filter is stored as '[name]', and the
                        ' download loop uses that bracketed text as the file name.
                        If oFileinfo.IsDirectory Then
                            colItem = "[" & oFileinfo.FileName & "]"
                        Else
                            colItem = oFileinfo.FileName
                        End If
                        colFichierSource.Add(colItem)
                        nFileCount = nFileCount + 1
                        ReDim Preserve ftpFileList(nFileCount)
                    End If
                    fExist = ftpClient.GetNextFile(oFileinfo)
                End While


                ftpClient.CloseDirectory()


                For Each nomFichierSource As String In colFichierSource
                    ' Both directory arguments must end with their separator, since the names are
                    ' concatenated directly.
                    If Not ftpClient.GetFile(repertoireLocal & nomFichierSource, repertoireDistant & nomFichierSource) Then
                        Debug.Print(ftpClient.LastError)
                        Debug.Print(ftpClient.LastErrorString)
                        Debug.Print(ftpClient.TraceFlags)
                        ecritureErreur(ftpClient.LastErrorString())
                    Else
                        ' Deletion happens only after a successful GetFile, so a failed download
                        ' never removes the remote file; a failed delete is only written to Debug
                        ' output.
                        If avecSuppression Then
                            If Not ftpClient.DeleteFile(repertoireDistant & nomFichierSource) Then
                                Debug.Print(ftpClient.LastError)
                                Debug.Print(ftpClient.LastErrorString)
                                Debug.Print(ftpClient.TraceFlags)
                            End If
                        End If
                    End If
                Next


                Deconnexion()
                retour = True
            End If
        Catch ex As Exception
            Return False
        End Try
        Return retour
    End Function

    ''' <summary>
    ''' Renommage "en l'état" d'un fichier par son nouveau nom dans le répertoire spécifié lors de la connexion
    ''' </summary>
    Public Function rename(oldName As String, newName As String) As Boolean
        ' Returns what RenameFile reports once connected. No ChangeDirectory is done, so
        ' relative names resolve against the server's starting directory after login.
        Try
            If Me.Connexion Then
                ' Deconnexion runs before the rename result is returned, whether or not the rename
                ' succeeded.
                Dim renomme As Boolean = ftpClient.RenameFile(oldName, newName)
                Deconnexion()
                Return renomme
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' permet de créer un fichier horodaté, dérivé du nom original
    ''' </summary>
    ''' <param name="nomFichier">nom du fichier original</param>
    Public Shared Function CreerFichierHorodater(nomFichier As String) As String
        ' Builds name-yyyyMMdd_HHmmss.ext from the current clock: 'rapport.csv' at 14:05:09
        ' becomes 'rapport-' followed by the day stamp, '_140509' and '.csv'.
        Dim nvNomFichier As String

        Dim maintenant As Date = Date.Now
        Dim dateCourte As String
        Dim heure As String
        Dim dateHeure As String

        Dim extension As String = IO.Path.GetExtension(nomFichier) 'conserver l'extension du fichier
        dateCourte = maintenant.ToShortDateString 'formate en dd/mm/yyyy
        dateCourte = dateCourte.Replace("/", "-") 'remplace / par - pour pas tout casser plus tard
        heure = maintenant.ToLongTimeString 'format HH:mm:ss
        heure = heure.Replace(":", "-") 'remplace : par - pour pas tout casser plus tard
        ' Only this fixed-format stamp reaches the returned name; it does not depend on the
        ' culture-formatted strings above.
        dateHeure = DateTime.Now.ToString("yyyyMMdd") & "_" & DateTime.Now.ToString("HHmmss")


        ' GetExtension includes the dot, so it is appended as it is, and a name with no extension
        ' gets no trailing dot.
        nvNomFichier = IO.Path.GetFileNameWithoutExtension(nomFichier) & "-" & dateHeure & extension

        Return nvNomFichier

    End Function

    Private Sub ftpClient_OnCommand(ByVal sender As Object, ByVal e As FileTransfer.CommandEventArgs) Handles ftpClient.OnCommand
        ' Each server reply in any session is appended with a timestamp, result code and text to
        ' ftplog.txt in the user's Documents folder.
        Ralnono.Core.Fichier.EcritLigne(Now.ToString & " - FTP:" & e.ResultCode & e.ResultString, My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ftplog.txt")
    End Sub

    Private Sub ftpClient_OnProgress(ByVal sender As Object, ByVal e As FileTransfer.ProgressEventArgs) Handles ftpClient.OnProgress
        If (oProgressBar IsNot Nothing) Then
            ' e.Percent is assigned directly to Position, and the bar's own range decides how it
            ' is displayed.
            oProgressBar.Position = e.Percent
        End If
    End Sub

    Private Sub ecritureErreur(sMessage As String)
        ' A missing demoSOLOG setting yields Nothing, which Format writes as an empty segment in
        ' the file name.
        Dim sDemo As String = ConfigurationManager.AppSettings("demoSOLOG")

        ' The name holds the log folder, user name, setting and current hour, such as
        ' FTPLOG_user_setting_yyyyMMdd_HH.txt, so messages go to one file per user per hour; the
        ' folder path must end with a separator.
        Dim FILE_NAME As String = String.Format("{0}FTPLOG_{1}_{2}_{3:yyyyMMdd_HH}.txt", ZenvaLin.Ralnono.Core.FunctionDirectory.getPath("REPLOG"), System.Environment.UserName, sDemo, System.DateTime.Now)

        ZenvaLin.Ralnono.Core.Fichier.EcritLigne(sMessage, FILE_NAME)
    End Sub

    ''' <summary>
    ''' vérifie qu'un nom reçu du serveur est un simple nom de fichier, sans chemin
    ''' </summary>
    Private Shared Function EstNomFichierSimple(nomFichier As String) As Boolean
        ' Rejects null or empty names, dot entries and any name containing a character from
        ' GetInvalidFileNameChars. That set includes path separators, so 'sub/a.txt' and
        ' '..\a.txt' are both refused.
        Return Not String.IsNullOrEmpty(nomFichier) AndAlso nomFichier <> "." AndAlso nomFichier <> ".." AndAlso nomFichier.IndexOfAny(IO.Path.GetInvalidFileNameChars()) < 0
    End Function
End Class
