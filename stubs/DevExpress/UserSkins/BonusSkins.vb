' Stands in for the DevExpress type DevExpress.UserSkins.BonusSkins (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.UserSkins

    ''' <summary>Registers the bonus skins (nothing to register in the stand-in).</summary>
    Public NotInheritable Class BonusSkins
        Private Sub New()
        End Sub

        Public Shared Sub Register()
        End Sub
    End Class

End Namespace
