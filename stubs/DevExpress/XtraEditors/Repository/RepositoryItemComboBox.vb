' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemComboBox (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a combo box: its items.</summary>
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Public Sub New()
            AddHandler ItemsCore.CollectionChanged, Sub(s, e) NotifyChanged()
        End Sub

        Protected Overridable Function CreateItemCollection() As ComboBoxItemCollection
            Return New ComboBoxItemCollection()
        End Function

        Private _items As ComboBoxItemCollection

        Protected ReadOnly Property ItemsCore As ComboBoxItemCollection
            Get
                If _items Is Nothing Then _items = CreateItemCollection()
                Return _items
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Items As ComboBoxItemCollection
            Get
                Return ItemsCore
            End Get
        End Property

        Public Property DropDownRows As Integer = 7
        Public Property Sorted As Boolean
        Public Property CycleOnDblClick As Boolean = True
        Public Property UseCtrlScroll As Boolean
        Public Property HighlightedItemStyle As Integer
        Public Property AutoComplete As Boolean = True

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ComboBoxEdit"
            End Get
        End Property

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ComboBoxEdit()
        End Function

        Protected Friend Sub RaiseSelectedIndexChanged(sender As Object)
            RaiseEvent SelectedIndexChanged(sender, EventArgs.Empty)
            RaiseEvent SelectedValueChanged(sender, EventArgs.Empty)
        End Sub

        ''' <summary>The item holding a value (the value itself for plain items).</summary>
        Public Overridable Function FindItemByValue(value As Object) As Object
            For Each it In Items
                Dim cbi = TryCast(it, ComboBoxItem)
                Dim v = If(cbi Is Nothing, it, cbi.Value)
                If BaseEdit.ValuesEqual(v, value) OrElse (v IsNot Nothing AndAlso value IsNot Nothing AndAlso v.ToString() = value.ToString()) Then Return it
            Next
            Return Nothing
        End Function
    End Class

End Namespace
