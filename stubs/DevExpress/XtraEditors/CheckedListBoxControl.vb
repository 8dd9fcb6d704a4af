' Stands in for the DevExpress type DevExpress.XtraEditors.CheckedListBoxControl (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A list of check boxes, bound or filled by hand.</summary>
    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize

        Public Shadows Event ItemCheck As DevExpress.XtraEditors.Controls.ItemCheckEventHandler

        Public Property StyleController As Object
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
        ''' <summary>
        ''' CheckMember is only stored here and binds nothing, so item check states never follow a
        ''' data field. In DevExpress, CheckMember ties each item's check state to that field of its
        ''' data source.
        ''' </summary>
        Public Property CheckMember As String
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()

        Public Shadows Property DataSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(value As Object)
                MyBase.DataSource = value
            End Set
        End Property

        Public Shadows Property DisplayMember As String
            Get
                Return MyBase.DisplayMember
            End Get
            Set(value As String)
                MyBase.DisplayMember = value
            End Set
        End Property

        Public Shadows Property ValueMember As String
            Get
                Return MyBase.ValueMember
            End Get
            Set(value As String)
                MyBase.ValueMember = value
            End Set
        End Property

        Public ReadOnly Property ItemCount As Integer
            Get
                Return MyBase.Items.Count
            End Get
        End Property

        Public ReadOnly Property CheckedItemsCount As Integer
            Get
                Return CheckedIndices.Count
            End Get
        End Property

        ''' <summary>The ValueMember of the item at an index (the item itself when none is set).</summary>
        Public Function GetItemValue(index As Integer) As Object
            If index < 0 OrElse index >= MyBase.Items.Count Then Return Nothing
            Dim it = MyBase.Items(index)
            If String.IsNullOrEmpty(ValueMember) Then Return it
            Return DataSourceReader.GetValue(it, ValueMember)
        End Function

        Public Function GetItemText(index As Integer) As String
            If index < 0 OrElse index >= MyBase.Items.Count Then Return ""
            Return MyBase.GetItemText(MyBase.Items(index))
        End Function

        Public Sub UnCheckAll()
            For i = 0 To MyBase.Items.Count - 1
                SetItemChecked(i, False)
            Next
        End Sub

        Public Sub CheckAll()
            For i = 0 To MyBase.Items.Count - 1
                SetItemChecked(i, True)
            Next
        End Sub

        Protected Overrides Sub OnItemCheck(ice As System.Windows.Forms.ItemCheckEventArgs)
            MyBase.OnItemCheck(ice)
            Dim index = ice.Index
            Dim state = ice.NewValue
            ' WinForms raises OnItemCheck before the state changes, so BeginInvoke defers the
            ' event until after it, as in DevExpress. Without a window handle, though, the event
            ' fires at once, and the item still reports its old state.
            If IsHandleCreated Then
                BeginInvoke(New Action(Sub() RaiseEvent ItemCheck(Me, New DevExpress.XtraEditors.Controls.ItemCheckEventArgs(index, state))))
            Else
                RaiseEvent ItemCheck(Me, New DevExpress.XtraEditors.Controls.ItemCheckEventArgs(index, state))
            End If
        End Sub

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
