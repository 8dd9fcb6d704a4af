' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a picture editor.</summary>
    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Private _sizeMode As PictureSizeMode = PictureSizeMode.Clip

        Public Property SizeMode As PictureSizeMode
            Get
                Return _sizeMode
            End Get
            Set(value As PictureSizeMode)
                _sizeMode = value : NotifyChanged()
            End Set
        End Property

        Public Property ShowMenu As Boolean = True
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
        ''' <summary>
        ''' This stub types PictureStoreMode as Integer. DevExpress types it as the PictureStoreMode
        ''' enum.
        ''' </summary>
        Public Property PictureStoreMode As Integer
        Public Property PictureAlignment As System.Drawing.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Public Property ShowZoomSubMenu As DevExpress.Utils.DefaultBoolean

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "PictureEdit"
            End Get
        End Property

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New PictureEdit()
        End Function

        Protected Overrides Function GetDisplayTextCore(editValue As Object) As String
            Return ""
        End Function
    End Class

End Namespace
