' Stands in for the DevExpress type DevExpress.XtraBars.BarItemLinkCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>The links of a bar, group, menu or sub-menu.</summary>
    Public Class BarItemLinkCollection
        Inherits System.Collections.ObjectModel.Collection(Of BarItemLink)

        Public Event CollectionChanged As EventHandler

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Dim l As New BarItemLink(item)
            MyBase.Add(l)
            Return l
        End Function

        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim l = Add(item)
            l.BeginGroup = beginGroup
            Return l
        End Function

        Public Overloads Function Add(item As BarItem, keyTip As String) As BarItemLink
            Dim l = Add(item)
            l.KeyTip = keyTip
            Return l
        End Function

        ''' <summary>
        ''' dropDownKeyTip and cancelDefaultKeyTip are ignored in this stub, unlike DevExpress,
        ''' which sets them on the new link as well.
        ''' </summary>
        Public Overloads Function Add(item As BarItem, beginGroup As Boolean, keyTip As String, dropDownKeyTip As String, cancelDefaultKeyTip As Boolean) As BarItemLink
            Dim l = Add(item, beginGroup)
            l.KeyTip = keyTip
            Return l
        End Function

        Public Sub AddRange(items As BarItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        ''' <summary>Adds the links described by the designer's persist infos.</summary>
        Public Sub AddRange(infos As LinkPersistInfo())
            For Each i In infos
                If i.Item Is Nothing Then Continue For
                Dim l = Add(i.Item, i.BeginGroup)
                l.Visible = i.Visible
                l.Width = i.Width
                l.KeyTip = i.KeyTip
                l.UserPaintStyle = i.PaintStyle
                l.UserDefine = i.UserDefines
            Next
        End Sub

        Public Function Contains(item As BarItem) As Boolean
            Return Me.Any(Function(l) l.Item Is item)
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As BarItemLink)
            MyBase.InsertItem(index, item)
            AddHandler item.Changed, AddressOf OnLinkChanged
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim l = Me(index)
            RemoveHandler l.Changed, AddressOf OnLinkChanged
            l.Item.Links.Remove(l)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each l In Me
                RemoveHandler l.Changed, AddressOf OnLinkChanged
                l.Item.Links.Remove(l)
            Next
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub OnLinkChanged(sender As Object, e As EventArgs)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
