' Stands in for the DevExpress type DevExpress.XtraBars.ToastNotifications.ToastNotificationTemplate (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.ToastNotifications

    Public Enum ToastNotificationTemplate
        Text01 = 0
        Text02 = 1
        Text03 = 2
        Text04 = 3
        ImageAndText01 = 4
        ImageAndText02 = 5
        ImageAndText03 = 6
        ImageAndText04 = 7
    End Enum

End Namespace
