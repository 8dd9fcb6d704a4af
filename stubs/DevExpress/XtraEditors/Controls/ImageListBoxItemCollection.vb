' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.ImageListBoxItemCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Items of an image list box: every added value is wrapped in an ImageListBoxItem.</summary>
    Public Class ImageListBoxItemCollection
        Implements IEnumerable

        ''' <summary>
        ''' Items live in a WinForms ListBox's ObjectCollection, so every change here goes straight
        ''' to that ListBox. The DevExpress collection keeps its own item list instead.
        ''' </summary>
        Private ReadOnly _inner As ListBox.ObjectCollection

        Public Sub New(inner As ListBox.ObjectCollection)
            _inner = inner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _inner.Count
            End Get
        End Property

        Default Public Property Item(index As Integer) As ImageListBoxItem
            Get
                Return DirectCast(_inner(index), ImageListBoxItem)
            End Get
            Set(value As ImageListBoxItem)
                _inner(index) = value
            End Set
        End Property

        Private Shared Function Wrap(value As Object) As ImageListBoxItem
            Dim it = TryCast(value, ImageListBoxItem)
            If it IsNot Nothing Then Return it
            Dim lb = TryCast(value, ListBoxItem)
            If lb IsNot Nothing Then Return New ImageListBoxItem(lb.Value, -1) With {.Tag = lb.Tag}
            Return New ImageListBoxItem(value, -1)
        End Function

        Public Function Add(value As Object) As Integer
            Return _inner.Add(Wrap(value))
        End Function

        Public Function Add(value As Object, imageIndex As Integer) As Integer
            Return _inner.Add(New ImageListBoxItem(value, imageIndex))
        End Function

        Public Sub AddRange(values As Object())
            For Each v In values
                Add(v)
            Next
        End Sub

        Public Sub Insert(index As Integer, value As Object)
            _inner.Insert(index, Wrap(value))
        End Sub

        Public Sub Clear()
            _inner.Clear()
        End Sub

        ''' <summary>Position of an item, or of the first item holding the value.</summary>
        Public Function IndexOf(value As Object) As Integer
            For i = 0 To _inner.Count - 1
                Dim it = DirectCast(_inner(i), ImageListBoxItem)
                If it Is value OrElse Object.Equals(it.Value, value) Then Return i
            Next
            Return -1
        End Function

        Public Sub Remove(value As Object)
            Dim i = IndexOf(value)
            If i >= 0 Then _inner.RemoveAt(i)
        End Sub

        Public Sub RemoveAt(index As Integer)
            _inner.RemoveAt(index)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _inner.GetEnumerator()
        End Function
    End Class

End Namespace
