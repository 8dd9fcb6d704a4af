' Stands in for the DevExpress type DevExpress.XtraBars.ToastNotifications.IToastNotificationProperties (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.ToastNotifications

    ''' <summary>A toast notification's content.</summary>
    Public Interface IToastNotificationProperties
        Property ID As Object
        Property Header As String
        Property Body As String
        Property Body2 As String
        Property Template As ToastNotificationTemplate
    End Interface

End Namespace
