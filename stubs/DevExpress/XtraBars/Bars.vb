' Stands in for the DevExpress type DevExpress.XtraBars.Bars (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>The bars of a bar manager.</summary>
    Public Class Bars
        Inherits System.Collections.ObjectModel.Collection(Of Bar)

        Private ReadOnly _manager As BarManager

        Public Sub New(manager As BarManager)
            _manager = manager
        End Sub

        Public Sub AddRange(bars As Bar())
            For Each b In bars
                Add(b)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As Bar
            Get
                For Each b In Me
                    If b.BarName = name Then Return b
                Next
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As Bar)
            MyBase.InsertItem(index, item)
            item.Manager = _manager
            AddHandler item.Changed, AddressOf _manager.OnBarsChanged
            _manager.OnBarsChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            RemoveHandler Me(index).Changed, AddressOf _manager.OnBarsChanged
            MyBase.RemoveItem(index)
            _manager.OnBarsChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
