' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonBarManager (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>The bar manager a ribbon keeps its items in.</summary>
    Public Class RibbonBarManager
        Inherits BarManager

        Public Sub New(ribbon As RibbonControl)
            Me.Ribbon = ribbon
        End Sub

        Public ReadOnly Property Ribbon As RibbonControl

        Protected Friend Overrides Sub RaiseItemClick(e As ItemClickEventArgs)
            MyBase.RaiseItemClick(e)
            Ribbon.RaiseItemClick(e)
        End Sub
    End Class

End Namespace
