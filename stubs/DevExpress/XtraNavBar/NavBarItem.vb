' Stands in for the DevExpress type DevExpress.XtraNavBar.NavBarItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraNavBar

    ''' <summary>A command of a navigation bar; clicking one of its links raises LinkClicked.</summary>
    Public Class NavBarItem
        Inherits NavElement

        Private _enabled As Boolean = True

        Public Event LinkClicked As NavBarLinkEventHandler
        Public Event LinkPressed As NavBarLinkEventHandler

        Public Sub New()
        End Sub

        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub

        Public Property CanDrag As Boolean = True
        Public Property NavBar As NavBarControl

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : OnChanged()
            End Set
        End Property

        Public ReadOnly Property Links As New List(Of NavBarItemLink)()

        Friend Sub RaiseLinkClicked(link As NavBarItemLink)
            Dim e As New NavBarLinkEventArgs(link)
            RaiseEvent LinkPressed(Me, e)
            RaiseEvent LinkClicked(Me, e)
            If NavBar IsNot Nothing Then NavBar.RaiseLinkClicked(e)
        End Sub
    End Class

End Namespace
