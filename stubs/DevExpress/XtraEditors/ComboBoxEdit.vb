' Stands in for the DevExpress type DevExpress.XtraEditors.ComboBoxEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A text editor with a drop-down list of items; the EditValue is the chosen item or the typed text.</summary>
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        ''' <summary>
        ''' In this stub these events fire on every EditValue change, even when typed text matches
        ''' no item and the index stays -1; DevExpress raises SelectedIndexChanged only when the
        ''' selected index actually changes.
        ''' </summary>
        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemComboBox()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Dim it = Properties.FindItemByValue(EditValue)
                Return If(it Is Nothing, -1, Properties.Items.IndexOf(it))
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Properties.Items.Count Then
                    EditValue = Nothing
                Else
                    EditValue = ItemValue(Properties.Items(value))
                End If
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return Properties.FindItemByValue(EditValue)
            End Get
            Set(value As Object)
                EditValue = ItemValue(value)
            End Set
        End Property

        ''' <summary>The EditValue an item stands for (the item itself for a plain combo box).</summary>
        Protected Overridable Function ItemValue(item As Object) As Object
            Return item
        End Function

        Protected Overrides Function CreatePopupForm() As PopupBaseForm
            Dim f As New PopupListForm(Me, New String() {""}, False)
            Dim cur = Properties.FindItemByValue(EditValue)
            For Each it In Properties.Items
                f.AddRow(ItemValue(it), New String() {If(it Is Nothing, "", it.ToString())}, it Is cur)
            Next
            f.FitRows(Properties.DropDownRows)
            Return f
        End Function

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            If MyBase.Properties.IsLoading Then Return
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
            Properties.RaiseSelectedIndexChanged(Me)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse e.Alt OrElse Properties.ReadOnly OrElse Properties.Items.Count = 0 Then Return
            If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up Then
                Dim i = SelectedIndex + If(e.KeyCode = Keys.Down, 1, -1)
                If i >= 0 AndAlso i < Properties.Items.Count Then SelectedIndex = i
                e.Handled = True
            End If
        End Sub
    End Class

End Namespace
