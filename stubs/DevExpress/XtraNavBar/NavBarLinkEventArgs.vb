' Stands in for the DevExpress type DevExpress.XtraNavBar.NavBarLinkEventArgs (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraNavBar

    ''' <summary>Arguments of LinkClicked: the clicked link.</summary>
    Public Class NavBarLinkEventArgs
        Inherits EventArgs

        Public Sub New(link As NavBarItemLink)
            Me.Link = link
        End Sub

        Public ReadOnly Property Link As NavBarItemLink
    End Class

End Namespace
