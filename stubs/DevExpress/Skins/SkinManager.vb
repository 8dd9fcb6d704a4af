' Stands in for the DevExpress type DevExpress.Skins.SkinManager (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Skins

    ''' <summary>Skin registration; the stand-in draws plain WinForms controls.</summary>
    Public NotInheritable Class SkinManager
        Private Sub New()
        End Sub

        Private Shared _formSkins As Boolean

        Public Shared Sub EnableFormSkins()
            _formSkins = True
        End Sub

        Public Shared Sub DisableFormSkins()
            _formSkins = False
        End Sub

        Public Shared ReadOnly Property FormSkinsEnabled As Boolean
            Get
                Return _formSkins
            End Get
        End Property
    End Class

End Namespace
