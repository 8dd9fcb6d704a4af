' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemColorEdit (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a colour editor.</summary>
    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemPopupBase

        Public Property StoreColorAsInteger As Boolean
        Public Property ShowSystemColors As Boolean = True
        Public Property ShowWebColors As Boolean = True
        Public Property ColorAlignment As DevExpress.Utils.HorzAlignment

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ColorEdit"
            End Get
        End Property

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ColorEdit()
        End Function

        Protected Overrides Function GetDisplayTextCore(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            Dim c = ColorEdit.ToColor(editValue)
            Return If(c.IsNamedColor, c.Name, String.Format("{0}, {1}, {2}", c.R, c.G, c.B))
        End Function
    End Class

End Namespace
