' Stands in for the DevExpress type DevExpress.XtraEditors.Registrator.UserRepositoryItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Registrator

    ''' <summary>Names the method registering a custom repository item.</summary>
    <AttributeUsage(AttributeTargets.Class)>
    Public Class UserRepositoryItem
        Inherits Attribute

        Public Sub New(registrationMethodName As String)
            Me.RegistrationMethodName = registrationMethodName
        End Sub

        Public ReadOnly Property RegistrationMethodName As String
    End Class

End Namespace
