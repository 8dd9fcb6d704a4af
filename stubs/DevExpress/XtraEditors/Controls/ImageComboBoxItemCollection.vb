' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.ImageComboBoxItemCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Items of an image combo box.</summary>
    Public Class ImageComboBoxItemCollection
        Inherits ComboBoxItemCollection

        Public Overloads Sub AddRange(items As ImageComboBoxItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Public Overloads Function Add(description As String, value As Object, imageIndex As Integer) As Integer
            Return Add(New ImageComboBoxItem(description, value, imageIndex))
        End Function

        ''' <summary>The item whose Value equals the given value.</summary>
        Public Function GetItem(value As Object) As ImageComboBoxItem
            For Each o In Me
                Dim it = TryCast(o, ImageComboBoxItem)
                If it IsNot Nothing AndAlso Object.Equals(it.Value, value) Then Return it
                If it IsNot Nothing AndAlso it.Value IsNot Nothing AndAlso value IsNot Nothing AndAlso it.Value.ToString() = value.ToString() Then Return it
            Next
            Return Nothing
        End Function
    End Class

End Namespace
