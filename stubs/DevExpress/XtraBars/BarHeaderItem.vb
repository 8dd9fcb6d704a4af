' Stands in for the DevExpress type DevExpress.XtraBars.BarHeaderItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>A caption line in a menu or ribbon group.</summary>
    Public Class BarHeaderItem
        Inherits BarStaticItem

        Public Property MultiColumn As DevExpress.Utils.DefaultBoolean
    End Class

End Namespace
