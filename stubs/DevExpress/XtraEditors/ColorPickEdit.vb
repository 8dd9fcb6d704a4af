' Stands in for the DevExpress type DevExpress.XtraEditors.ColorPickEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A colour picker.</summary>
    Public Class ColorPickEdit
        Inherits ColorEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemColorPickEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemColorPickEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemColorPickEdit)
            End Get
        End Property
    End Class

End Namespace
