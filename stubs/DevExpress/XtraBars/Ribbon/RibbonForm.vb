' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonForm (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>A form with a ribbon and a ribbon status bar.</summary>
    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm

        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
        Public Property AllowDisplayRibbon As Boolean = True
        Public Property RibbonVisibility As Integer
    End Class

End Namespace
