' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.ComboBoxItemCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Items of a combo box (values or ComboBoxItem objects).</summary>
    Public Class ComboBoxItemCollection
        Inherits DevExpress.Utils.StandInCollection(Of Object)

        Public Event CollectionChanged As EventHandler

        Public Shadows Function Add(item As Object) As Integer
            MyBase.Add(item)
            Return Count - 1
        End Function

        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
        End Sub

        Protected Overrides Sub OnItemsChanged()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
