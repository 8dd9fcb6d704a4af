' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a hyperlink editor: clicking the text opens it.</summary>
    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit

        Public Event OpenLink As EventHandler(Of DevExpress.XtraEditors.Controls.OpenLinkEventArgs)

        Public Property SingleClick As Boolean
        Public Property Caption As String
        Public Property LinkColor As System.Drawing.Color = System.Drawing.Color.Blue

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "HyperLinkEdit"
            End Get
        End Property

        Protected Friend Function RaiseOpenLink(sender As Object, value As Object) As Boolean
            Dim e As New DevExpress.XtraEditors.Controls.OpenLinkEventArgs(value)
            RaiseEvent OpenLink(sender, e)
            Return e.Handled
        End Function
    End Class

End Namespace
