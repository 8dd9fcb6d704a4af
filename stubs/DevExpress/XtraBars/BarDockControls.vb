' Stands in for the DevExpress type DevExpress.XtraBars.BarDockControls (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>The dock controls of a bar manager.</summary>
    Public Class BarDockControls
        Inherits System.Collections.ObjectModel.Collection(Of BarDockControl)

        Private ReadOnly _manager As BarManager

        Public Sub New(manager As BarManager)
            _manager = manager
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BarDockControl)
            MyBase.InsertItem(index, item)
            item.Manager = _manager
        End Sub
    End Class

End Namespace
