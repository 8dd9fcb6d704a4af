' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a colour picker.</summary>
    Public Class RepositoryItemColorPickEdit
        Inherits RepositoryItemColorEdit

        Public Property AutomaticColor As Color = Color.Black

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ColorPickEdit"
            End Get
        End Property

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ColorPickEdit()
        End Function
    End Class

End Namespace
