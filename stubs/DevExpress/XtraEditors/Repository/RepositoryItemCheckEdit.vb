' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit (plain stand-in written from the program's calls).
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a check box: caption and the values standing for checked and unchecked.</summary>
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private _caption As String = ""

        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : NotifyChanged()
            End Set
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageOptions As New CheckEditImageOptions()

        Public Property CheckStyle As CheckStyles = CheckStyles.Standard
        Public Property DisplayValueChecked As String = ""
        Public Property DisplayValueUnchecked As String = ""
        Public Property DisplayValueGrayed As String = ""
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property AllowGrayed As Boolean
        Public Property GlyphAlignment As HorzAlignment = HorzAlignment.Default
        Public Property NullStyle As Integer
        Public Property RadioGroupIndex As Integer = -1
        Public Property GlyphVAlignment As VertAlignment

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "CheckEdit"
            End Get
        End Property

        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim src = TryCast(item, RepositoryItemCheckEdit)
            If src Is Nothing Then Return
            _caption = src._caption : ValueChecked = src.ValueChecked : ValueUnchecked = src.ValueUnchecked : ValueGrayed = src.ValueGrayed
            AllowGrayed = src.AllowGrayed : DisplayValueChecked = src.DisplayValueChecked : DisplayValueUnchecked = src.DisplayValueUnchecked
        End Sub

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New CheckEdit()
        End Function

        ''' <summary>The check state a value stands for.</summary>
        Public Function GetStateByValue(value As Object) As CheckState
            If IsChecked(value) Then Return CheckState.Checked
            If AllowGrayed AndAlso (value Is Nothing OrElse TypeOf value Is DBNull OrElse BaseEdit.ValuesEqual(value, ValueGrayed)) Then Return CheckState.Indeterminate
            Return CheckState.Unchecked
        End Function

        Public Function GetValueByState(state As CheckState) As Object
            Select Case state
                Case CheckState.Checked : Return ValueChecked
                Case CheckState.Indeterminate : Return ValueGrayed
                Case Else : Return ValueUnchecked
            End Select
        End Function

        Private Function IsChecked(value As Object) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If BaseEdit.ValuesEqual(value, ValueChecked) Then Return True
            If TypeOf ValueChecked Is Boolean AndAlso Not TypeOf value Is String Then
                Try
                    Return Convert.ToBoolean(value) = CBool(ValueChecked)
                Catch ex As Exception
                    Return False
                End Try
            End If
            Return ValueChecked IsNot Nothing AndAlso value.ToString() = ValueChecked.ToString()
        End Function

        Protected Overrides Function GetDisplayTextCore(editValue As Object) As String
            Select Case GetStateByValue(editValue)
                Case CheckState.Checked : Return If(String.IsNullOrEmpty(DisplayValueChecked), "Checked", DisplayValueChecked)
                Case CheckState.Indeterminate : Return DisplayValueGrayed
                Case Else : Return If(String.IsNullOrEmpty(DisplayValueUnchecked), "Unchecked", DisplayValueUnchecked)
            End Select
        End Function

        Protected Friend Sub RaiseCheckedChanged(sender As Object)
            RaiseEvent CheckedChanged(sender, EventArgs.Empty)
            RaiseEvent CheckStateChanged(sender, EventArgs.Empty)
        End Sub
    End Class

End Namespace
