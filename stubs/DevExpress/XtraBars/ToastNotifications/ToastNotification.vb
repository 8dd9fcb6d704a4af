' Stands in for the DevExpress type DevExpress.XtraBars.ToastNotifications.ToastNotification (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.ToastNotifications

    ''' <summary>A toast notification's content.</summary>
    Public Class ToastNotification
        Implements IToastNotificationProperties

        Public Sub New()
        End Sub

        Public Sub New(id As String, image As System.Drawing.Image, header As String, body As String, body2 As String, template As ToastNotificationTemplate)
            Me.ID = id : Me.Image = image : Me.Header = header : Me.Body = body : Me.Body2 = body2 : Me.Template = template
        End Sub

        ''' <summary>
        ''' The stub drops attributionText and timeStamp; the DevExpress notification keeps both and
        ''' can show them.
        ''' </summary>
        Public Sub New(id As String, image As System.Drawing.Image, attributionText As String, header As String, body As String, body2 As String, timeStamp As Date, template As ToastNotificationTemplate)
            Me.New(id, image, header, body, body2, template)
        End Sub

        Public Property ID As Object Implements IToastNotificationProperties.ID
        Public Property Header As String Implements IToastNotificationProperties.Header
        Public Property Body As String Implements IToastNotificationProperties.Body
        Public Property Body2 As String Implements IToastNotificationProperties.Body2
        Public Property Template As ToastNotificationTemplate Implements IToastNotificationProperties.Template
        Public Property Image As System.Drawing.Image
    End Class

End Namespace
