' Stands in for the DevExpress type DevExpress.XtraEditors.Registrator.EditorRegistrationInfo (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Registrator

    ''' <summary>The registry of editor kinds.</summary>
    Public Class EditorRegistrationInfo
        Private Shared ReadOnly _default As New EditorRegistrationInfo()

        Public Shared ReadOnly Property [Default] As EditorRegistrationInfo
            Get
                Return _default
            End Get
        End Property

        Public ReadOnly Property Editors As New EditorClassInfoCollection()
    End Class

End Namespace
