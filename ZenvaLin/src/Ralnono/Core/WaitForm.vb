' Shows, updates and hides a wait indicator around long operations. When GlobAzureConnect is set,
' it uses the DevExpress splash manager with WaitForm1; otherwise it switches the given form's
' cursor. In both modes the GlobMdi status bar caption mirrors the message. ShowWait is expected
' before UpdateMessage and CloseWait, using the same form. Each call returns False after logging
' an exception.
Imports Microsoft.VisualBasic
Imports System.Diagnostics
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraReports.UI

Namespace Ralnono.Core
    Public Class waitForm


        Public Shared Function ShowWait(ByVal Frm As form, Optional ByVal Msg As String = "") As Boolean
            If Not IsNothing(Frm) Then Debug.Print("Showwait " + Frm.Name + " -> " + Frm.Text)
            Try
                If GlobAzureConnect Then
                    ' The final False asks the splash manager not to throw when a wait form is
                    ' already open.
                    DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Frm, GetType(WaitForm1), True, True, False)
                    DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(If(String.IsNullOrEmpty(Msg), "Chargement des données", Msg))
                Else
                    ' In cursor mode a Nothing form is allowed, and then only the caption changes.
                    If Not IsNothing(Frm) Then Frm.Cursor = System.Windows.Forms.Cursors.WaitCursor
                End If
                ' Without a message the fixed text is shown.
                GlobMdi.BarStaticMsg.Caption = If(String.IsNullOrEmpty(Msg), "Chargement des données...", Msg)
                Return True
            Catch ex As Exception
                Messaging.LogMsg(ex)
                Return False
            End Try
        End Function

        Public Shared Function UpdateMessage(ByVal msg As String) As Boolean
            Try
                If GlobAzureConnect Then
                    ' The description reaches the splash form only while one is open.
                    DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(msg)
                End If
                GlobMdi.BarStaticMsg.Caption = msg
                ' DoEvents processes pending messages so the new caption repaints during
                ' synchronous work. It also lets other queued user input run.
                Application.DoEvents()
                Return True
            Catch ex As Exception
                Messaging.LogMsg(ex)
                Return False
            End Try
        End Function

        Public Shared Function CloseWait(ByVal Frm As form) As Boolean
            Try
                If GlobAzureConnect Then
                    ' False asks the splash manager not to throw when no wait form is open.
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                Else
                    If Not IsNothing(Frm) Then Frm.Cursor = System.Windows.Forms.Cursors.Default
                End If
                ' The status caption is reset to "." rather than emptied.
                GlobMdi.BarStaticMsg.Caption = "."
                Return True
            Catch ex As Exception
                Messaging.LogMsg(ex)
                Return False
            End Try
        End Function


    End Class

End Namespace
