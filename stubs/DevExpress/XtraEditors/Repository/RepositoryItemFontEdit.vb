' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemFontEdit (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a font name editor.</summary>
    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox

        Public Sub New()
            For Each f In System.Drawing.FontFamily.Families
                Items.Add(f.Name)
            Next
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "FontEdit"
            End Get
        End Property
    End Class

End Namespace
