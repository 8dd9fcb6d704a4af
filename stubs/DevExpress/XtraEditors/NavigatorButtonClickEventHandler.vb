' Stands in for the DevExpress type DevExpress.XtraEditors.NavigatorButtonClickEventHandler (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    Public Delegate Sub NavigatorButtonClickEventHandler(sender As Object, e As NavigatorButtonClickEventArgs)

End Namespace
