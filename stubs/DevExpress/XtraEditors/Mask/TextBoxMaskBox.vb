' Stands in for the DevExpress type DevExpress.XtraEditors.Mask.TextBoxMaskBox (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Mask

    ''' <summary>The WinForms text box inside a text editor.</summary>
    <ToolboxItem(False)>
    Public Class TextBoxMaskBox
        Inherits TextBox

        Public Sub New(owner As BaseEdit)
            OwnerEdit = owner
        End Sub

        Public ReadOnly Property OwnerEdit As BaseEdit

        Public Property MaskBoxText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
    End Class

End Namespace
