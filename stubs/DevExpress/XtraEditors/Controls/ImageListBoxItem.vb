' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.ImageListBoxItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>An item of an image list box: value, image index and tag.</summary>
    Public Class ImageListBoxItem
        Inherits ListBoxItem

        Public Sub New()
        End Sub

        Public Sub New(value As Object, imageIndex As Integer)
            MyBase.New(value)
            Me.ImageIndex = imageIndex
        End Sub

        Public Sub New(value As Object, description As String, imageIndex As Integer)
            Me.New(value, imageIndex)
            Me.Description = description
        End Sub

        Public Property ImageIndex As Integer = -1
        Public Property Description As String

        Public Overrides Function ToString() As String
            Return If(String.IsNullOrEmpty(Description), MyBase.ToString(), Description)
        End Function
    End Class

End Namespace
