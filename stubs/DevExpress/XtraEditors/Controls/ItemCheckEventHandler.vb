' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.ItemCheckEventHandler (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    Public Delegate Sub ItemCheckEventHandler(sender As Object, e As ItemCheckEventArgs)

End Namespace
