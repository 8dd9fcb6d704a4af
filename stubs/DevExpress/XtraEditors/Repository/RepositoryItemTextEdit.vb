' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemTextEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Mask
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a text editor: mask, length, casing, password char.</summary>
    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private _maxLength As Integer
        Private _casing As CharacterCasing = CharacterCasing.Normal
        Private _passwordChar As Char = ChrW(0)

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Mask As New MaskProperties()

        Public Property MaskSettings As Object
        Public Property UseSystemPasswordChar As Boolean
        Public Property ValidateOnEnterKey As Boolean
        Public Property HideSelection As Boolean = True

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value : NotifyChanged()
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return _casing
            End Get
            Set(value As CharacterCasing)
                _casing = value : NotifyChanged()
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return _passwordChar
            End Get
            Set(value As Char)
                _passwordChar = value : NotifyChanged()
            End Set
        End Property

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "TextEdit"
            End Get
        End Property

        ''' <summary>
        ''' In this stub, Assign copies only the mask, MaxLength, CharacterCasing and PasswordChar
        ''' on top of the base copy. UseSystemPasswordChar, HideSelection, ValidateOnEnterKey and
        ''' MaskSettings stay as they were, whereas DevExpress's Assign copies them too.
        ''' </summary>
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim src = TryCast(item, RepositoryItemTextEdit)
            If src Is Nothing Then Return
            Mask.Assign(src.Mask) : _maxLength = src._maxLength : _casing = src._casing : _passwordChar = src._passwordChar
        End Sub

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New TextEdit()
        End Function

        Protected Overrides Function GetDisplayTextCore(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            If Mask.UseMaskAsDisplayFormat AndAlso Mask.MaskType <> MaskType.None AndAlso String.IsNullOrEmpty(DisplayFormat.FormatString) Then Return Mask.FormatValue(editValue)
            Return MyBase.GetDisplayTextCore(editValue)
        End Function

        ''' <summary>The text shown while the editor has focus.</summary>
        Public Overridable Function GetEditText(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return ""
            If Mask.MaskType <> MaskType.None Then Return Mask.FormatValue(editValue)
            If Not String.IsNullOrEmpty(EditFormat.FormatString) Then Return EditFormat.GetDisplayText(editValue)
            Return GetDisplayTextCore(editValue)
        End Function
    End Class

End Namespace
