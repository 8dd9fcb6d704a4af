' Stands in for the DevExpress type DevExpress.XtraBars.BarItems (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>The items of a bar manager or ribbon.</summary>
    Public Class BarItems
        Inherits System.Collections.ObjectModel.Collection(Of BarItem)

        Private ReadOnly _manager As BarManager

        Public Sub New(manager As BarManager)
            _manager = manager
        End Sub

        Public Sub AddRange(items As BarItem())
            For Each i In items
                If i IsNot Nothing AndAlso Not Contains(i) Then Add(i)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As BarItem
            Get
                For Each i In Me
                    If i.Name = name Then Return i
                Next
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            MyBase.InsertItem(index, item)
            item.SetManager(_manager)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).SetManager(Nothing)
            MyBase.RemoveItem(index)
        End Sub
    End Class

End Namespace
