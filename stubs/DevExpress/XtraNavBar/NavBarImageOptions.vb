' Stands in for the DevExpress type DevExpress.XtraNavBar.NavBarImageOptions (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraNavBar

    ''' <summary>Images of a navigation bar item.</summary>
    Public Class NavBarImageOptions
        Inherits DevExpress.Utils.ImageOptions

        Public Property SmallImage As Image
        Public Property LargeImage As Image
        Public Property SmallImageSize As Size
        Public Property LargeImageSize As Size
    End Class

End Namespace
