' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a button editor: its buttons and whether text can be typed.</summary>
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private _textEditStyle As TextEditStyles = TextEditStyles.Standard

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Public Sub New()
            AddHandler Buttons.CollectionChanged, Sub(s, e) NotifyChanged()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Buttons As New EditorButtonCollection()

        Public Property TextEditStyle As TextEditStyles
            Get
                Return _textEditStyle
            End Get
            Set(value As TextEditStyles)
                _textEditStyle = value : NotifyChanged()
            End Set
        End Property

        Public Property ButtonsStyle As BorderStyles

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ButtonEdit"
            End Get
        End Property

        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim src = TryCast(item, RepositoryItemButtonEdit)
            If src Is Nothing Then Return
            _textEditStyle = src._textEditStyle
            Buttons.Clear()
            For Each b In src.Buttons
                Buttons.Add(b)
            Next
        End Sub

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ButtonEdit()
        End Function

        Protected Friend Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            ' This stub raises both events together, ButtonPressed first. In DevExpress,
            ' ButtonPressed comes when the button is pressed down and ButtonClick when the click
            ' completes.
            RaiseEvent ButtonPressed(sender, e)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class

End Namespace
