' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a multi-line text editor.</summary>
    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit

        Public Property LinesCount As Integer
        Public Property WordWrap As Boolean = True
        Public Property AcceptsReturn As Boolean = True
        Public Property AcceptsTab As Boolean
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "MemoEdit"
            End Get
        End Property

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New MemoEdit()
        End Function
    End Class

End Namespace
