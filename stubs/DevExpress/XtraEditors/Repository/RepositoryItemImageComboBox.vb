' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of an image combo box: items with a caption, a value and an image.</summary>
    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox

        Protected Overrides Function CreateItemCollection() As ComboBoxItemCollection
            Return New ImageComboBoxItemCollection()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Items As ImageComboBoxItemCollection
            Get
                Return DirectCast(ItemsCore, ImageComboBoxItemCollection)
            End Get
        End Property

        Public Property SmallImages As Object
        Public Property LargeImages As Object
        Public Property GlyphAlignment As DevExpress.Utils.HorzAlignment

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ImageComboBoxEdit"
            End Get
        End Property

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ImageComboBoxEdit()
        End Function

        Protected Overrides Function GetDisplayTextCore(editValue As Object) As String
            Dim it = Items.GetItem(editValue)
            If it IsNot Nothing Then Return it.Description
            Return MyBase.GetDisplayTextCore(editValue)
        End Function

        Public Overrides Function FindItemByValue(value As Object) As Object
            Return Items.GetItem(value)
        End Function
    End Class

End Namespace
