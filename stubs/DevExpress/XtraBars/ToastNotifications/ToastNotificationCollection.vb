' Stands in for the DevExpress type DevExpress.XtraBars.ToastNotifications.ToastNotificationCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.ToastNotifications

    ''' <summary>Notifications of a toast manager.</summary>
    Public Class ToastNotificationCollection
        Inherits DevExpress.Utils.StandInCollection(Of IToastNotificationProperties)
    End Class

End Namespace
