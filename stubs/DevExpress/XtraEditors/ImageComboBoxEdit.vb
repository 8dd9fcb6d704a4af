' Stands in for the DevExpress type DevExpress.XtraEditors.ImageComboBoxEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A combo box whose items carry a caption and a value; EditValue is the value.</summary>
    Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemImageComboBox()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemImageComboBox)
            End Get
        End Property

        Protected Overrides Function ItemValue(item As Object) As Object
            Dim ic = TryCast(item, ImageComboBoxItem)
            Return If(ic Is Nothing, item, ic.Value)
        End Function

        Protected Overrides Function ParseEditorText(text As String) As Object
            For Each o In Properties.Items
                Dim it = TryCast(o, ImageComboBoxItem)
                If it IsNot Nothing AndAlso it.Description = text Then Return it.Value
            Next
            Return EditValue
        End Function

        Protected Overrides Function EditTextOf(value As Object) As String
            Return Properties.GetDisplayText(value)
        End Function

        Protected Overrides ReadOnly Property TextEditable As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If Not IsPopupOpen Then ShowPopup()
        End Sub
    End Class

End Namespace
