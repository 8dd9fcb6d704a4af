' Stands in for the DevExpress type DevExpress.XtraEditors.ImageListBoxControl (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A list box whose items carry a value, an image index and a tag.</summary>
    Public Class ImageListBoxControl
        Inherits BaseListBoxControl

        Private ReadOnly _items As ImageListBoxItemCollection

        Public Sub New()
            _items = New ImageListBoxItemCollection(MyBase.Items)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Items As ImageListBoxItemCollection
            Get
                Return _items
            End Get
        End Property

        ''' <summary>The value of the item at an index.</summary>
        Public Function GetItem(index As Integer) As Object
            If index < 0 OrElse index >= _items.Count Then Return Nothing
            Return _items(index).Value
        End Function

        Public Function GetItemValue(index As Integer) As Object
            Return GetItem(index)
        End Function

        Public Function GetItemText(index As Integer) As String
            If index < 0 OrElse index >= _items.Count Then Return ""
            Return _items(index).ToString()
        End Function
    End Class

End Namespace
