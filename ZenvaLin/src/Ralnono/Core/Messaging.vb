' Gathers user messages and error reporting: wrappers around DevExpress message boxes, LogMsg
' overloads that write to debug output, and a shared NewMsg event that listeners can use to follow
' logged text. The level-based overloads show a box only at the erreur level and then raise
' NewMsg. The single-exception overload always shows a box and writes a trace file per user and
' per hour under the REPLOG directory. LogMsgFile writes the same kind of file under Documents\Log
' without showing anything. displayDateDoc asks for a document date through a modal dialog.
Imports DevExpress.Xpo.DB.Exceptions
Imports ZenvaLin.ORDER

Namespace Ralnono.Core
    Public Class Messaging

        ''' <summary>
        ''' The event is shared, so handlers stay attached for the life of the process and receive
        ''' messages from every caller.
        ''' </summary>
        Public Shared Event NewMsg(msg As String)

        Public Shared Function ShowQuestionMsg(ByVal msg As String, ByVal titre As String) As DialogResult
            Return DevExpress.XtraEditors.XtraMessageBox.Show(msg, titre, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End Function

        Public Shared Sub ShowInfoMsg(ByVal msg As String, ByVal titre As String)
            DevExpress.XtraEditors.XtraMessageBox.Show(msg, titre, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Public Shared Sub ShowWarningMsg(ByVal msg As String, ByVal titre As String)
            DevExpress.XtraEditors.XtraMessageBox.Show(msg, titre, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Sub

        Public Shared Sub LogMsg(ByVal msg As String, ByVal Nivlog As NivLog)
            Debug.WriteLine(Nivlog.ToString & "::" & Now & "::" & msg)
            ' Only the erreur level interrupts the user with a box; every level still reaches
            ' debug output and NewMsg.
            If Nivlog = NivLog.erreur Then
                DevExpress.XtraEditors.XtraMessageBox.Show(msg, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            RaiseEvent NewMsg(msg)
        End Sub

        Public Shared Sub LogMsg(ByVal ex As Exception, msg As String, ByVal Nivlog As NivLog)
            Debug.WriteLine(Nivlog.ToString & "::" & Now & "::" & ex.Message)
            If Nivlog = NivLog.erreur Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            RaiseEvent NewMsg(ex.Message)

        End Sub

        Public Shared Sub LogMsg(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal ex As Exception, msg As String, ByVal Nivlog As NivLog)
            Debug.WriteLine(Nivlog.ToString & "::" & Now & "::" & ex.Message)
            If Nivlog = NivLog.erreur Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            RaiseEvent NewMsg(ex.Message)

        End Sub

        Public Shared Sub LogMsg(ByVal ex As Exception)
            Debug.WriteLine("Erreur::" & Now & "::" & ex.Message)
            ' For XPO constraint violations, the text from the duplicate-key marker up to the
            ' statement-ended marker is cut out of the database message. If either marker is
            ' missing, or the first one sits at index 0, only the generic duplicate text is shown.
            If TypeOf ex Is ConstraintViolationException Then
                Dim pos1 As Integer = ex.Message.LastIndexOf("La valeur de clé dupliquée est (")
                Dim pos2 As Integer = ex.Message.LastIndexOf("L'instruction a été arrêtée.")
                Dim msg = ""
                If pos1 > 0 And pos2 > pos1 Then
                    msg = ex.Message.Substring(pos1, pos2 - pos1)
                End If

                DevExpress.XtraEditors.XtraMessageBox.Show("Tentative de création de doublon. " + msg, "Insertion impossible", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Try
                ' The file name carries the user and the hour, so one file collects all of a
                ' user's exceptions within an hour. The stack trace is captured here, at the
                ' logging call, not taken from the exception.
                Dim logFileName As String = $"{FunctionDirectory.getPath("REPLOG")}TRACE_EXCEPTION_{Environment.UserName}_{DateTime.Now:yyyyMMdd_HH}.txt"
                Fichier.EcritLigne(Now.ToString("dd/MM/yyyy HH:mm:ss:fff"), logFileName)
                Fichier.EcritLigne(New StackTrace(True).ToString + vbCrLf + ex.Message, logFileName)
            Catch ex1 As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex1.Message, "Erreur écriture", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End Sub

        Public Shared Sub LogMsgFile(ByVal ex As Exception, msg As String)
            Dim folder As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            folder += "\Log\"
            ' The folder is created on first use. Unlike in LogMsg(ex), file errors here are not
            ' caught and reach the caller.
            If Not (IO.Directory.Exists(folder)) Then
                IO.Directory.CreateDirectory(folder)
            End If
            Dim logFileName As String = $"{folder}TRACE_EXCEPTION_{Environment.UserName}_{DateTime.Now:yyyyMMdd_HH}.txt"

            Fichier.EcritLigne(Now.ToString("dd/MM/yyyy HH:mm:ss:fff"), logFileName)
            Fichier.EcritLigne(msg, logFileName)
            ' When ex is Nothing, only the timestamp and msg are written.
            If Not IsNothing(ex) Then
                Fichier.EcritLigne(New StackTrace(True).ToString + vbCrLf + ex.Message, logFileName)
            End If
        End Sub


        ''' <summary>
        ''' Writes only to debug output: no box, no file and no NewMsg.
        ''' </summary>
        Public Shared Sub LogMsg(ByVal ex As Exception, ByVal uow As DevExpress.Xpo.UnitOfWork)
            Debug.WriteLine("Erreur::" & Now & "::" & ex.Message)

        End Sub


        Public Shared Function displayDateDoc(typeDoc As Integer, oEntete As DOCENTETE) As Date
            Try
                ' The date is read inside the Using block, so the form is disposed only after its
                ' value is taken. The result has no time of day and is returned whatever closed
                ' the dialog.
                Using frmDate As XInputDateDoc = New XInputDateDoc(typeDoc, oEntete)
                    frmDate.StartPosition = FormStartPosition.CenterScreen
                    frmDate.ShowDialog()
                    Return frmDate.MyDateDoc.Date
                End Using
            Catch ex As Exception
                ' On failure the error is shown and logged, and the default Date value is
                ' returned, which FonctionsDate.DateIsnothing detects.
                LogMsg(ex)
                Return Nothing
            End Try
        End Function

        Private Sub Args_Showing(sender As Object, e As DevExpress.XtraEditors.XtraMessageShowingArgs, ByVal myForm As Form)
            ' Copies myForm's icon onto the message box form; DirectCast throws if that form is
            ' not an XtraForm.
            DirectCast(e.Form, DevExpress.XtraEditors.XtraForm).Icon = myForm.Icon
        End Sub
    End Class
End Namespace
