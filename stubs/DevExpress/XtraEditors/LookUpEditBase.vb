' Stands in for the DevExpress type DevExpress.XtraEditors.LookUpEditBase (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Base of lookups: EditValue is the ValueMember of a data source row, the text its DisplayMember.</summary>
    Public Class LookUpEditBase
        Inherits PopupBaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEditBase()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEditBase
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEditBase)
            End Get
        End Property

        ''' <summary>The data source row of the current value.</summary>
        Public Function GetSelectedDataRow() As Object
            Return Properties.GetDataSourceRowByKeyValue(EditValue)
        End Function

        Public Function GetColumnValue(fieldName As String) As Object
            Return DataSourceReader.GetValue(GetSelectedDataRow(), fieldName)
        End Function

        Public Property ItemIndex As Integer
            Get
                Return Properties.GetIndexByKeyValue(EditValue)
            End Get
            Set(value As Integer)
                Dim row = Properties.GetDataSourceRowByIndex(value)
                EditValue = If(row Is Nothing, Nothing, DataSourceReader.GetValue(row, Properties.ValueMember))
            End Set
        End Property

        Protected Overrides Function ParseEditorText(text As String) As Object
            If String.IsNullOrEmpty(text) Then Return Nothing
            Dim row = Properties.GetDataSourceRowByDisplayValue(text)
            If row IsNot Nothing Then Return DataSourceReader.GetValue(row, Properties.ValueMember)
            Return EditValue
        End Function

        Protected Overrides Function EditTextOf(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return Properties.GetDisplayText(value)
        End Function

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            RefreshDisplay()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse e.Alt OrElse Properties.ReadOnly Then Return
            If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up Then
                Dim i = ItemIndex + If(e.KeyCode = Keys.Down, 1, -1)
                If i >= 0 AndAlso i < Properties.GetRows().Count Then ItemIndex = i
                e.Handled = True
            ElseIf e.KeyCode = Keys.Delete AndAlso e.Control Then
                EditValue = Nothing
                e.Handled = True
            End If
        End Sub
    End Class

End Namespace
