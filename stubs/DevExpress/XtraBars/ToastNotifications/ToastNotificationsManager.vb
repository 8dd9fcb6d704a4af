' Stands in for the DevExpress type DevExpress.XtraBars.ToastNotifications.ToastNotificationsManager (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.ToastNotifications

    ''' <summary>Shows toast notifications (as notice windows: no Windows notification centre here).</summary>
    Public Class ToastNotificationsManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _alert As New DevExpress.XtraBars.Alerter.AlertControl()

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' These three are only stored; DevExpress uses the application ID and shortcut to register
        ''' the program for Windows toasts.
        ''' </summary>
        Public Property ApplicationId As String
        Public Property ApplicationName As String
        Public Property CreateApplicationShortcut As DevExpress.Utils.DefaultBoolean
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Notifications As New ToastNotificationCollection()

        Public Sub ShowNotification(notification As IToastNotificationProperties)
            If notification Is Nothing Then Return
            ' Only Header and Body reach the alert window, so Body2, Image and Template are not
            ' shown, unlike DevExpress toasts.
            _alert.Show(Form.ActiveForm, notification.Header, notification.Body)
        End Sub

        Public Sub ShowNotification(id As Object)
            ShowNotification(Notifications.FirstOrDefault(Function(n) Object.Equals(n.ID, id)))
        End Sub

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
