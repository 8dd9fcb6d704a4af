' Stands in for the DevExpress type DevExpress.XtraEditors.SimpleButtonImageOptions (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Image settings of a button.</summary>
    Public Class SimpleButtonImageOptions
        Inherits DevExpress.Utils.ImageCollectionImageOptions

        Public Property Location As ImageLocation
        Public Property ImageToTextIndent As Integer
    End Class

End Namespace
