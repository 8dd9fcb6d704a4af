' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemProgressBar (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a progress bar.</summary>
    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100
        Public Property [Step] As Integer = 10
        Public Property PercentView As Boolean = True
        Public Property ShowTitle As Boolean

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ProgressBarControl"
            End Get
        End Property

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ProgressBarControl()
        End Function
    End Class

End Namespace
