' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonPageGroupCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>Groups of a ribbon page.</summary>
    Public Class RibbonPageGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonPageGroup)

        Private ReadOnly _page As RibbonPage

        Public Sub New(page As RibbonPage)
            _page = page
        End Sub

        Public Sub AddRange(groups As RibbonPageGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As RibbonPageGroup
            Get
                For Each g In Me
                    If g.Name = name OrElse g.Text = name Then Return g
                Next
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPageGroup)
            MyBase.InsertItem(index, item)
            item.Page = _page
            AddHandler item.Changed, AddressOf _page.OnChildChanged
            _page.OnChildChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            RemoveHandler Me(index).Changed, AddressOf _page.OnChildChanged
            MyBase.RemoveItem(index)
            _page.OnChildChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each g In Me
                RemoveHandler g.Changed, AddressOf _page.OnChildChanged
            Next
            MyBase.ClearItems()
            _page.OnChildChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
