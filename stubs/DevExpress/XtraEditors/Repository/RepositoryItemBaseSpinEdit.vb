' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemBaseSpinEdit (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings shared by spin and time editors.</summary>
    Public Class RepositoryItemBaseSpinEdit
        Inherits RepositoryItemButtonEdit

        Public Property SpinStyle As Integer
        Public Property AllowNullInput As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
    End Class

End Namespace
