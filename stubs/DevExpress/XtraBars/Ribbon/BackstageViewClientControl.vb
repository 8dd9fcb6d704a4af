' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.BackstageViewClientControl (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>A content panel of a backstage view.</summary>
    Public Class BackstageViewClientControl
        Inherits Panel
    End Class

End Namespace
