' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a lookup whose drop-down is a grid view's columns.</summary>
    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Private _view As DevExpress.XtraGrid.Views.Grid.GridView

        ''' <summary>The view describing the drop-down's columns.</summary>
        Public Property PopupView As DevExpress.XtraGrid.Views.Grid.GridView
            Get
                Return View
            End Get
            Set(value As DevExpress.XtraGrid.Views.Grid.GridView)
                _view = value
            End Set
        End Property

        Public ReadOnly Property View As DevExpress.XtraGrid.Views.Grid.GridView
            Get
                If _view Is Nothing Then _view = New DevExpress.XtraGrid.Views.Grid.GridView()
                Return _view
            End Get
        End Property

        Public Property AutoComplete As Boolean
        Public Property ShowFooter As Boolean

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "GridLookUpEdit"
            End Get
        End Property

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New GridLookUpEdit()
        End Function
    End Class

End Namespace
