' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.EditorButtonCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Buttons of a button editor.</summary>
    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item)
            Renumber()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Renumber()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Renumber()
        End Sub

        Private Sub Renumber()
            For i = 0 To Count - 1
                Me(i).Index = i
            Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
