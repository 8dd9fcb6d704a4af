' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.ImageComboBoxItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>An item of an image combo box: caption, value and image index.</summary>
    Public Class ImageComboBoxItem
        Inherits ComboBoxItem

        Public Sub New()
        End Sub

        Public Sub New(description As String, value As Object, imageIndex As Integer)
            MyBase.New(value)
            Me.Description = description : Me.ImageIndex = imageIndex
        End Sub

        Public Sub New(description As String, value As Object)
            Me.New(description, value, -1)
        End Sub

        Public Sub New(value As Object)
            Me.New(If(value Is Nothing, "", value.ToString()), value, -1)
        End Sub

        Public Property Description As String = ""
        Public Property ImageIndex As Integer = -1

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

End Namespace
