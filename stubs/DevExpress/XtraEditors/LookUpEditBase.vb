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

        ''' <summary>Text typed that is no entry's display text, taken on Enter, Tab or leaving (see TakeTypedText).</summary>
        Private _typed As String

        Protected Overrides Function ParseEditorText(text As String) As Object
            _typed = Nothing
            If String.IsNullOrEmpty(text) Then Return Nothing
            Dim row = Properties.GetDataSourceRowByDisplayValue(text)
            If row IsNot Nothing Then Return DataSourceReader.GetValue(row, Properties.ValueMember)
            _typed = text
            Return EditValue
        End Function

        ''' <summary>The typed text takes the first entry (as the drop-down lists them) whose display text starts with it, case
        ''' ignored, as the real lookup's default search does on Enter or on leaving; text that starts none keeps the value.</summary>
        Private Sub TakeTypedText()
            Dim row = If(_typed Is Nothing, Nothing, Properties.GetDataSourceRowByDisplayTextStart(_typed))
            _typed = Nothing
            If row Is Nothing Then Return
            SetEditValueFromUser(DataSourceReader.GetValue(row, Properties.ValueMember))
            RefreshDisplay()
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            _typed = Nothing
            MyBase.OnEditValueChanged()
        End Sub

        ''' <summary>Enter and Tab come as dialog keys: the typed text is taken before the grid hosting this editor or the form acts on them.</summary>
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If keyData = Keys.Enter OrElse (keyData And Not Keys.Shift) = Keys.Tab Then TakeTypedText()
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Function EditTextOf(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return Properties.GetDisplayText(value)
        End Function

        Protected Overrides Sub OnLeave(e As EventArgs)
            TakeTypedText()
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
