' Stands in for the DevExpress type DevExpress.XtraBars.ItemClickEventHandler (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

End Namespace
