' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.EditorButtonImageOptions (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Image settings of an editor button.</summary>
    Public Class EditorButtonImageOptions
        Inherits DevExpress.Utils.ImageOptions

        Public Property Location As DevExpress.XtraEditors.ImageLocation
    End Class

End Namespace
