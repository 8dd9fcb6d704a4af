' Stands in for the DevExpress type DevExpress.XtraEditors.TileItemClickEventHandler (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    Public Delegate Sub TileItemClickEventHandler(sender As Object, e As TileItemEventArgs)

End Namespace
