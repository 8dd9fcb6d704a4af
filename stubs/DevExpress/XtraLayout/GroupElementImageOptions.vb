' Stands in for the DevExpress type DevExpress.XtraLayout.GroupElementImageOptions (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>Caption image settings of a layout group.</summary>
    Public Class GroupElementImageOptions
        Inherits DevExpress.Utils.ImageOptions

        Public Property Padding As DevExpress.XtraLayout.Utils.Padding
        Public Property Alignment As Integer
    End Class

End Namespace
